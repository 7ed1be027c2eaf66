' Builds a random college basketball rookie by filling the passed clsRookie in place and returns
' the rookie's potential tier as a string such as "3.5star". Personality traits are each drawn
' from a 1 to 100 class roll that picks a 20-point band. The tier comes from a roll scaled by the
' league's team count and by iCycles. Work ethic then drives the defense rating and the tier
' drives playing time, popularity, scoring and credits, so those steps must stay in this order.
' Position must already be set on the rookie, and the shared fields m_iCredits and m_dSkillBudget
' are reset on each call.
Partial Public Class CRookieGen


    ''' <summary>
    ''' iCycles doubles as the rookie's experience and as the selector for the tier table and age
    ''' offset; the tier string is returned so the caller can act on it.
    ''' </summary>
    Public Function PlayerGenerator(ByVal iCycles As Short, ByVal oRookie As clsRookie, ByVal iPot As Short) As String

        ' Scale factor for the tier roll, derived from the team count so that fewer teams stretch
        ' the roll and thin out the top tiers.
        Dim Abil5 As Double
        Dim temp As Short
        Dim i As Short
        Dim iDefChance As Short
        Dim iBonusChance As Short
        Dim PotentialStars As String
        ' The rookie object is filled in place; .Position is read but never written here, so it
        ' must be set before the call.
        With oRookie

            ' Experience is copied straight from iCycles, which also shifts the tier odds and the
            ' age further down.
            .Experience = iCycles
            ''''''Generate Traisgrl''''''

            'consistency
            temp = CShort(Int(100 * Rnd() + 1))            'determines class
            If temp <= 2 Then                               'top 2% class - perennial All Conference
                .Consistency = CShort(Int(Rnd() * 20 + 1))
            ElseIf temp <= 5 Then
                .Consistency = CShort(Int(Rnd() * 20 + 21))    'all-comp class (3%)
            ElseIf temp <= 18 Then
                .Consistency = CShort(Int(Rnd() * 20 + 41))    'avg class (13%)
            ElseIf temp <= 85 Then
                .Consistency = CShort(Int(Rnd() * 20 + 61))    'avg class  (67%)
            Else
                ' The top band starts at 80, so 80 can come from either of the last two bands.
                .Consistency = CShort(Int(Rnd() * 20 + 80))
            End If

            'greed

            temp = CShort(Int(100 * Rnd() + 1))            'determines class
            ' Greed bands are taken with odds of 10, 20, 40, 20 and 10 percent, centring most
            ' players on 41-60.
            If temp <= 10 Then
                .Greed = CShort(Int(Rnd() * 20 + 1))
            ElseIf temp <= 30 Then
                .Greed = CShort(Int(Rnd() * 20 + 21))
            ElseIf temp <= 70 Then
                .Greed = CShort(Int(Rnd() * 20 + 41))
            ElseIf temp <= 90 Then
                .Greed = CShort(Int(Rnd() * 20 + 61))
            Else
                .Greed = CShort(Int(Rnd() * 20 + 80))
            End If

            'Loyalty

            temp = CShort(Int(100 * Rnd() + 1))            'determines class
            ' Loyalty uses exactly the same odds and ranges as greed.
            If temp <= 10 Then
                .Loyalty = CShort(Int(Rnd() * 20 + 1))
            ElseIf temp <= 30 Then
                .Loyalty = CShort(Int(Rnd() * 20 + 21))
            ElseIf temp <= 70 Then
                .Loyalty = CShort(Int(Rnd() * 20 + 41))
            ElseIf temp <= 90 Then
                .Loyalty = CShort(Int(Rnd() * 20 + 61))
            Else
                .Loyalty = CShort(Int(Rnd() * 20 + 80))
            End If

            'play for winner

            temp = CShort(Int(100 * Rnd() + 1))            'determines class
            ' The 41-60 band gets half of all rolls here.
            If temp <= 5 Then
                .PlayForWinner = CShort(Int(Rnd() * 20 + 1))
            ElseIf temp <= 20 Then
                .PlayForWinner = CShort(Int(Rnd() * 20 + 21))
            ElseIf temp <= 70 Then
                .PlayForWinner = CShort(Int(Rnd() * 20 + 41))
            ElseIf temp <= 90 Then
                .PlayForWinner = CShort(Int(Rnd() * 20 + 61))
            Else
                .PlayForWinner = CShort(Int(Rnd() * 20 + 80))
            End If

            'Personality

            temp = CShort(Int(100 * Rnd() + 1))            'determines class
            If temp <= 2 Then
                .Personality = CShort(Int(Rnd() * 20 + 1))
            ElseIf temp <= 10 Then
                .Personality = CShort(Int(Rnd() * 20 + 21))
            ElseIf temp <= 70 Then
                ' The middle personality band is 30 points wide (41 to 70), not 20, and takes 60
                ' percent of rolls, so it overlaps the 61-80 band.
                .Personality = CShort(Int(Rnd() * 30 + 41))
            ElseIf temp <= 90 Then
                .Personality = CShort(Int(Rnd() * 20 + 61))
            Else
                .Personality = CShort(Int(Rnd() * 20 + 80))
            End If

            'durability

            temp = CShort(Int(100 * Rnd() + 1))            'determines class
            ' Durability is skewed high: 50 percent land in 61-80 and 30 percent in 80-99.
            If temp <= 1 Then
                .Durability = CShort(Int(Rnd() * 20 + 1))
            ElseIf temp <= 5 Then
                .Durability = CShort(Int(Rnd() * 20 + 21))
            ElseIf temp <= 20 Then
                .Durability = CShort(Int(Rnd() * 20 + 41))
            ElseIf temp <= 70 Then
                .Durability = CShort(Int(Rnd() * 20 + 61))
            Else
                .Durability = CShort(Int(Rnd() * 20 + 80))
            End If

            'work ethic

            temp = CShort(Int(100 * Rnd() + 1))            'determines class
            If temp <= 5 Then
                ' Work ethic bands start at 5, 25, 45, 65 and 80, giving 5-24 up to 80-99. The
                ' defense block below branches on this value, so it must be set first.
                .WorkEthic = CShort(Int(Rnd() * 20 + 5))
            ElseIf temp <= 20 Then
                .WorkEthic = CShort(Int(Rnd() * 20 + 25))
            ElseIf temp <= 60 Then
                .WorkEthic = CShort(Int(Rnd() * 20 + 45))
            ElseIf temp <= 90 Then
                .WorkEthic = CShort(Int(Rnd() * 20 + 65))
            Else
                .WorkEthic = CShort(Int(Rnd() * 20 + 80))
            End If
            ' The tier roll runs from 1 up to about 30000 / NumTeams. With 30 teams, Abil5 is 1
            ' and temp spans 1 to 1000; with 60 teams it spans 1 to 500, so "1star" (above 600)
            ' cannot occur. The team count must be positive for the result to fit in a Short.
            Abil5 = 30 / League.NumTeams
            temp = CShort(Int(1000 * Abil5 * Rnd() + 1))
            ' Thresholds are cumulative upper bounds checked from best to worst. For example, with
            ' 30 teams and iCycles = 0, a roll of 42 passes 30 and stops at 50, giving "3.5star".
            If iCycles = 0 Then
                If temp <= 5 Then
                    PotentialStars = "5star"
                ElseIf temp <= 15 Then
                    PotentialStars = "4.5star"
                ElseIf temp <= 30 Then
                    PotentialStars = "4star"
                ElseIf temp <= 50 Then
                    PotentialStars = "3.5star"
                ElseIf temp <= 80 Then
                    PotentialStars = "3star"
                ElseIf temp <= 140 Then
                    PotentialStars = "2.5star"
                ElseIf temp <= 290 Then
                    PotentialStars = "2star"
                ElseIf temp <= 600 Then
                    PotentialStars = "1.5star"
                Else
                    PotentialStars = "1star"
                End If
            ElseIf iCycles = 1 Then
                ' With high school enabled, every bound drops by 2, slightly lowering the odds of
                ' each upper tier; without it the cycle-0 table is reused.
                If League.UseHighSchool Then
                    If temp <= 3 Then
                        PotentialStars = "5star"
                    ElseIf temp <= 13 Then
                        PotentialStars = "4.5star"
                    ElseIf temp <= 28 Then
                        PotentialStars = "4star"
                    ElseIf temp <= 48 Then
                        PotentialStars = "3.5star"
                    ElseIf temp <= 78 Then
                        PotentialStars = "3star"
                    ElseIf temp <= 138 Then
                        PotentialStars = "2.5star"
                    ElseIf temp <= 288 Then
                        PotentialStars = "2star"
                    ElseIf temp <= 598 Then
                        PotentialStars = "1.5star"
                    Else
                        PotentialStars = "1star"
                    End If
                Else
                    If temp <= 5 Then
                        PotentialStars = "5star"
                    ElseIf temp <= 15 Then
                        PotentialStars = "4.5star"
                    ElseIf temp <= 30 Then
                        PotentialStars = "4star"
                    ElseIf temp <= 50 Then
                        PotentialStars = "3.5star"
                    ElseIf temp <= 80 Then
                        PotentialStars = "3star"
                    ElseIf temp <= 140 Then
                        PotentialStars = "2.5star"
                    ElseIf temp <= 290 Then
                        PotentialStars = "2star"
                    ElseIf temp <= 600 Then
                        PotentialStars = "1.5star"
                    Else
                        PotentialStars = "1star"
                    End If
                End If
            Else
                If iCycles = 2 Then
                    ' temp is never below 1, so a bound of 0 makes "5star" unreachable for iCycles
                    ' = 2.
                    If temp <= 0 Then
                        PotentialStars = "5star"
                    ElseIf temp <= 8 Then
                        PotentialStars = "4.5star"
                    ElseIf temp <= 23 Then
                        PotentialStars = "4star"
                    ElseIf temp <= 43 Then
                        PotentialStars = "3.5star"
                    ElseIf temp <= 73 Then
                        PotentialStars = "3star"
                    ElseIf temp <= 133 Then
                        PotentialStars = "2.5star"
                    ElseIf temp <= 283 Then
                        PotentialStars = "2star"
                    ElseIf temp <= 593 Then
                        PotentialStars = "1.5star"
                    Else
                        PotentialStars = "1star"
                    End If
                Else
                    If iCycles = 3 Then
                        ' Both "5star" and "4.5star" are unreachable here, and "4star" needs a
                        ' roll of 13 or less.
                        If temp <= 0 Then
                            PotentialStars = "5star"
                        ElseIf temp <= 0 Then
                            PotentialStars = "4.5star"
                        ElseIf temp <= 13 Then
                            PotentialStars = "4star"
                        ElseIf temp <= 33 Then
                            PotentialStars = "3.5star"
                        ElseIf temp <= 63 Then
                            PotentialStars = "3star"
                        ElseIf temp <= 123 Then
                            PotentialStars = "2.5star"
                        ElseIf temp <= 273 Then
                            PotentialStars = "2star"
                        ElseIf temp <= 583 Then
                            PotentialStars = "1.5star"
                        Else
                            PotentialStars = "1star"
                        End If
                    Else
                        ' Reached for iCycles of 4 or more and also for negative values. Only a
                        ' roll of 1 or 2 gives "4star", and no higher tier is possible.
                        If temp <= 0 Then
                            PotentialStars = "5star"
                        ElseIf temp <= 0 Then
                            PotentialStars = "4.5star"
                        ElseIf temp <= 2 Then
                            PotentialStars = "4star"
                        ElseIf temp <= 22 Then
                            PotentialStars = "3.5star"
                        ElseIf temp <= 52 Then
                            PotentialStars = "3star"
                        ElseIf temp <= 112 Then
                            PotentialStars = "2.5star"
                        ElseIf temp <= 262 Then
                            PotentialStars = "2star"
                        ElseIf temp <= 572 Then
                            PotentialStars = "1.5star"
                        Else
                            PotentialStars = "1star"
                        End If
                    End If
                End If
            End If


            'PlayingTime - frosh go by potential, but frosh year can determine if the player REALLY has it (happens only 50%) - its bad
            'to discount their ability though as incoming freshmen
            If PotentialStars = "4star" Or PotentialStars = "4.5star" Or PotentialStars = "5star" Then
                ' Tiers 4 stars and up get playing time 71-90 and popularity 70-94. Tiers 3 and
                ' 3.5 get 41-70 and 61-80. Tiers 2 and 2.5 get 21-40 and 41-60. Tiers 1 and 1.5
                ' get 1-40 and 21-40.
                .PlayingTime = CShort(Int(Rnd() * 20 + 71))
                .Popularity = CShort(Int(Rnd() * 25 + 70))
            ElseIf PotentialStars = "3star" Or PotentialStars = "3.5star" Then
                .PlayingTime = CShort(Int(Rnd() * 30 + 41))
                .Popularity = CShort(Int(Rnd() * 20 + 61))
            ElseIf PotentialStars = "2star" Or PotentialStars = "2.5star" Then
                .PlayingTime = CShort(Int(Rnd() * 20 + 21))
                .Popularity = CShort(Int(Rnd() * 20 + 41))
            Else
                .PlayingTime = CShort(Int(Rnd() * 40 + 1))
                .Popularity = CShort(Int(Rnd() * 20 + 21))
            End If


            'defense
            iDefChance = CShort((Int(Rnd() * 10) + 1) / 1)            'chance of having good defense
            ' iDefChance is 1 to 10, so "<= 4" is a 40 percent chance and "<= 2" a 20 percent
            ' chance of the higher defense band.
            If .WorkEthic >= 80 Then
                'truly blessed players
                'do not have to work hard to be good defense.....they are naturals
                If iDefChance <= 4 Then
                    ' Work ethic of 80 or more: 80-99 on a good roll, otherwise 70-89.
                    .SetDefender(CShort(Int(Rnd() * 20 + 80)), 2)
                Else
                    .SetDefender(CShort(Int(Rnd() * 20 + 70)), 2)
                End If
            ' Work ethic 65 to 79: 70-89 on a good roll, otherwise 60-79.
            ElseIf .WorkEthic >= 65 Then
                If iDefChance <= 2 Then
                    .SetDefender(CShort(Int(Rnd() * 20 + 70)), 2)
                Else
                    .SetDefender(CShort(Int(Rnd() * 20 + 60)), 2)
                End If
            ' Work ethic 50 to 64: 60-79 on a good roll, otherwise 50-69.
            ElseIf .WorkEthic >= 50 Then
                If iDefChance <= 2 Then
                    .SetDefender(CShort(Int(Rnd() * 20 + 60)), 2)
                Else
                    .SetDefender(CShort(Int(Rnd() * 20 + 50)), 2)
                End If
            ElseIf .WorkEthic >= 40 Then
                ' Below 50 work ethic there is no chance roll, and the band narrows to 10 points.
                .SetDefender(CShort(Int(Rnd() * 10 + 50)), 2)
            ElseIf .WorkEthic >= 20 Then
                .SetDefender(CShort(Int(Rnd() * 10 + 40)), 2)
            Else
                ' Work ethic under 20 gets only 40-44.
                .SetDefender(CShort(Int(Rnd() * 5 + 40)), 2)
            End If


            'basketball IQ

            If .Position = 1 Then i = 0
            ' i is a penalty subtracted from basketball IQ. Position 1 has none and position 5 the
            ' most (10). Any other position value leaves i at its initial 0, since nothing has
            ' assigned it yet.
            If .Position = 2 Then i = 4
            If .Position = 3 Then i = 4
            If .Position = 4 Then i = 6
            If .Position = 5 Then i = 10

            ' The roll is 1 to 100. Its 15 percent branch is a wide 40-99 band, while the 85
            ' percent branch is the narrower 55-79 band.
            temp = CShort((Int(Rnd() * 100) + 1) / 1)                  'chance of having good basketball IQ
            If temp <= 15 Then                                      'lower chance of having good basketball IQ
                ' Example: a position 5 player on the wide branch gets 40-99 minus 10, that is
                ' 30-89.
                .SetBballIQ(CShort((Int(Rnd() * 60) + 40) / 1 - i), 2)
            Else                                                'higher chance of bad basketball IQ
                .SetBballIQ(CShort((Int(Rnd() * 25) + 55) / 1 - i), 2)
            End If

            'talents
            'talents are ability to score (scoring), shooting, passing, ball-handling
            m_iCredits = 0
            ' Both fields are cleared before every rookie so that values from a previous call are
            ' never carried over.
            m_dSkillBudget = 0

            ' i is now reused as a scoring offset. Position 1 loses 2 and position 5 loses 6,
            ' while position 2's negative offset adds 3. All other positions get 0.
            If .Position = 1 Then i = 2
            If .Position = 2 Then i = -3
            If .Position = 5 Then i = 6
            If .Position <> 1 And .Position <> 2 And .Position <> 5 Then i = 0

            temp = CShort((Int(Rnd() * 100) + 1) / 1)
            ' A second 1-100 roll picks the scoring table: 90-100 (11 percent) uses the highest
            ' ranges, 6-89 the middle ranges, and 1-5 the lowest.
            If temp >= 90 Then             'reserve special players for top recruits
                'an additive variable – scores way higher than any other number in its position
                Select Case PotentialStars
                    Case "5star" 'Unlikely (0.005%) super blessed players
                        ' Example: a position 2 player here gets 85-99 plus 3, that is 88-102.
                        .SetScoring(CShort(Int(Rnd() * 15 + 85 - i)), 2)
                        iBonusChance = CShort((Int(Rnd() * 100) + 1) / 1)
                        If iBonusChance <= 16 Then
                            ' Credit ranges depend only on the tier and are identical in all three
                            ' branches. "5star" alone has a 16 percent chance of the wider
                            ' 2340-2839 range instead of 2340-2589.
                            m_iCredits = CInt(Int(Rnd() * 500 + 2340))
                        Else
                            m_iCredits = CInt(Int(Rnd() * 250 + 2340))
                        End If

                    Case "4.5star" 'Extremely rare (0.08%) supremely good players
                        .SetScoring(CShort(Int(Rnd() * 13 + 75 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 199 + 2140))

                    Case "4star" 'rare (2.5%) great players
                        .SetScoring(CShort(Int(Rnd() * 10 + 70 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 189 + 1950))

                    Case "3.5star" 'allconf class (3%)
                        .SetScoring(CShort(Int(Rnd() * 10 + 65 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 349 + 1600))

                    Case "3star" '(5%) allconf class
                        .SetScoring(CShort(Int(Rnd() * 10 + 60 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 349 + 1250))

                    Case "2.5star"  'above average players (11%)
                        .SetScoring(CShort(Int(Rnd() * 10 + 50 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 319 + 930))

                    Case "2star"     'Average (15%) players
                        .SetScoring(CShort(Int(Rnd() * 5 + 45 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 299 + 630))

                    Case "1.5star"
                        .SetScoring(CShort(Int(Rnd() * 7 + 40 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 259 + 370))

                    Case "1star"
                        ' "1star" scoring ignores the position offset in every branch.
                        .SetScoring(CShort(Int(Rnd() * 12 + 30)), 2)
                        m_iCredits = CInt(Int(Rnd() * 369 + 1))
                End Select
            ElseIf temp > 5 Then
                Select Case PotentialStars
                    Case "5star" 'Unlikely (0.005%) super blessed players
                        ' Middle branch: ranges are mostly a few points below the high branch,
                        ' though "4.5star" (77-84 before offset) has a higher floor than in the
                        ' high branch.
                        .SetScoring(CShort(Int(Rnd() * 20 + 75 - i)), 2)
                        iBonusChance = CShort((Int(Rnd() * 100) + 1) / 1)
                        If iBonusChance <= 16 Then
                            m_iCredits = CInt(Int(Rnd() * 500 + 2340))
                        Else
                            m_iCredits = CInt(Int(Rnd() * 250 + 2340))
                        End If

                    Case "4.5star" 'Extremely rare (0.08%) supremely good players
                        .SetScoring(CShort(Int(Rnd() * 8 + 77 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 199 + 2140))

                    Case "4star" 'rare (2.5%) great players
                        .SetScoring(CShort(Int(Rnd() * 5 + 68 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 189 + 1950))

                    Case "3.5star" 'allconf class (3%)
                        .SetScoring(CShort(Int(Rnd() * 10 + 60 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 349 + 1600))

                    Case "3star" '(5%) allconf class
                        .SetScoring(CShort(Int(Rnd() * 8 + 55 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 349 + 1250))

                    Case "2.5star"  'above average players (11%)
                        .SetScoring(CShort(Int(Rnd() * 10 + 48 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 319 + 930))

                    Case "2star"     'Average (15%) players
                        .SetScoring(CShort(Int(Rnd() * 5 + 42 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 299 + 630))

                    Case "1.5star"
                        .SetScoring(CShort(Int(Rnd() * 5 + 40 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 259 + 370))

                    Case "1star"
                        .SetScoring(CShort(Int(Rnd() * 10 + 30)), 2)
                        m_iCredits = CInt(Int(Rnd() * 369 + 1))
                End Select
            Else
                ' Lowest branch. From "2star" down, scoring is a flat 30-based range with no
                ' position offset, and "2.5star" can drop as low as 30 minus the offset.
                Select Case PotentialStars
                    Case "5star" 'Unlikely (0.005%) super blessed players
                        .SetScoring(CShort(Int(Rnd() * 20 + 65 - i)), 2)
                        iBonusChance = CShort((Int(Rnd() * 100) + 1) / 1)
                        If iBonusChance <= 16 Then
                            m_iCredits = CInt(Int(Rnd() * 500 + 2340))
                        Else
                            m_iCredits = CInt(Int(Rnd() * 250 + 2340))
                        End If

                    Case "4.5star" 'Extremely rare (0.08%) supremely good players
                        .SetScoring(CShort(Int(Rnd() * 15 + 65 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 199 + 2140))

                    Case "4star" 'rare (2.5%) great players
                        .SetScoring(CShort(Int(Rnd() * 10 + 63 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 189 + 1950))

                    Case "3.5star" 'allconf class (3%)
                        .SetScoring(CShort(Int(Rnd() * 10 + 55 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 349 + 1600))

                    Case "3star" '(5%) allconf class
                        .SetScoring(CShort(Int(Rnd() * 10 + 50 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 349 + 1250))

                    Case "2.5star"  'above average players (11%)
                        .SetScoring(CShort(Int(Rnd() * 15 + 30 - i)), 2)
                        m_iCredits = CInt(Int(Rnd() * 319 + 930))

                    Case "2star"     'Average (15%) players
                        .SetScoring(CShort(Int(Rnd() * 10 + 30)), 2)
                        m_iCredits = CInt(Int(Rnd() * 299 + 630))

                    Case "1.5star"
                        .SetScoring(CShort(Int(Rnd() * 8 + 30)), 2)
                        m_iCredits = CInt(Int(Rnd() * 259 + 370))

                    Case "1star"
                        .SetScoring(CShort(Int(Rnd() * 5 + 30)), 2)
                        m_iCredits = CInt(Int(Rnd() * 369 + 1))
                End Select
            End If

            ' Every tier chain ends in Else, so PotentialStars always matches one of the nine Case
            ' labels and m_iCredits is always set before this copy.
            .Credits = m_iCredits

            ' The roll is 1 to 10, so 40 percent of rookies start at 17 and the rest at 18, each
            ' plus iCycles. For example, iCycles = 2 gives 19 or 20.
            If Int(Rnd() * 10 + 1) > 6 Then
                .Age = CShort(17) + iCycles
            Else
                .Age = CShort(18) + iCycles
            End If

            ' All per-game stats start at zero, so the rookie carries no statistics from earlier
            ' use of the object.
            .PPG = CShort(0)
            .APG = CShort(0)
            .RPG = CShort(0)
            .BPG = CShort(0)
            .SPG = CShort(0)
            .TOPG = CShort(0)
            .FPG = CShort(0)
            .MPG = CShort(0)
            .FGAPG = CShort(0)
            .FGPercent = CShort(0)
            .FTPercent = CShort(0)
            .FG3Percent = CShort(0)
            .FG3APG = CShort(0)
        End With

        ' Assigning to the function name sets the return value, which is the same tier string that
        ' chose playing time, scoring and credits.
        PlayerGenerator = PotentialStars

    End Function

End Class
