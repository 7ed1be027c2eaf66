' Rolls a complete set of ratings onto the player passed in, records a credit amount and a skill
' budget in the class fields m_iEuroCredits and m_dEuroSkillBudget, and returns the star tier it
' chose. Seven traits come first, each from its own tiered 1-100 roll. iOverall then picks a row
' of cumulative thresholds, and one roll against that row, followed by a second roll that splits a
' pair of tiers, fixes the tier string. The tier decides playing time and popularity, and also the
' scoring and credit ranges. Work ethic drives defence, and position shifts IQ and scoring. Last,
' the credits are adjusted for centre, scoring and defence, and then scaled into the budget.
Imports System.Math
Partial Public Class CEuroGen

#Region "Player Generator"
    ''' <summary>
    ''' oPlayer is filled in place through the With block below. A higher iOverall moves probability
    ''' from the 1star tier toward the upper tiers. The returned string is one of the nine tier
    ''' names matched again by the Select Case blocks further down.
    ''' </summary>
    Public Function PlayerGenerator(ByVal iCycles As Int16, ByVal oPlayer As clsPlayer, ByVal iOverall As Int16) As String
        'This function generates a player in Euroleague according to the quality
        'and strength of the team that plays in. There are different probabilities
        'for different rating of the new player.

        Dim Gen_limits(7) As Int16    'The probability table.

        ' Set to 1 below; not read by the rest of this method.
        Dim dDivisionValue As Double 'The value of each division for the player.
        ' Holds the main 1-100 tier roll, then the 1-100 roll that splits a tier pair, and later
        ' the 1-10 defence roll.
        Dim iRatingProbability As Int16     'the rating of the player

        ' Holds the 1-100 roll that picks the wide or narrow credit range for a 5star.
        Dim iPer As Int16            'The player's personality

        ' Shared 1-100 roll for every trait band, the IQ draw and the scoring band; each use
        ' overwrites the last.
        Dim iRndofStar As Int16

        ' Position offset. It is set once for basketball IQ and set again with different values
        ' before scoring, and the scoring calls subtract it.
        Dim iScoring As Int16
        ' Every path of the tier selection assigns this. Its exact spelling must match the
        ' literals in the later If and Select Case tests, or those tests fall through and the
        ' player keeps its prior scoring and a credit value of 0.
        Dim sPlayerTitle As String


        With oPlayer
            '*defines the stability of agressiveness of the player
            iRndofStar = CInt(Int(100 * Rnd() + 1))
            If iRndofStar <= 2 Then                 'very stable
                ' Int(Rnd()*20+1) gives 1-20. Each band spans 20 values, and the top band, 80-99,
                ' shares 80 with the 61-80 band.
                .Consistency = CInt(Int(Rnd() * 20 + 1))
            ElseIf iRndofStar <= 5 Then             'stable
                .Consistency = CInt(Int(Rnd() * 20 + 21))
            ElseIf iRndofStar <= 18 Then            'quite stable
                .Consistency = CInt(Int(Rnd() * 20 + 41))
            ElseIf iRndofStar <= 85 Then            'medium stable
                .Consistency = CInt(Int(Rnd() * 20 + 61))
            Else                                    ' unstable
                .Consistency = CInt(Int(Rnd() * 20 + 80))
            End If
            '*Defines the agressiveness of the player
            iRndofStar = CInt(Int(100 * Rnd() + 1))
            ' The Greed bands split the rolls 10, 20, 40, 20 and 10 percent.
            If iRndofStar <= 10 Then                    'not agressive
                .Greed = CInt(Int(Rnd() * 20 + 1))
            ElseIf iRndofStar <= 30 Then                'less agressive
                .Greed = CInt(Int(Rnd() * 20 + 21))
            ElseIf iRndofStar <= 70 Then                'medium agressive
                .Greed = CInt(Int(Rnd() * 20 + 41))
            ElseIf iRndofStar <= 90 Then                'very agressive
                .Greed = CInt(Int(Rnd() * 20 + 61))
            Else                                        'extremely agressive
                .Greed = CInt(Int(Rnd() * 20 + 80))
            End If
            '*Defines the Loyalty of the player
            iRndofStar = CInt(Int(100 * Rnd() + 1))

            ' Loyalty uses the same split as Greed: 10, 20, 40, 20 and 10 percent.
            If iRndofStar <= 10 Then            'not loyal
                .Loyalty = CInt(Int(Rnd() * 20 + 1))
            ElseIf iRndofStar <= 30 Then         'less loyal
                .Loyalty = CInt(Int(Rnd() * 20 + 21))
            ElseIf iRndofStar <= 70 Then         'medium loyal
                .Loyalty = CInt(Int(Rnd() * 20 + 41))
            ElseIf iRndofStar <= 90 Then         'very loyal
                .Loyalty = CInt(Int(Rnd() * 20 + 61))
            Else                                'extremely loyal
                .Loyalty = CInt(Int(Rnd() * 20 + 80))
            End If

            '*Defines the players desire to play for winners
            iRndofStar = CInt(Int(100 * Rnd() + 1))

            ' Split 5, 15, 50, 20 and 10 percent.
            If iRndofStar <= 5 Then             'very low
                .PlayForWinner = CInt(Int(Rnd() * 20 + 1))
            ElseIf iRndofStar <= 20 Then        'low
                .PlayForWinner = CInt(Int(Rnd() * 20 + 21))
            ElseIf iRndofStar <= 70 Then        'medium
                .PlayForWinner = CInt(Int(Rnd() * 20 + 41))
            ElseIf iRndofStar <= 90 Then        'high
                .PlayForWinner = CInt(Int(Rnd() * 20 + 61))
            Else                                'very high
                .PlayForWinner = CInt(Int(Rnd() * 20 + 80))
            End If

            '*Defines the personality of the player
            iRndofStar = CInt(Int(100 * Rnd() + 1))

            If iRndofStar <= 2 Then             'very low
                .Personality = CInt(Int(Rnd() * 20 + 1))
            ElseIf iRndofStar <= 10 Then        'low
                .Personality = CInt(Int(Rnd() * 20 + 21))
            ElseIf iRndofStar <= 70 Then        'medium
                ' The medium band is 30 wide (41-70) and overlaps the 61-80 band above it.
                .Personality = CInt(Int(Rnd() * 30 + 41))
            ElseIf iRndofStar <= 90 Then        'high
                .Personality = CInt(Int(Rnd() * 20 + 61))
            Else                                'very high
                .Personality = CInt(Int(Rnd() * 20 + 80))
            End If

            '*Defines the injury proness of the player
            iRndofStar = CInt(Int(100 * Rnd() + 1))

            ' Split 1, 4, 15, 50 and 30 percent, so most players land at 61 or above.
            If iRndofStar <= 1 Then             'smallest risk
                .Durability = CInt(Int(Rnd() * 20 + 1))
            ElseIf iRndofStar <= 5 Then        'small
                .Durability = CInt(Int(Rnd() * 20 + 21))
            ElseIf iRndofStar <= 20 Then        'medium
                .Durability = CInt(Int(Rnd() * 20 + 41))
            ElseIf iRndofStar <= 70 Then        'high
                .Durability = CInt(Int(Rnd() * 20 + 61))
            Else                                'very high risk
                .Durability = CInt(Int(Rnd() * 20 + 80))
            End If

            ' Split 5, 15, 40, 30 and 10 percent, giving 5-24, 25-44, 45-64, 65-84 and 80-99. The
            ' defence thresholds below (80, 65, 50, 40, 20) read these values, so changing the
            ' ranges shifts the defence odds.
            iRndofStar = CInt(Int(100 * Rnd() + 1))
            If iRndofStar <= 5 Then
                .WorkEthic = CInt(Int(Rnd() * 20 + 5))
            ElseIf iRndofStar <= 20 Then
                .WorkEthic = CInt(Int(Rnd() * 20 + 25))
            ElseIf iRndofStar <= 60 Then
                .WorkEthic = CInt(Int(Rnd() * 20 + 45))
            ElseIf iRndofStar <= 90 Then
                .WorkEthic = CInt(Int(Rnd() * 20 + 65))
            Else
                .WorkEthic = CInt(Int(Rnd() * 20 + 80))
            End If

            dDivisionValue = 1
            ' The first row whose floor iOverall reaches wins. Each row holds upper bounds for the
            ' 1-100 roll. For iOverall 87, rolls 1-2 go to the top pair, 3-9 to the next, 10-23 to
            ' the third, 24-41 to the fourth and 42-100 to 1star.
            If iOverall >= 90 Then
                Gen_limits(1) = 3       'am 2
                Gen_limits(2) = 13      '4.5* 10
                Gen_limits(3) = 29      '4* 16
                Gen_limits(4) = 52      '3.5* 23
                Gen_limits(5) = 95      '3* 43
                Gen_limits(6) = 100     '2.5*

            ElseIf iOverall >= 85 Then
                Gen_limits(1) = 2       'am 2
                Gen_limits(2) = 9       '4.5* 10
                Gen_limits(3) = 23      '4* 16
                Gen_limits(4) = 41      '3.5* 23
                Gen_limits(5) = 90      '3* 43
                Gen_limits(6) = 100     '2.5*
            ElseIf iOverall >= 80 Then
                Gen_limits(1) = 1       'am 2
                Gen_limits(2) = 5       '4.5* 10
                Gen_limits(3) = 18      '4* 16
                Gen_limits(4) = 38      '3.5* 23
                Gen_limits(5) = 85      '3* 43
                Gen_limits(6) = 100     '2.5*
            ElseIf iOverall >= 75 Then
                ' A limit of 0 can never be met by a roll of 1 or more, so below 80 the 4.5/5 star
                ' pair cannot occur. Where two limits in a row are equal, the second tier is
                ' unreachable as well.
                Gen_limits(1) = 0       'am 2
                Gen_limits(2) = 3       '4.5* 10
                Gen_limits(3) = 14      '4* 16
                Gen_limits(4) = 32      '3.5* 23
                Gen_limits(5) = 80      '3* 43
                Gen_limits(6) = 100     '2.5*
            ElseIf iOverall >= 70 Then
                Gen_limits(1) = 0       'am 2
                Gen_limits(2) = 1       '4.5* 10
                Gen_limits(3) = 11      '4* 16
                Gen_limits(4) = 26      '3.5* 23
                Gen_limits(5) = 75      '3* 43
                Gen_limits(6) = 100     '2.5*
            ElseIf iOverall >= 65 Then
                Gen_limits(1) = 0       'am 2
                Gen_limits(2) = 0       '4.5* 10
                Gen_limits(3) = 9      '4* 16
                Gen_limits(4) = 23      '3.5* 23
                Gen_limits(5) = 68      '3* 43
                Gen_limits(6) = 100     '2.5*
            ElseIf iOverall >= 60 Then
                Gen_limits(1) = 0       'am 2
                Gen_limits(2) = 0       '4.5* 10
                Gen_limits(3) = 8       '4* 16
                Gen_limits(4) = 20      '3.5* 23
                Gen_limits(5) = 62      '3* 43
                Gen_limits(6) = 100     '2.5*
            ElseIf iOverall >= 55 Then
                Gen_limits(1) = 0       'am 2
                Gen_limits(2) = 0       '4.5* 10
                Gen_limits(3) = 4       '4* 16
                Gen_limits(4) = 13      '3.5* 23
                Gen_limits(5) = 56      '3* 43
                Gen_limits(6) = 100     '2.5*
            ElseIf iOverall >= 50 Then
                Gen_limits(1) = 0       'am 2
                Gen_limits(2) = 0       '4.5* 10
                Gen_limits(3) = 0       '4* 16
                Gen_limits(4) = 7      '3.5* 23
                Gen_limits(5) = 50      '3* 43
                Gen_limits(6) = 100     '2.5*
            ElseIf iOverall >= 45 Then
                Gen_limits(1) = 0       'am 2
                Gen_limits(2) = 0       '4.5* 10
                Gen_limits(3) = 0       '4* 16
                Gen_limits(4) = 6      '3.5* 23
                Gen_limits(5) = 40      '3* 43
                Gen_limits(6) = 100     '2.5*
            ElseIf iOverall >= 40 Then
                Gen_limits(1) = 0       'am 2
                Gen_limits(2) = 0       '4.5* 10
                Gen_limits(3) = 0       '4* 16
                Gen_limits(4) = 5      '3.5* 23
                Gen_limits(5) = 25      '3* 43
                Gen_limits(6) = 100     '2.5*
            ElseIf iOverall >= 35 Then
                Gen_limits(1) = 0       'am 2
                Gen_limits(2) = 0       '4.5* 10
                Gen_limits(3) = 0      '4* 16
                Gen_limits(4) = 2      '3.5* 23
                Gen_limits(5) = 16      '3* 43
                Gen_limits(6) = 100     '2.5*
            ElseIf iOverall >= 30 Then
                Gen_limits(1) = 0       'am 2
                Gen_limits(2) = 0       '4.5* 10
                Gen_limits(3) = 0      '4* 16
                Gen_limits(4) = 0      '3.5* 23
                Gen_limits(5) = 8      '3* 43
                Gen_limits(6) = 100     '2.5*
            Else
                ' Below 30, limits 1-4 are all 0, so every roll falls through to 1star.
                Gen_limits(1) = 0       'am 2
                Gen_limits(2) = 0       '4.5* 10
                Gen_limits(3) = 0      '4* 16
                Gen_limits(4) = 0      '3.5* 23
                Gen_limits(5) = 4      '3* 43
                Gen_limits(6) = 100     '2.5*
            End If

            ' Compared in order against Gen_limits(1) to (4). The first bound that is not exceeded
            ' picks the tier pair.
            iRatingProbability = CInt(Int(100 * Rnd() + 1))

            If iRatingProbability <= Gen_limits(1) Then

                ' A fresh roll gives 4.5star on 1-75 and 5star on 76-100. At iOverall 90 or more a
                ' 5star is therefore 3% × 25% = 0.75% of players.
                iRatingProbability = CInt(Int(100 * Rnd() + 1))

                If iRatingProbability <= 75 Then

                    sPlayerTitle = "4.5star"

                Else

                    sPlayerTitle = "5star"

                End If

            ElseIf iRatingProbability <= Gen_limits(2) Then


                ' 42% 4star, 58% 3.5star.
                iRatingProbability = CInt(Int(100 * Rnd() + 1))

                If iRatingProbability <= 42 Then

                    sPlayerTitle = "4star"

                Else

                    sPlayerTitle = "3.5star"
                End If

            ElseIf iRatingProbability <= Gen_limits(3) Then

                ' 32% 3star, 68% 2.5star.
                iRatingProbability = CInt(Int(100 * Rnd() + 1))

                If iRatingProbability <= 32 Then

                    sPlayerTitle = "3star"

                Else

                    sPlayerTitle = "2.5star"

                End If

            ElseIf iRatingProbability <= Gen_limits(4) Then

                ' 41% 2star, 59% 1.5star.
                iRatingProbability = CInt(Int(100 * Rnd() + 1))

                If iRatingProbability <= 41 Then

                    sPlayerTitle = "2star"

                Else

                    sPlayerTitle = "1.5star"

                End If

            Else

                ' Any roll above Gen_limits(4) ends here. With iOverall 90 or more that is 53-100,
                ' or 48% of players.
                sPlayerTitle = "1star"

            End If

            'ranks players popularity and playing time
            If sPlayerTitle = "4star" Or sPlayerTitle = "4.5star" Or sPlayerTitle = "5star" Then
                ' Playing time 71-90, popularity 70-94.
                .PlayingTime = CInt(Int(Rnd() * 20 + 71))
                .Popularity = CInt(Int(Rnd() * 25 + 70))
            ElseIf sPlayerTitle = "3star" Or sPlayerTitle = "3.5star" Then
                ' Playing time 41-70, popularity 61-80.
                .PlayingTime = CInt(Int(Rnd() * 30 + 41))
                .Popularity = CInt(Int(Rnd() * 20 + 61))
            ElseIf sPlayerTitle = "2star" Or sPlayerTitle = "2.5star" Then
                ' Playing time 21-40, popularity 41-60.
                .PlayingTime = CInt(Int(Rnd() * 20 + 21))
                .Popularity = CInt(Int(Rnd() * 20 + 41))
            Else
                ' 1.5star and 1star: playing time 1-40, popularity 21-40.
                .PlayingTime = CInt(Int(Rnd() * 40 + 1))
                .Popularity = CInt(Int(Rnd() * 20 + 21))
            End If

            'defines the player defensivness
            iRatingProbability = Int(Rnd() * 10) + 1
            ' The 1-10 roll is drawn once and shared by whichever work-ethic branch applies.
            ' Branches are tested from the highest threshold down.
            If .WorkEthic >= 80 Then
                ' 40% chance of 80-99, otherwise 70-79. This is the only branch that can give
                ' defence of 85 or more.
                If iRatingProbability <= 4 Then
                    .SetDefender(CInt(Int(Rnd() * 20 + 80)), 2)
                Else
                    .SetDefender(CInt(Int(Rnd() * 10 + 70)), 2)
                End If
            ElseIf .WorkEthic >= 65 Then
                ' 20% chance of 70-84, otherwise 60-69.
                If iRatingProbability <= 2 Then
                    .SetDefender(CInt(Int(Rnd() * 15 + 70)), 2)
                Else
                    .SetDefender(CInt(Int(Rnd() * 10 + 60)), 2)
                End If
            ElseIf .WorkEthic >= 50 Then
                ' 20% chance of 60-74, otherwise 50-59.
                If iRatingProbability <= 2 Then
                    .SetDefender(CInt(Int(Rnd() * 15 + 60)), 2)
                Else
                    .SetDefender(CInt(Int(Rnd() * 10 + 50)), 2)
                End If

            ElseIf .WorkEthic >= 40 Then
                .SetDefender(CInt(Int(Rnd() * 10 + 50)), 2)

            ElseIf .WorkEthic >= 20 Then
                ' Work ethic 20-39 gives 40-49.
                .SetDefender(CInt(Int(Rnd() * 10 + 40)), 2)

            Else
                ' Covers work ethic 5-19, since the lowest work-ethic band starts at 5. Gives
                ' 40-44. The second argument 2 is the same value later passed to GetDefender.
                .SetDefender(CInt(Int(Rnd() * 5 + 40)), 2)

            End If

            'defines the player iq.

            If .Position = 1 Then ''calculates the importance of the player iq for the specific position

                ' IQ offsets by position: 0, 4, 4, 6, 10. A position outside 1-5 leaves iScoring
                ' at its Dim value of 0.
                iScoring = 0

            ElseIf .Position = 2 Then

                iScoring = 4

            ElseIf .Position = 3 Then

                iScoring = 4

            ElseIf .Position = 4 Then

                iScoring = 6

            ElseIf .Position = 5 Then

                iScoring = 10

            End If

            ' 15% of players get 40-99 minus the offset, and the rest get 55-79 minus it. For a
            ' centre that is 30-89 or 45-69.
            iRndofStar = Int(Rnd() * 100) + 1
            If iRndofStar <= 15 Then
                .SetBballIQ(Int(Rnd() * 60) + 40 - iScoring, 2)
            Else
                .SetBballIQ(Int(Rnd() * 25) + 55 - iScoring, 2)
            End If

            ' m_iEuroCredits and m_dEuroSkillBudget are not declared in this function, so they keep their values between
            ' calls. Both start from 0 here.
            m_iEuroCredits = 0
            m_dEuroSkillBudget = 0

            ' Scoring offsets: position 1 subtracts 4, position 5 subtracts 8, and position 2 gets
            ' -3, which adds 3. Others get 0. The 1star cases ignore the offset in every band, as
            ' do 2star and 1.5star in the low band.
            If .Position = 1 Then      'calculates the importance of the player scoring for the specific position

                iScoring = 4

            ElseIf .Position = 2 Then

                iScoring = -3

            ElseIf .Position = 5 Then

                iScoring = 8

            Else

                iScoring = 0

            End If

            iRndofStar = Int(Rnd() * 100) + 1



            ' Rolls of 90-100 (11%) take the high scoring ranges, 6-89 (84%) the middle ones and
            ' 1-5 (5%) the low ones. The m_iEuroCredits range for a title is the same in all three branches.
            If iRndofStar >= 90 Then          'defines if the player scoring is qey to high

                Select Case (sPlayerTitle)

                    Case "5star"

                        ' 80-99 before the offset. A centre gets 72-91, and a position 2 player
                        ' gets 83-102.
                        .SetScoring(CInt(Int(Rnd() * 20 + 80 - iScoring)), 2)
                        ' A 5 star gets the wider m_iEuroCredits range 2340-3599 with 16% chance, otherwise
                        ' 2340-2999.
                        iPer = Int(Rnd() * 100) + 1

                        If iPer <= 16 Then

                            m_iEuroCredits = CInt(Int(Rnd() * 1260 + 2340))

                        Else

                            m_iEuroCredits = CInt(Int(Rnd() * 660 + 2340))

                        End If

                    Case "4.5star"

                        .SetScoring(CInt(Int(Rnd() * 13 + 75 - iScoring)), 2)
                        ' The credit ranges follow one ladder in every band: 4.5star 2140-2338,
                        ' 4star 1950-2138, 3.5star 1600-1948, 3star 1250-1598, 2.5star 930-1248,
                        ' 2star 630-928, 1.5star 370-628.
                        m_iEuroCredits = CInt(Int(Rnd() * 199 + 2140))

                    Case "4star"

                        .SetScoring(CInt(Int(Rnd() * 10 + 70 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 189 + 1950))

                    Case "3.5star"

                        .SetScoring(CInt(Int(Rnd() * 10 + 65 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 349 + 1600))

                    Case "3star"

                        .SetScoring(CInt(Int(Rnd() * 10 + 60 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 349 + 1250))

                    Case "2.5star"

                        .SetScoring(CInt(Int(Rnd() * 10 + 50 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 319 + 930))

                    Case "2star"

                        .SetScoring(CInt(Int(Rnd() * 5 + 45 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 299 + 630))

                    Case "1.5star"

                        .SetScoring(CInt(Int(Rnd() * 7 + 40 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 259 + 370))

                    Case "1star"

                        ' 30-41 with no position offset. Credits run 1-369.
                        .SetScoring(CInt(Int(Rnd() * 12 + 30)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 369 + 1))

                End Select

            ElseIf iRndofStar > 5 Then

                Select Case (sPlayerTitle)

                    Case "5star"

                        ' The middle band starts the 5star five points lower than the high band:
                        ' 75-94 before the offset.
                        .SetScoring(CInt(Int(Rnd() * 20 + 75 - iScoring)), 2)

                        iPer = Int(Rnd() * 100) + 1
                        If iPer <= 16 Then

                            m_iEuroCredits = CInt(Int(Rnd() * 1260 + 2340))

                        Else

                            m_iEuroCredits = CInt(Int(Rnd() * 660 + 2340))

                        End If


                    Case "4.5star"

                        ' 77-84 before the offset, which is narrower than the high band's 75-87.
                        .SetScoring(CInt(Int(Rnd() * 8 + 77 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 199 + 2140))

                    Case "4star"

                        .SetScoring(CInt(Int(Rnd() * 5 + 68 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 189 + 1950))

                    Case "3.5star"

                        .SetScoring(CInt(Int(Rnd() * 10 + 60 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 349 + 1600))

                    Case "3star"

                        .SetScoring(CInt(Int(Rnd() * 8 + 55 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 349 + 1250))

                    Case "2.5star"

                        .SetScoring(CInt(Int(Rnd() * 10 + 48 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 319 + 930))

                    Case "2star"

                        .SetScoring(CInt(Int(Rnd() * 5 + 42 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 299 + 630))

                    Case "1.5star"

                        .SetScoring(CInt(Int(Rnd() * 5 + 40 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 259 + 370))

                    Case "1star"

                        ' 30-39 with no offset.
                        .SetScoring(CInt(Int(Rnd() * 10 + 30)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 369 + 1))

                End Select


            Else

                Select Case (sPlayerTitle)

                    Case "5star"

                        ' The low band takes the 5star down to 65-84 before the offset.
                        .SetScoring(CInt(Int(Rnd() * 20 + 65 - iScoring)), 2)
                        iPer = Int(Rnd() * 100) + 1
                        If iPer <= 16 Then

                            m_iEuroCredits = CInt(Int(Rnd() * 1260 + 2340))

                        Else

                            m_iEuroCredits = CInt(Int(Rnd() * 660 + 2340))

                        End If

                    Case "4.5star"

                        .SetScoring(CInt(Int(Rnd() * 15 + 65 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 199 + 2140))

                    Case "4star"

                        .SetScoring(CInt(Int(Rnd() * 10 + 63 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 189 + 1950))

                    Case "3.5star"

                        .SetScoring(CInt(Int(Rnd() * 10 + 55 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 349 + 1600))

                    Case "3star"

                        .SetScoring(CInt(Int(Rnd() * 10 + 50 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 349 + 1250))

                    Case "2.5star"

                        ' The low-band 2.5star falls to 30-44 before the offset, which is below
                        ' the middle-band 2star range of 42-46.
                        .SetScoring(CInt(Int(Rnd() * 15 + 30 - iScoring)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 319 + 930))

                    Case "2star"

                        ' From 2star down, the low band drops the position offset and sits at
                        ' 30-39, 30-37 and 30-34.
                        .SetScoring(CInt(Int(Rnd() * 10 + 30)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 299 + 630))


                    Case "1.5star"

                        .SetScoring(CInt(Int(Rnd() * 8 + 30)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 259 + 370))

                    Case "1star"

                        .SetScoring(CInt(Int(Rnd() * 5 + 30)), 2)
                        m_iEuroCredits = CInt(Int(Rnd() * 369 + 1))

                End Select

            End If


            ' Only a 5 star draw can exceed 3000. Centres above it lose a flat 200, and the rest
            ' keep 93%, so 2000 becomes 1860. Right after this block the scoring value S is folded
            ' in as m_iEuroCredits - ((S-30)/70*2460 - (S/20+2.3)*82). S of 100 takes off 1861.4, S of 65
            ' takes off 774.9 and S of 30 adds 311.6, and CInt rounds the result. That step reads
            ' the scoring through GetScoring(2), so it must stay after the Select Case that calls
            ' SetScoring.
            If .Position = 5 Then        'defines the 3 points percentage for the centers
                If m_iEuroCredits > 3000 Then
                    m_iEuroCredits = m_iEuroCredits - 200
                Else
                    ' Int truncates before CInt, so 1001 × 0.93 = 930.93 becomes 930, not 931.
                    m_iEuroCredits = CInt(Int(m_iEuroCredits * 0.93))
                End If
            End If

            'now evaluates the percentage of the player based on his shooting skill.
            'it has endpoints of 2460 for 100 shooting and 82 for 1. the nonlinear 
            'function is iqdif = m_iEuroCredits - *((iqval -30)/70 *2460 - (iqval/20 +2.3) *82)
            '* currently "*" is 2 in order to have the above mentioned endpoints

            m_iEuroCredits = CInt(m_iEuroCredits - (((.GetScoring(2) - 30) / 70 * 2460) - ((.GetScoring(2) / 20 + 2.3) * 82)))

            'now evaluates the percentage of the player based on his defense capabilities
            'each player that defence > 85 loses 15 3 point percentage for each point 
            'defence is greater than 85
            If .GetDefender(2) >= 85 Then
                ' At this point the scoring fold has already run. The cost is a flat 200 plus 15
                ' per point above 85, so defence 85 costs 200 and 92 costs 305. Nothing clamps the
                ' total. A 1star with 10 credits and scoring 41 loses 29.9 in the fold and ends at
                ' -20, which makes the budget negative too.
                m_iEuroCredits = m_iEuroCredits - (200 + (.GetDefender(2) - 85) * 15)
            End If

            ' Scales the shooting value down by 82, so a m_iEuroCredits of 1640 gives 20.
            m_dEuroSkillBudget = m_iEuroCredits / 82

        End With
        ' The caller gets only the tier name. The ratings written to oPlayer and the two class
        ' fields are the other results of the call.
        Return sPlayerTitle
    End Function
#End Region


End Class
