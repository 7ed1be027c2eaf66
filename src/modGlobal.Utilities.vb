' Helpers shared by the rest of the module: a file-existence test, random numbers, text labels for
' position and suggestion codes, a draft eligibility test by country, pre-draft pick numbering,
' and a set of credit formulas that reduce a player's ratings to one score. CalcCredits,
' CalcPOTCredits, CalcINJCredits and CalcSCOUTCredits use the same weighted formula on PlayerList
' ratings. They differ in which rating set they read and how an injury scales the parts. GetRating
' and GetRatingPot turn those scores into 1–10 grades, and GetCredDollarValue into money.
' Everything reads the global PlayerList, TeamList, NonPlayerList, InjuryList and League
' collections.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Module modGlobal

	Function fileExists(ByVal strFullPath As String) As Boolean
		' Comparing a String to Nothing with = treats Nothing as an empty string, so both Nothing
		' and "" take the False branch.
		If Not strFullPath = Nothing Then
			' Dir returns the matching file name or an empty string; with Option Strict Off the
			' length converts to Boolean, so any nonzero length means True.
			fileExists = (Len(Dir(strFullPath, FileAttribute.Normal)))
		Else
			fileExists = False
		End If
	End Function

	' Disposes a shown image (one loaded from file) and clears the property that holds it.
	Sub ReleaseImage(ByRef img As Image)
		' Because img is ByRef, clearing it also clears the caller's variable; VB writes a
		' property passed ByRef back after the call.
		If img IsNot Nothing Then img.Dispose()
		img = Nothing
	End Sub
	
	
	''' <summary>
	''' Rnd is in [0,1), so the product spans [0, high-low+1) and Int floors it, giving low..high
	''' inclusive; e.g. Rand(1,6) yields 1 to 6.
	''' </summary>
	Function Rand(ByVal low As Integer, ByVal high As Integer) As Integer
		Rand = Int(((high - low + 1) * Rnd) + low) 'Rnd() gives values from 0 to .99999...
	End Function
	
	
	''' <summary>
	''' Returns True if the selected team or the non-player matches the player's region, either one
	''' being enough. Country 1 is one region and any value above 1 the other. The three arguments
	''' are only read.
	''' </summary>
	Public Function CheckCountry(ByRef iPId As Short, ByRef iNPID As Short, ByRef iTeam As Short) As Boolean
		'Since this is called everytime a change occurs on the
		'draft a player screen, An AACBA/Euro player can only
		'be selected for a Euro or any North American team
		'and a North American players can only be selected
		'for a North America Team
		CheckCountry = False
		
		If PlayerList.Item(iPId).TeamID > 0 Then 'teams with IDs between 1 and 48 are North American teams
			If PlayerList.Item(iPId).TeamID <= 48 Or PlayerList.Item(iPId).TeamID = 500 Then 'Team can be North American
				' An iTeam of 0 means no team is chosen, so TeamList is not consulted and only the
				' non-player can make the match.
				If iTeam > 0 Then
					If TeamList.Item(iTeam).Country = 1 Then
						CheckCountry = True
					End If
				End If
				' Tested separately from the team check, so a matching non-player alone sets True.
				If NonPlayerList.Item(iNPID).Country = 1 Then
					CheckCountry = True
				End If
				
			Else 'Team can be Euro (4)
				If iTeam > 0 Then
					If TeamList.Item(iTeam).Country > 1 Then
						CheckCountry = True
					End If
				End If
				If NonPlayerList.Item(iNPID).Country > 1 Then
					CheckCountry = True
				End If
			End If
		Else 'check only available teams and players
			' Players with no team (TeamID 0 or less) take their region from their own Country
			' field, not from a team ID.
			If iTeam > 0 Then 'A Team has been selected
				If PlayerList.Item(iPId).Country = 1 Then
					If TeamList.Item(iTeam).Country = 1 Or NonPlayerList.Item(iNPID).Country = 1 Then
						CheckCountry = True
					End If
				Else
					If TeamList.Item(iTeam).Country > 1 Or NonPlayerList.Item(iNPID).Country > 1 Then
						CheckCountry = True
					End If
				End If
			Else
				If PlayerList.Item(iPId).Country = 1 Then
					If NonPlayerList.Item(iNPID).Country = 1 Then
						CheckCountry = True
					End If
				Else
					If NonPlayerList.Item(iNPID).Country > 1 Then
						CheckCountry = True
					End If
				End If
			End If
		End If


    End Function

    Private Function RollPercent() As Short
        ' The implicit conversion to Short rounds to nearest rather than truncating, so the result
        ' lies between 1 and 101.
        Return 100 * Rnd() + 1
    End Function


    ''' <summary>
    ''' The code's tens digit picks the "more" action and its units digit the "less" action, in the
    ''' order threes, jumpers, post up, drive. 61–64 are attitude notes and 101–106 a minutes scale.
    ''' Any other code gives "".
    ''' </summary>
    Public Function GetSuggestionName(ByRef iSuggestion As Short) As String


        If iSuggestion = 11 Then
            GetSuggestionName = "Shoot More Threes / Shoot Fewer Threes"
        ElseIf iSuggestion = 12 Then
            GetSuggestionName = "Shoot More Threes / Shoot Fewer Jumpers"
        ElseIf iSuggestion = 13 Then
            GetSuggestionName = "Shoot More Threes / Post Up Less"
        ElseIf iSuggestion = 14 Then
            GetSuggestionName = "Shoot More Threes / Drive Less"
        ElseIf iSuggestion = 21 Then
            GetSuggestionName = "Shoot More Jumpers / Shoot Fewer Threes"
        ElseIf iSuggestion = 22 Then
            GetSuggestionName = "Shoot More Jumpers / Shoot Fewer Jumpers"
        ElseIf iSuggestion = 23 Then
            GetSuggestionName = "Shoot More Jumpers / Post Up Less"
        ElseIf iSuggestion = 24 Then
            GetSuggestionName = "Shoot More Jumpers / Drive Less"
        ElseIf iSuggestion = 31 Then
            GetSuggestionName = "Post Up More / Shoot Fewer Threes"
        ElseIf iSuggestion = 32 Then
            GetSuggestionName = "Post Up More / Shoot Fewer Jumpers"
        ElseIf iSuggestion = 33 Then
            GetSuggestionName = "Post Up More / Post Up Less"
        ElseIf iSuggestion = 34 Then
            GetSuggestionName = "Post Up More / Drive Less"
        ElseIf iSuggestion = 41 Then
            GetSuggestionName = "Drive More / Shoot Fewer Threes"
        ElseIf iSuggestion = 42 Then
            GetSuggestionName = "Drive More /Shoot Fewer Jumpers"
        ElseIf iSuggestion = 43 Then
            GetSuggestionName = "Drive More / Post Up Less"
        ElseIf iSuggestion = 44 Then
            GetSuggestionName = "Drive More / Drive Less"
        ElseIf iSuggestion = 61 Then
            GetSuggestionName = "Chill out a little bit"
        ElseIf iSuggestion = 62 Then
            GetSuggestionName = "Change attitude with teammates"
        ElseIf iSuggestion = 63 Then
            GetSuggestionName = "Stop getting into fights"
        ElseIf iSuggestion = 64 Then
            GetSuggestionName = "Shape Up or Ship Out"
        ElseIf iSuggestion = 101 Then
            GetSuggestionName = "Play significantly more minutes"
        ElseIf iSuggestion = 102 Then
            GetSuggestionName = "Play more minutes"
        ElseIf iSuggestion = 103 Then
            GetSuggestionName = "Play a few more minutes"
        ElseIf iSuggestion = 104 Then
            GetSuggestionName = "Play a few less minutes"
        ElseIf iSuggestion = 105 Then
            GetSuggestionName = "Play fewer minutes"
        ElseIf iSuggestion = 106 Then
            GetSuggestionName = "Play significantly fewer minutes"
        Else
            GetSuggestionName = ""
        End If

    End Function

    ''' <summary>
    ''' Maps 1–5 to position abbreviations; anything else returns "".
    ''' </summary>
    Public Function ConvertPosition(ByVal intPos As Short) As String
        If intPos = 1 Then
            ConvertPosition = "PG"
        ElseIf intPos = 2 Then
            ConvertPosition = "SG"
        ElseIf intPos = 3 Then
            ConvertPosition = "SF"
        ElseIf intPos = 4 Then
            ConvertPosition = "PF"
        ElseIf intPos = 5 Then
            ConvertPosition = "C"
        Else
            ConvertPosition = ""
        End If
    End Function

    ''' <summary>
    ''' Pairs of positions share a label (1 and 2 Guard, 3 and 4 Forward); out-of-range values give
    ''' "".
    ''' </summary>
    Public Function ConvertFullPosition(ByVal intPos As Short) As String
        If intPos = 1 Then
            ConvertFullPosition = "Guard"
        ElseIf intPos = 2 Then
            ConvertFullPosition = "Guard"
        ElseIf intPos = 3 Then
            ConvertFullPosition = "Forward"
        ElseIf intPos = 4 Then
            ConvertFullPosition = "Forward"
        ElseIf intPos = 5 Then
            ConvertFullPosition = "Center"
        Else
            ConvertFullPosition = ""
        End If
    End Function
    Function IsOdd(ByVal iNumber As Short) As Boolean
        ' Tests the lowest bit, which also works for negatives in two's complement: -3 And 1 is 1,
        ' so True.
        IsOdd = (iNumber And 1) <> 0
    End Function

    ''' <summary>
    ''' Groups team IDs above 48 in blocks of eight and returns 12 to 20. E.g. ID 57 fails 57&lt;=56
    ''' at i=1 and passes 57&lt;=64 at i=2, giving 13. IDs of 56 or less give 12. IDs above 120
    ''' match nothing and return the default 0.
    ''' </summary>
    Public Function GetEuroDivision(ByVal iTeamID As Short) As Short
        For i As Short = 1 To 9
            If iTeamID <= i * 8 + 48 Then
                GetEuroDivision = i + 11
                ' Setting i to 9 makes Next step past the loop limit, so the first matching block
                ' wins.
                i = 9
            End If
        Next
    End Function
    ''' <summary>
    ''' Round 1 uses the team's stored DraftRank. Other rounds build one order with teams without a
    ''' playoff seed first, then seeded teams. The team's place r in that order is offset by
    ''' NumTeams, so with 30 teams, place 5 returns 35. If the team is not found, the result is the
    ''' default 0.
    ''' </summary>
    Public Function GetPreDraftTradePicks(ByRef iPickTeam As Short, ByRef iPickRound As Short) As Short
        Dim i, r, rpos As Short
        Dim z As Integer
        Dim strPlayoffOrder(32) As String
        Dim s As New clsSortedList

        Array.Clear(strPlayoffOrder, 0, strPlayoffOrder.Length)
        If iPickRound = 1 Then
            Return TeamList.Item(iPickTeam).DraftRank
        Else
            s.Clear()
            z = 1
            For i = 1 To League.NumTeams
                If TeamList.Item(i).PlayoffSeed = 0 Then
                    If TeamList.Item(i).Losses = 0 And TeamList.Item(i).Wins = 0 Then
                        ' Teams with no games get key 99. "00" zero-pads the losses so the keys
                        ' compare in numeric order as strings up to 99.
                        Call s.Add(TeamList.Item(i).TeamID, Format(99, "00"))
                    Else
                        Call s.Add(TeamList.Item(i).TeamID, Format(TeamList.Item(i).Losses, "00"))
                    End If
                    z = z + 1
                End If
            Next i
            System.Windows.Forms.Application.DoEvents()
            s.Sort()
            For z = 1 To League.NumTeams
                strPlayoffOrder(z) = 0
            Next z
            i = s.Count
            ' rpos remembers how many unseeded teams were placed, so the seeded teams are written
            ' after them from slot rpos+1.
            rpos = s.Count
            For z = 1 To s.Count
                ' Reads the sorted list from its last entry back to its first, so the sort order
                ' is reversed in strPlayoffOrder.
                strPlayoffOrder(z) = s.Item(CShort(i))
                i = i - 1
            Next z
            s.Clear()
            z = 1
            For i = 1 To League.NumTeams
                If TeamList.Item(i).PlayoffSeed > 0 Then
                    Call s.Add(TeamList.Item(i).TeamID, Format(TeamList.Item(i).Losses, "00"))
                    z = z + 1
                End If
            Next i
            System.Windows.Forms.Application.DoEvents()
            s.Sort()
            i = s.Count
            For z = 1 To s.Count
                strPlayoffOrder(rpos + z) = s.Item(CShort(i))
                i = i - 1
            Next z
            For r = 1 To League.NumTeams
                ' Option Strict Off lets the Short team ID be compared with the String slot, which
                ' converts the string to a number.
                If iPickTeam = strPlayoffOrder(r) Then
                    GetPreDraftTradePicks = r + League.NumTeams
                End If
            Next r
        End If
    End Function

    ''' <summary>
    ''' The whole credit total is multiplied by the rate of its bracket rather than rate by rate.
    ''' E.g. 2000 credits meets the 1950 bracket, giving 2000*4750 = 9,500,000. The bracket edges
    ''' are the non-European GetRating thresholds.
    ''' </summary>
    Public Function GetCredDollarValue(ByVal iPID As Short) As Integer
        If PlayerList.Item(iPID).Credits >= 2340 Then
            GetCredDollarValue = PlayerList.Item(iPID).Credits * 6250
        ElseIf PlayerList.Item(iPID).Credits >= 2140 Then
            GetCredDollarValue = PlayerList.Item(iPID).Credits * 5500
        ElseIf PlayerList.Item(iPID).Credits >= 1950 Then
            GetCredDollarValue = PlayerList.Item(iPID).Credits * 4750
        ElseIf PlayerList.Item(iPID).Credits >= 1600 Then
            GetCredDollarValue = PlayerList.Item(iPID).Credits * 4000
        ElseIf PlayerList.Item(iPID).Credits >= 1250 Then
            GetCredDollarValue = PlayerList.Item(iPID).Credits * 3250
        ElseIf PlayerList.Item(iPID).Credits >= 930 Then
            GetCredDollarValue = PlayerList.Item(iPID).Credits * 2500
        ElseIf PlayerList.Item(iPID).Credits >= 630 Then
            GetCredDollarValue = PlayerList.Item(iPID).Credits * 1750
        Else
            GetCredDollarValue = PlayerList.Item(iPID).Credits * 1000
        End If
    End Function

    Public Function CalcCredits(ByVal iPID As Short) As Short
        Dim e, f, a, b, g, q, z, d, v, x, h, c As Double, r, s As Short
        With PlayerList.Item(iPID)
            ' e grows with scoring and weights the missed-shot penalty c: a scoring of 60 gives e
            ' = 10.
            e = (.GetScoring(1) - 20) / 4
            ' By operator precedence only PrefDrive is halved. The inside shot share is PrefPost +
            ' PrefDrive/2, and the jumper share is PrefJumper + PrefDrive/2. Each share is
            ' weighted by its FG percentage.
            f = ((.GetFGD(1) / 100) * (.GetPrefDunk(1))) + ((.GetFGI(1) / 100) * (.GetPrefPost(1) + (.GetPrefDrive(1)) / 2)) + ((.GetFGJ(1) / 100) * (.GetPrefJumper(1) + (.GetPrefDrive(1)) / 2)) + ((.GetFG3(1) / 100) * (.GetPrefPerim(1)))
            ' Each skill term is (rating-30)/70 times a weight: 30 for scoring, 11 passing, 4.5
            ' and 11 rebounding, 3.5 blocks, 2.5 steals. So a rating of 65 gives half the weight,
            ' and ratings below 30 subtract.
            q = (.GetScoring(1) - 30) / 70 * 30
            a = (.GetPassing(1) - 30) / 70 * 11
            z = ((.GetOReb(1) - 30) / 70 * 4.5) + ((.GetDReb(1) - 30) / 70 * 11)
            b = (.GetBlock(1) - 30) / 70 * 3.5
            d = (.GetSteal(1) - 30) / 70 * 2.5
            If a = 0 Then
                h = 0
            Else
                If .GetHandling(1) >= 30 Then
                    ' Passing value is divided by a handling factor, so low handling turns passing
                    ' into a larger penalty h.
                    h = a / ((.GetHandling(1) - 29) / 70 * 4.5)
                Else
                    ' This constant equals the divisor at a handling of exactly 30, so any
                    ' handling below 30 is treated as 30 and the divisor never reaches zero or
                    ' goes negative.
                    h = a / 0.06428571428571428
                End If

            End If
            ' Free-throw misses are scaled by how much the player scores and draws fouls.
            g = (100 - .GetFT(1)) / 100 * ((.GetScoring(1) - 20) * 0.06 + (.GetDrawFoul(1)) * 0.22)
            ' c is the missed share of field goals, (100 - f)%, times e; e.g. f = 50 and e = 10
            ' give c = 5.
            c = (100 - f) / 100 * e
            If .GetDefender(1) >= 85 Then
                r = 150
            Else
                r = 0
            End If
        End With
        ' The per-game sum is scaled by 82 and floored, and a defender rating of 85 or more adds a
        ' flat 150. A result beyond the Short range would raise an overflow on conversion.
        s = Int((q + a + z + d + b - h - g - c) * 82) + r

        ' Scores are clamped to at least 1, so callers never see zero or a negative number.
        If s <= 0 Then s = 1
        Return (s)
    End Function

    ''' <summary>
    ''' Same formula as CalcCredits, but the skill ratings come from set 2. Shooting percentages,
    ''' shot preferences, free throws and foul drawing still come from set 1.
    ''' </summary>
    Public Function CalcPOTCredits(ByVal iPID As Short) As Short
        Dim e, f, a, b, g, q, z, d, v, x, h, c As Double, r, s As Short
        With PlayerList.Item(iPID)
            e = (.GetScoring(2) - 20) / 4
            f = ((.GetFGD(1) / 100) * (.GetPrefDunk(1))) + ((.GetFGI(1) / 100) * (.GetPrefPost(1) + (.GetPrefDrive(1)) / 2)) + ((.GetFGJ(1) / 100) * (.GetPrefJumper(1) + (.GetPrefDrive(1)) / 2)) + ((.GetFG3(1) / 100) * (.GetPrefPerim(1)))
            q = (.GetScoring(2) - 30) / 70 * 30
            a = (.GetPassing(2) - 30) / 70 * 11
            z = ((.GetOReb(2) - 30) / 70 * 4.5) + ((.GetDReb(2) - 30) / 70 * 11)
            b = (.GetBlock(2) - 30) / 70 * 3.5
            d = (.GetSteal(2) - 30) / 70 * 2.5
            If a = 0 Then
                h = 0
            Else
                If .GetHandling(2) >= 30 Then
                    h = a / ((.GetHandling(2) - 29) / 70 * 4.5)
                Else
                    h = a / 0.06428571428571428
                End If

            End If
            g = (100 - .GetFT(1)) / 100 * ((.GetScoring(2) - 20) * 0.06 + (.GetDrawFoul(1)) * 0.22)
            c = (100 - f) / 100 * e
            If .GetDefender(2) >= 85 Then
                r = 150
            Else
                r = 0
            End If
        End With
        s = Int((q + a + z + d + b - h - g - c) * 82) + r

        If s <= 0 Then s = 1
        Return (s)
    End Function
    ''' <summary>
    ''' iType 1 scales each skill term by the injury's Eff percentage. Other types ease that penalty
    ''' as TimeInjured/InjuryLength goes from 0 to 0.5. Unlike the other credit functions, the floor
    ''' here is 0, not 1.
    ''' </summary>
    Public Function CalcINJCredits(ByVal iPID As Short, ByVal iType As Short) As Short
        Dim e, f, a, b, g, q, z, d, v, x, h, c As Double, r, s, w As Short
        If iType = 1 Then
            With PlayerList.Item(iPID)
                e = (.GetScoring(1) - 20) / 4
                f = ((.GetFGD(1) / 100) * (.GetPrefDunk(1))) + ((.GetFGI(1) / 100) * (.GetPrefPost(1) + (.GetPrefDrive(1)) / 2)) + ((.GetFGJ(1) / 100) * (.GetPrefJumper(1) + (.GetPrefDrive(1)) / 2)) + ((.GetFG3(1) / 100) * (.GetPrefPerim(1)))
                q = ((.GetScoring(1) - 30) / 70 * 30) * (InjuryList.Item(.InjuryID).EffScoring / 100)
                a = ((.GetPassing(1) - 30) / 70 * 11) * (InjuryList.Item(.InjuryID).EffPassing / 100)
                z = ((((.GetOReb(1) - 30) / 70 * 4.5) + ((.GetDReb(1) - 30) / 70 * 11)) * (InjuryList.Item(.InjuryID).EffRebounding / 100))
                b = ((.GetBlock(1) - 30) / 70 * 3.5) * (InjuryList.Item(.InjuryID).EffBlocking / 100)
                d = ((.GetSteal(1) - 30) / 70 * 2.5) * (InjuryList.Item(.InjuryID).EffStealing / 100)
                If a = 0 Then
                    h = 0
                Else
                    If .GetHandling(1) >= 30 Then
                        h = a / ((.GetHandling(1) - 29) / 70 * 4.5)
                    Else
                        h = a / 0.06428571428571428
                    End If

                End If
                g = (100 - .GetFT(1)) / 100 * ((.GetScoring(1) - 20) * 0.06 + (.GetDrawFoul(1)) * 0.22)
                c = (100 - f) / 100 * e
                ' The defensive bonus uses the defender rating reduced by the injury's EffDefense
                ' percentage.
                If .GetDefender(1) * (InjuryList.Item(.InjuryID).EffDefense / 100) >= 85 Then
                    r = 150
                Else
                    r = 0
                End If
            End With
        Else
            With PlayerList.Item(iPID)
                e = (.GetScoring(1) - 20) / 4
                f = ((.GetFGD(1) / 100) * (.GetPrefDunk(1))) + ((.GetFGI(1) / 100) * (.GetPrefPost(1) + (.GetPrefDrive(1)) / 2)) + ((.GetFGJ(1) / 100) * (.GetPrefJumper(1) + (.GetPrefDrive(1)) / 2)) + ((.GetFG3(1) / 100) * (.GetPrefPerim(1)))
                ' Factor is (100 - ratio*2*(100-Eff))/100. With Eff 60 and ratio 0.25 it is
                ' (100-20)/100 = 0.8. A ratio of 0 keeps full value, and a ratio of 0.5 gives
                ' exactly Eff percent.
                q = ((.GetScoring(1) - 30) / 70 * 30) * ((100 - (CDbl(.TimeInjured) / CDbl(.InjuryLength) * 2 * (100 - InjuryList.Item(.InjuryID).EffScoring))) / 100)
                a = ((.GetPassing(1) - 30) / 70 * 11) * ((100 - (CDbl(.TimeInjured) / CDbl(.InjuryLength) * 2 * (100 - InjuryList.Item(.InjuryID).EffPassing))) / 100)
                z = ((((.GetOReb(1) - 30) / 70 * 4.5) + ((.GetDReb(1) - 30) / 70 * 11)) * ((100 - (CDbl(.TimeInjured) / CDbl(.InjuryLength) * 2 * (100 - InjuryList.Item(.InjuryID).EffRebounding))) / 100))
                b = ((.GetBlock(1) - 30) / 70 * 3.5) * ((100 - (CDbl(.TimeInjured) / CDbl(.InjuryLength) * 2 * (100 - InjuryList.Item(.InjuryID).EffBlocking))) / 100)
                d = ((.GetSteal(1) - 30) / 70 * 2.5) * ((100 - (CDbl(.TimeInjured) / CDbl(.InjuryLength) * 2 * (100 - InjuryList.Item(.InjuryID).EffStealing))) / 100)
                If a = 0 Then
                    h = 0
                Else
                    If .GetHandling(1) >= 30 Then
                        h = a / ((.GetHandling(1) - 29) / 70 * 4.5)
                    Else
                        h = a / 0.06428571428571428
                    End If

                End If
                g = (100 - .GetFT(1)) / 100 * ((.GetScoring(1) - 20) * 0.06 + (.GetDrawFoul(1)) * 0.22)
                c = (100 - f) / 100 * e
                If .GetDefender(1) * (InjuryList.Item(.InjuryID).EffDefense / 100) >= 85 Then
                    r = 150
                Else
                    r = 0
                End If
            End With
        End If
        s = Int((q + a + z + d + b - h - g - c) * 82) + r
        With PlayerList.Item(iPID)
            ' Once half the injury has passed or TimeInjured exceeds 30, endurance is held at the
            ' EffEndurance share of EnduranceMax.
            If CDbl(.TimeInjured) / CDbl(.InjuryLength) >= 0.5 Or .TimeInjured > 30 Then
                w = Int(.EnduranceMax * (InjuryList.Item(.InjuryID).EffEndurance / 100))
            Else
                ' Before that point it moves from full endurance toward EffEndurance. E.g.
                ' InjuryLength 20, TimeInjured 5, EffEndurance 50 give 50 + 50*0.5 = 75 percent of
                ' EnduranceMax.
                w = Int(.EnduranceMax * (InjuryList.Item(.InjuryID).EffEndurance + ((100 - InjuryList.Item(.InjuryID).EffEndurance) * ((.InjuryLength / 2 - .TimeInjured) / (.InjuryLength / 2)))) / 100)
            End If
            ' A player whose reduced endurance is under SubOut+10 scores 0 whatever his skills.
            If w < .SubOut + 10 Then
                s = 0
            End If
        End With
        If s <= 0 Then
            s = 0
        End If
        Return (s)

    End Function
    ''' <summary>
    ''' Like CalcCredits with the skill ratings read from set iScout. Shooting, preference,
    ''' free-throw and foul-drawing inputs stay on set 1.
    ''' </summary>
    Public Function CalcSCOUTCredits(ByVal iPID As Short, ByVal iScout As Short) As Short
        Dim e, f, a, b, g, q, z, d, v, x, h, c As Double, r, s As Short
        With PlayerList.Item(iPID)
            e = (.GetScoring(iScout) - 20) / 4
            f = ((.GetFGD(1) / 100) * (.GetPrefDunk(1))) + ((.GetFGI(1) / 100) * (.GetPrefPost(1) + (.GetPrefDrive(1)) / 2)) + ((.GetFGJ(1) / 100) * (.GetPrefJumper(1) + (.GetPrefDrive(1)) / 2)) + ((.GetFG3(1) / 100) * (.GetPrefPerim(1)))
            q = (.GetScoring(iScout) - 30) / 70 * 30
            a = (.GetPassing(iScout) - 30) / 70 * 11
            z = ((.GetOReb(iScout) - 30) / 70 * 4.5) + ((.GetDReb(iScout) - 30) / 70 * 11)
            b = (.GetBlock(iScout) - 30) / 70 * 3.5
            d = (.GetSteal(iScout) - 30) / 70 * 2.5
            If a = 0 Then
                h = 0
            Else
                If .GetHandling(iScout) >= 30 Then
                    h = a / ((.GetHandling(iScout) - 29) / 70 * 4.5)
                Else
                    h = a / 0.06428571428571428
                End If

            End If
            g = (100 - .GetFT(1)) / 100 * ((.GetScoring(iScout) - 20) * 0.06 + (.GetDrawFoul(1)) * 0.22)
            c = (100 - f) / 100 * e
            If .GetDefender(iScout) >= 85 Then
                r = 150
            Else
                r = 0
            End If
        End With
        s = Int((q + a + z + d + b - h - g - c) * 82) + r

        If s <= 0 Then s = 1
        Return (s)
    End Function
    ''' <summary>
    ''' Grades CalcCredits into 1–10. Team IDs 49 to 120, the range GetEuroDivision splits into
    ''' blocks of eight, use a lower threshold table. All other teams use the brackets of
    ''' GetCredDollarValue. E.g. 1000 credits grades 8 in the first table and 5 in the second.
    ''' </summary>
    Public Function GetRating(ByVal iPID As Short) As Short
        Dim x As Short
        x = CalcCredits(iPID)
        If PlayerList.Item(iPID).TeamID > 48 And PlayerList.Item(iPID).TeamID <= 120 Then

            If x >= 1600 Then
                Return 10
            ElseIf x >= 1250 Then
                Return 9
            ElseIf x >= 930 Then
                Return 8
            ElseIf x >= 630 Then
                Return 7
            ElseIf x >= 370 Then
                Return 6
            ElseIf x >= 270 Then
                Return 5
            ElseIf x >= 170 Then
                Return 4
            ElseIf x >= 70 Then
                Return 3
            ElseIf x >= 0 Then
                Return 2
            Else
                Return 1
            End If
        Else
            If x >= 2340 Then
                Return 10
            ElseIf x >= 2140 Then
                Return 9
            ElseIf x >= 1950 Then
                Return 8
            ElseIf x >= 1600 Then
                Return 7
            ElseIf x >= 1250 Then
                Return 6
            ElseIf x >= 930 Then
                Return 5
            ElseIf x >= 630 Then
                Return 4
            ElseIf x >= 370 Then
                Return 3
            ElseIf x >= 0 Then
                Return 2
            Else
                Return 1
            End If

        End If
    End Function
    ''' <summary>
    ''' Same two threshold tables as GetRating, applied to CalcPOTCredits.
    ''' </summary>
    Public Function GetRatingPot(ByVal iPID As Short) As Short
        Dim x As Short
        x = CalcPOTCredits(iPID)
        If PlayerList.Item(iPID).TeamID > 48 And PlayerList.Item(iPID).TeamID <= 120 Then

            If x >= 1600 Then
                Return 10
            ElseIf x >= 1250 Then
                Return 9
            ElseIf x >= 930 Then
                Return 8
            ElseIf x >= 630 Then
                Return 7
            ElseIf x >= 370 Then
                Return 6
            ElseIf x >= 270 Then
                Return 5
            ElseIf x >= 170 Then
                Return 4
            ElseIf x >= 70 Then
                Return 3
            ElseIf x >= 0 Then
                Return 2
            Else
                Return 1
            End If
        Else
            If x >= 2340 Then
                Return 10
            ElseIf x >= 2140 Then
                Return 9
            ElseIf x >= 1950 Then
                Return 8
            ElseIf x >= 1600 Then
                Return 7
            ElseIf x >= 1250 Then
                Return 6
            ElseIf x >= 930 Then
                Return 5
            ElseIf x >= 630 Then
                Return 4
            ElseIf x >= 370 Then
                Return 3
            ElseIf x >= 0 Then
                Return 2
            Else
                Return 1
            End If

        End If
    End Function
End Module
