' Builds a summer-league team's depth chart and substitution matrix from its current roster.
' Initialize copies each rostered player's data from PlayerList into the private aPlayers records.
' When the league game date is 241 it rebuilds only the substitution matrix; otherwise it runs
' SortInitial, SetDefaultPositions, UpdateDepthChart and UpdateSubMatrix in that order. The first
' two work only on aPlayers and aDepthChart. UpdateDepthChart writes the chart into SummerTeamList
' and may set depth flags on PlayerList records, and UpdateSubMatrix reads only those shared
' lists, so that data must be in place before it runs. calculatetotalcredits turns a player's
' credits into an even slot budget, which SetSubDefaultPosition and the bench pass spend at two
' per matrix cell.
Option Strict Off
Option Explicit On
Public Class CRosterSummerSetup
	
    ''' <summary>
    ''' Copied from the league game date in Initialize. The value 241 selects the short path there
    ''' and the other table in calculatetotalcredits, so it must be set before any other method here
    ''' runs.
    ''' </summary>
    Private iGameDate As Short
    ''' <summary>
    ''' Player IDs by depth slot, indexed 0 to 20. Slots 1 to 5 hold one starter per position number
    ''' and slot 6 onward holds the bench. Index 0 absorbs empty roster entries, whose Position is
    ''' 0, and is never published.
    ''' </summary>
    Private aDepthChart(20) As Short
    Private iSpareValue As Short
	
    'Player objects
    Dim bHumanControl As Boolean
	
    ''' <summary>
    ''' Working copy of the roster, used from index 1; entries past the team's player count keep
    ''' PlayerID 0 and are treated as empty.
    ''' </summary>
    Private aPlayers(20) As PlayerSetup
    ''' <summary>
    ''' Swap buffer for SortInitial; PlayerSetup is a structure, so assigning it copies the whole
    ''' record.
    ''' </summary>
    Private tempPlayer As PlayerSetup
    ''' <summary>
    ''' Rebuilds the setup for team intTeam, reading the roster from SummerTeamList, ratings from
    ''' PlayerList, and who runs the team from TeamList and NonPlayerList.
    ''' </summary>
    Public Sub Initialize(ByVal intTeam As Short, ByVal bStart As Boolean)
	
		Dim i As Short
		
		
		' Every record and chart slot is cleared first, so a call for a team with fewer players
		' keeps no IDs from an earlier call; SortInitial relies on PlayerID 0 marking an empty
		' entry.
		For i = 1 To 20
			aDepthChart(i) = 0
			aPlayers(i).Position = 0
			aPlayers(i).PlayerID = 0
			aPlayers(i).DepthPG = False
			aPlayers(i).DepthSG = False
			aPlayers(i).DepthSF = False
			aPlayers(i).DepthPF = False
			aPlayers(i).DepthC = False
			aPlayers(i).Credits = 0
			aPlayers(i).Attitude = 0
			aPlayers(i).Rhythm = 0
			aPlayers(i).Inactive = False
			aPlayers(i).InjurySeverity = 0
			aPlayers(i).InjuryID = 0
			aPlayers(i).Used = False
		Next i
		
		
		iGameDate = modGlobal.League.GameDate
		
		' Fills entries 1 to NumPlayers in roster order. Elements of a structure array are changed
		' in place, and the flags, credits, rhythm and injury data are snapshots, so later changes
		' to PlayerList flags do not reach aPlayers.
		For i = 1 To SummerTeamList.Item(intTeam).NumPlayers
			aPlayers(i).PlayerID = SummerTeamList.Item(intTeam).GetCurrentPlayers(i)
			aPlayers(i).Position = PlayerList.Item(aPlayers(i).PlayerID).Position
			aPlayers(i).DepthPG = PlayerList.Item(aPlayers(i).PlayerID).DepthPG
			aPlayers(i).DepthSG = PlayerList.Item(aPlayers(i).PlayerID).DepthSG
			aPlayers(i).DepthSF = PlayerList.Item(aPlayers(i).PlayerID).DepthSF
			aPlayers(i).DepthPF = PlayerList.Item(aPlayers(i).PlayerID).DepthPF
			aPlayers(i).DepthC = PlayerList.Item(aPlayers(i).PlayerID).DepthC
			aPlayers(i).Credits = PlayerList.Item(aPlayers(i).PlayerID).Credits
			' Attitude blends the three attitude ratings with weights 0.65, 0.25 and 0.1; for
			' example 80, 60 and 50 give 52 + 15 + 5 = 72.
			aPlayers(i).Attitude = CShort(PlayerList.Item(aPlayers(i).PlayerID).AttitudeT * 0.65 + PlayerList.Item(aPlayers(i).PlayerID).AttitudeC * 0.25 + PlayerList.Item(aPlayers(i).PlayerID).AttitudeO * 0.1)
			aPlayers(i).Rhythm = PlayerList.Item(aPlayers(i).PlayerID).Rhythm
			aPlayers(i).Inactive = PlayerList.Item(aPlayers(i).PlayerID).Inactive
			' TimeInjured is stored as InjurySeverity, and SortInitial excludes any player whose
			' value is -100.
			aPlayers(i).InjurySeverity = PlayerList.Item(aPlayers(i).PlayerID).TimeInjured
			aPlayers(i).InjuryID = PlayerList.Item(aPlayers(i).PlayerID).InjuryID
			
		Next i
		
		If TeamList.Item(intTeam).GMID > 0 Then
			If NonPlayerList.Item(TeamList.Item(intTeam).GMID).IsHuman Then
				bHumanControl = True
			Else
				bHumanControl = False
			End If
		Else
			bHumanControl = False
		End If
		
		bHumanControl = False
		
		
		' After the reset on the previous line, the flag becomes true when the first coach slot
		' holds a human. Otherwise it becomes true when the GM is human and League.LocalMode is
		' off. It stays false when there is no first coach.
		If TeamList.Item(intTeam).GetCoachID(1) > 0 Then
			If NonPlayerList.Item(TeamList.Item(intTeam).GetCoachID(1)).IsHuman Then
				bHumanControl = True
			ElseIf TeamList.Item(intTeam).GMID > 0 Then 
				If NonPlayerList.Item(TeamList.Item(intTeam).GMID).IsHuman And Not League.LocalMode Then bHumanControl = True
			End If
		Else
			bHumanControl = False
		End If
		
		
		
		
		'Sort the data initially by credits.  (Remove all missing players and players who are in -100 conditions:  injuries)
		If iGameDate = 241 Then
			' On game date 241 the depth chart already stored in SummerTeamList is kept and only
			' the substitution matrix is rebuilt from it, with budgets from the 241 table.
			UpdateSubMatrix(intTeam)
		Else
			
			
			' The order matters. SortInitial ranks aPlayers, SetDefaultPositions builds
			' aDepthChart from that ranking, UpdateDepthChart publishes it and adjusts PlayerList
			' flags, and UpdateSubMatrix reads those published results.
			SortInitial()
			
			SetDefaultPositions()
			
			UpdateDepthChart(intTeam)
			
			UpdateSubMatrix(intTeam)
			
		End If
		
		
		
	End Sub
	
	''' <summary>
	''' Turns each record's credits into a ranking score and sorts aPlayers by it, highest first.
	''' Empty entries score -100, inactive players and season-ending injuries score -1, and everyone
	''' else scores at least 1, so from the bottom up these three groups always appear in that
	''' order.
	''' </summary>
	Private Sub SortInitial()
        'This sub accomplished several goals...
        ' 1. Removes all players who are missing and all who are U/A due to injuries
        ' 2. Sorts the players by credits which determines availability

		Dim i As Short
        Dim j As Short
		

		For i = 1 To 20
            'TIMEINJURED is equal to -100 if the player has a season ending injury.  We don't want these players
            If aPlayers(i).PlayerID <> 0 Then
                ' An injured player's credits are replaced by CalcINJCredits, then scaled by the
                ' injury's EffEndurance percentage and truncated; for example 1000 with
                ' EffEndurance 75 becomes 750.
                If aPlayers(i).InjuryID > 0 Then
			
                    aPlayers(i).Credits = modGlobal.CalcINJCredits(aPlayers(i).PlayerID, 1)
                    aPlayers(i).Credits = CInt(Int(aPlayers(i).Credits * (modGlobal.InjuryList.Item(aPlayers(i).InjuryID).EffEndurance / 100)))
                End If
			
                'This line adds the 'Rhythm' to the Credit count
                aPlayers(i).Credits = CInt(aPlayers(i).Credits * (1.0# + (aPlayers(i).Rhythm / 90)))
			
                ' Rhythm above raises credits by Rhythm/90 of themselves, so 900 with Rhythm 9
                ' becomes 990, while a Rhythm of -90 or less drives them to 0 or below. This floor
                ' keeps such a player at 1, above the -1 and -100 markers.
                If aPlayers(i).Credits <= 0 Then aPlayers(i).Credits = 1
			
                ' These checks run after the floor so that the -1 marker overrides it.
                If aPlayers(i).Inactive = True Then aPlayers(i).Credits = -1
                If aPlayers(i).InjurySeverity = -100 Then aPlayers(i).Credits = -1
            Else
                aPlayers(i).Credits = -100
            End If
        Next i

        ' Bubble sort with 20 passes over 19 neighbour pairs, swapping only on strictly smaller
        ' credits, so equal scores keep their roster order.
        For i = 1 To 20
            For j = 1 To 19
                If aPlayers(j).Credits < aPlayers(j + 1).Credits Then
                    tempPlayer = aPlayers(j + 1)
                    aPlayers(j + 1) = aPlayers(j)
                    aPlayers(j) = tempPlayer
                End If
            Next j
        Next i
	End Sub
	
    ''' <summary>
    ''' Builds aDepthChart from the sorted aPlayers in stages: starters for slots 1 to 5, bench
    ''' slots from 6 up, then a reorder of slots 6 to 15 by ranking. Used marks a record that has
    ''' already been placed and is what stops any player appearing twice.
    ''' </summary>
    Private Sub SetDefaultPositions()
        Dim i As Short
        Dim j As Short
        Dim bTempFlag As Boolean
        Dim aTempEligiblePG(20) As Short 'array of pg positions
        Dim aTempFlagPos(5) As Boolean 'array of logicals (is there an eligible player for position)
        Dim iCount As Short    'counter

        'First, arrange players by who has a default position
        For i = 1 To 20
            ' A player whose natural position slot is still open takes it, so the highest-ranked
            ' player at each position number starts. Empty entries have Position 0 and land in
            ' index 0, which also marks them Used and keeps them out of every later stage.
            If aDepthChart(aPlayers(i).Position) = 0 Then
                aDepthChart(aPlayers(i).Position) = aPlayers(i).PlayerID
                aPlayers(i).Used = True
            Else
                'We want to try to split players up so that doubles don't play together
                For j = 1 To 5
                    ' A player whose own slot is taken may take the first open starter slot,
                    ' checked from 1 to 5, whose depth flag he carries; Used stops him taking more
                    ' than one. Example: with slot 1 held by a higher-ranked position-1 player and
                    ' slot 2 open, a second position-1 player flagged DepthSG starts at slot 2.
                    If aDepthChart(j) = 0 Then
                        If j = 1 Then
                            If aPlayers(i).DepthPG And Not aPlayers(i).Used Then
                                aDepthChart(j) = aPlayers(i).PlayerID
                                aPlayers(i).Used = True
                            End If
                        ElseIf j = 2 Then 
                            If aPlayers(i).DepthSG And Not aPlayers(i).Used Then
                                aDepthChart(j) = aPlayers(i).PlayerID
                                aPlayers(i).Used = True
                            End If
                        ElseIf j = 3 Then 
                            If aPlayers(i).DepthSF And Not aPlayers(i).Used Then
                                aDepthChart(j) = aPlayers(i).PlayerID
                                aPlayers(i).Used = True
                            End If
                        ElseIf j = 4 Then 
                            If aPlayers(i).DepthPF And Not aPlayers(i).Used Then
                                aDepthChart(j) = aPlayers(i).PlayerID
                                aPlayers(i).Used = True
                            End If
                        ElseIf j = 5 Then 
                            If aPlayers(i).DepthC And Not aPlayers(i).Used Then
                                aDepthChart(j) = aPlayers(i).PlayerID
                                aPlayers(i).Used = True
                            End If
                        End If
                    End If
                Next j

            End If
        Next i
        'Now, we want to make sure to fill in gaps with first players in position.
        For i = 1 To 5
            ' Any starter slot still empty takes the first unused player among the top 15 ranked
            ' whose position number lies in a band around it. The bands are up to 2 for slot 1, up
            ' to 3 for slot 2, 2 to 4 for slot 3, 3 to 5 for slot 4 and 4 or more for slot 5. Only
            ' Used and Position are tested, and setting j to 15 ends the search at the first
            ' match.
            If aDepthChart(i) = 0 Then
                'Find first pos, and insert it
                If i = 1 Then
                    'Find first pos, and insert it
                    For j = 1 To 15
                        If aPlayers(j).Position <= 2 And Not aPlayers(j).Used Then
                            aDepthChart(i) = aPlayers(j).PlayerID
                            aPlayers(j).Used = True
                            j = 15
                        End If
                    Next j
                ElseIf i = 2 Then
                    'Find first pos, and insert it
                    For j = 1 To 15
                        If aPlayers(j).Position <= 3 And Not aPlayers(j).Used Then
                            aDepthChart(i) = aPlayers(j).PlayerID
                            aPlayers(j).Used = True
                            j = 15
                        End If
                    Next j
                ElseIf i = 3 Then
                    'Find first pos, and insert it
                    For j = 1 To 15
                        If aPlayers(j).Position > 1 And aPlayers(j).Position <= 4 And Not aPlayers(j).Used Then
                            aDepthChart(i) = aPlayers(j).PlayerID
                            aPlayers(j).Used = True
                            j = 15
                        End If
                    Next j
                ElseIf i = 4 Then
                    'Find first pos, and insert it
                    For j = 1 To 15
                        If aPlayers(j).Position > 2 And aPlayers(j).Position <= 5 And Not aPlayers(j).Used Then
                            aDepthChart(i) = aPlayers(j).PlayerID
                            aPlayers(j).Used = True
                            j = 15
                        End If
                    Next j
                Else
                    'Find first pos, and insert it
                    For j = 1 To 15
                        If aPlayers(j).Position >= 4 And Not aPlayers(j).Used Then
                            aDepthChart(i) = aPlayers(j).PlayerID
                            aPlayers(j).Used = True
                            j = 15
                        End If
                    Next j
                End If
            End If
        Next i
        ' aTempFlagPos(p) records whether position p already has a bench player; it is cleared
        ' before the bench passes.
        For i = 1 To 5
            aTempFlagPos(i) = False
        Next i
        ' Bench slots are filled from 6 upward. This first pass takes, for each position number 1
        ' to 5, the highest-ranked unused player of that position with non-negative credits, so
        ' the bench opens with at most one natural player per position. Setting i to 20 stops each
        ' search at its first hit.
        iCount = 6
        'We need to check for a dreaded all C lineup
        For j = 1 To 5
            For i = 1 To 20
                If Not aPlayers(i).Used And aPlayers(i).Position = j And aPlayers(i).Credits >= 0 Then
                    aDepthChart(iCount) = aPlayers(i).PlayerID
                    aPlayers(i).Used = True
                    aTempFlagPos(j) = True
                    iCount = iCount + 1
                    i = 20
                End If
            Next i
        Next j
        'We get here and haven't found a PG
        If Not aTempFlagPos(1) Then
            ' For a position with no natural bench player, the highest-ranked unused player with
            ' the matching depth flag and non-negative credits is taken instead. Each of these
            ' five blocks adds at most one player.
            For i = 1 To 20
                If Not aPlayers(i).Used And aPlayers(i).DepthPG And aPlayers(i).Credits >= 0 Then
                    aDepthChart(iCount) = aPlayers(i).PlayerID
                    aPlayers(i).Used = True
                    aTempFlagPos(1) = True
                    iCount = iCount + 1
                    i = 20
                End If
            Next i
        End If
        'We get here and haven't found a SG
        If Not aTempFlagPos(2) Then
            For i = 1 To 20
                If Not aPlayers(i).Used And aPlayers(i).DepthSG And aPlayers(i).Credits >= 0 Then
                    aDepthChart(iCount) = aPlayers(i).PlayerID
                    aPlayers(i).Used = True
                    aTempFlagPos(2) = True
                    iCount = iCount + 1
                    i = 20
                End If
            Next i
        End If
        'We get here and haven't found a SF
        If Not aTempFlagPos(3) Then
            For i = 1 To 20
                If Not aPlayers(i).Used And aPlayers(i).DepthSF And aPlayers(i).Credits >= 0 Then
                    aDepthChart(iCount) = aPlayers(i).PlayerID
                    aPlayers(i).Used = True
                    aTempFlagPos(3) = True
                    iCount = iCount + 1
                    i = 20
                End If
            Next i
        End If
        'We get here and haven't found a PF
        If Not aTempFlagPos(4) Then
            For i = 1 To 20
                If Not aPlayers(i).Used And aPlayers(i).DepthPF And aPlayers(i).Credits >= 0 Then
                    aDepthChart(iCount) = aPlayers(i).PlayerID
                    aPlayers(i).Used = True
                    aTempFlagPos(4) = True
                    iCount = iCount + 1
                    i = 20
                End If
            Next i
        End If
        'We get here and haven't found a c
        If Not aTempFlagPos(5) Then
            For i = 1 To 20
                If Not aPlayers(i).Used And aPlayers(i).DepthC And aPlayers(i).Credits >= 0 Then
                    aDepthChart(iCount) = aPlayers(i).PlayerID
                    aPlayers(i).Used = True
                    aTempFlagPos(5) = True
                    iCount = iCount + 1
                    i = 20
                End If
            Next i
        End If
        'OK, so it has gotten silly.  Time to give up.  The team just sucks so bad they don't have enough even semi-eligible players to
        'put the team on the floor without filling the depth charts with players who have been bad sports recently
        'or something.  So, just put the team out there and let them get their asses whipped
        For i = 1 To 20
            ' Every remaining unused record is appended in ranking order, including the -1
            ' entries; empty entries were marked Used earlier and are not added.
            If Not aPlayers(i).Used Then
                aDepthChart(iCount) = aPlayers(i).PlayerID
                aPlayers(i).Used = True
                iCount = iCount + 1
            End If
        Next i


        'Now, we'll loop through to see if any "defaulted" players are already in the top 10.  If they are, they remain
        ' there not the original "best player"
        iCount = 1
        ' Rebuilds slots 6 to 15 in ranking order. Walking aPlayers from the top, any record whose
        ' ID is among those slots is appended to the temporary list, which is then copied back.
        ' Example: slots holding ranks 9, 4 and 12 become 4, 9, 12. Zero slots match the empty
        ' records, which sort last, so zeros stay at the end. Slots 16 to 20 are not touched.
        For j = 1 To 20
            bTempFlag = False
            For i = 6 To 15
                If aPlayers(j).PlayerID = aDepthChart(i) Then bTempFlag = True
            Next i
            If bTempFlag Then
                aTempEligiblePG(iCount) = aPlayers(j).PlayerID
                iCount = iCount + 1
            End If
        Next j


        For j = 6 To 15
            aDepthChart(j) = aTempEligiblePG(j - 5)
        Next j

        
    End Sub
	
	''' <summary>
	''' Publishes slots 1 to 15 of aDepthChart to the team in SummerTeamList, then makes sure each
	''' position number has cover on the bench. The cover check works on PlayerList records, so any
	''' flags it sets are seen by UpdateSubMatrix but not by aPlayers.
	''' </summary>
	Private Sub UpdateDepthChart(ByVal iTID As Short)
        'Here we limit to the top 2 players in the depth chart. (SF,PF,C are done too)
        'Then, if the depth chart is less than two then we cycle through the remaining roster for eligible players NOT in the depth chart

		Dim i, j, k As Short
		
		For i = 1 To 15
			SummerTeamList.Item(iTID).SetDepthChart(aDepthChart(i), i)
			
			' Each player in the first 15 slots gets SubOut set to 75; empty slots, holding ID 0,
			' are skipped.
			If aDepthChart(i) > 0 Then PlayerList.Item(aDepthChart(i)).SubOut = 75
		Next i
		
		
		'Now we foul around with the depth array.  We want to be sure that there are at least two guards, two forwards, and one center on the Depth Chart
		'at all times.  The excess shooting guards and centers are moved to the bench
		j = 0
		' Counts bench players in slots 6 to 15 who play position 1 naturally or carry DepthPG.
		' The same count-then-fill pattern repeats below for positions 2 to 5.
		For i = 6 To 15
			If SummerTeamList.Item(iTID).GetDepthChart(i) > 0 Then
				If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).Position = 1 Or PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).DepthPG Then
					j = j + 1
				End If
			End If
		Next i
		
		' With no cover, two bench players are flagged. The bound 2 - j is evaluated once on
		' entry, while j is 0, so j's use as the inner loop variable does not change the count of
		' picks.
		If j < 1 Then
			For i = 1 To (2 - j)
				k = 0
				Dim moveplayer As Short
				moveplayer = 0
				' Each pick is the bench player at position 2 or 3 without DepthPG who has the
				' highest GetHandling(1); the test is strictly greater than k, so a handling of 0
				' never wins. The first pick gains DepthPG on his shared PlayerList record, so the
				' second pass passes over him and takes the next best.
				For j = 6 To 15
					If SummerTeamList.Item(iTID).GetDepthChart(j) > 0 Then
						If ((PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Position <> 1) And (Not PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthPG)) AndAlso ((PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).GetHandling(1) > k) And PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Position <= 3) Then
							k = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).GetHandling(1)
							moveplayer = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID
						End If
					End If
				Next j
				If moveplayer > 0 Then PlayerList.Item(moveplayer).DepthPG = True
			Next i
		End If
		
		
		j = 0
		For i = 6 To 15
			If SummerTeamList.Item(iTID).GetDepthChart(i) > 0 Then
				If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).Position = 2 Or PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).DepthSG Then
					j = j + 1
				End If
			End If
		Next i
		
		' Same fill for DepthSG: candidates have position 1 or 3 and no DepthSG, and the highest
		' GetScoring(1) wins.
		If j < 1 Then
			For i = 1 To (2 - j)
				k = 0
				Dim moveplayer As Short
				moveplayer = 0
				For j = 6 To 15
					If SummerTeamList.Item(iTID).GetDepthChart(j) > 0 Then
						If ((PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Position <> 2) And (PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Position < 4) And (Not PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthSG)) AndAlso (PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).GetScoring(1) > k) Then
							k = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).GetScoring(1)
							moveplayer = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID
							
						End If
					End If
				Next j
				If moveplayer > 0 Then PlayerList.Item(moveplayer).DepthSG = True
				
			Next i
		End If
		
		j = 0
		For i = 6 To 15
			If SummerTeamList.Item(iTID).GetDepthChart(i) > 0 Then
				If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).Position = 3 Or PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).DepthSF Then
					j = j + 1
				End If
			End If
		Next i
		
		' DepthSF candidates are positions 2, 4 and 5 without DepthSF, ranked by GetScoring(1).
		If j < 1 Then
			For i = 1 To (2 - j)
				k = 0
				Dim moveplayer As Short
				moveplayer = 0
				For j = 6 To 15
					If SummerTeamList.Item(iTID).GetDepthChart(j) > 0 Then
						If ((PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Position <> 3) And (PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Position <> 1) And (Not PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthSF)) AndAlso (PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).GetScoring(1) > k) Then
							k = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).GetScoring(1)
							moveplayer = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID
							
						End If
					End If
				Next j
				If moveplayer > 0 Then PlayerList.Item(moveplayer).DepthSF = True
			Next i
		End If
		
		j = 0
		For i = 6 To 15
			If SummerTeamList.Item(iTID).GetDepthChart(i) > 0 Then
				If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).Position = 4 Or PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).DepthPF Then
					j = j + 1
				End If
			End If
		Next i
		
		' DepthPF candidates are positions 3 and 5 without DepthPF, ranked by GetScoring(1).
		If j < 1 Then
			For i = 1 To (2 - j)
				k = 0
				Dim moveplayer As Short
				moveplayer = 0
				For j = 6 To 15
					If SummerTeamList.Item(iTID).GetDepthChart(j) > 0 Then
						If ((PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Position <> 4) And (PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Position > 2) And (Not PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthPF)) AndAlso (PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).GetScoring(1) > k) Then
							k = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).GetScoring(1)
							moveplayer = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID
						End If
					End If
				Next j
				If moveplayer > 0 Then PlayerList.Item(moveplayer).DepthPF = True
			Next i
		End If
		
		j = 0
		For i = 6 To 15
			If SummerTeamList.Item(iTID).GetDepthChart(i) > 0 Then
				If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).Position = 5 Or PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).DepthC Then
					j = j + 1
				End If
			End If
		Next i
		
		' DepthC candidates are position 4 players or any player with Height of at least 81,
		' ranked by GetScoring(1).
		If j < 1 Then
			For i = 1 To (2 - j)
				k = 0
				Dim moveplayer As Short
				moveplayer = 0
				For j = 6 To 15
					If SummerTeamList.Item(iTID).GetDepthChart(j) > 0 Then
						If (PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Position = 4 Or PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Height >= 81) AndAlso (PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).GetScoring(1) > k) Then
							k = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).GetScoring(1)
							moveplayer = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID
						End If
					End If
				Next j
				If moveplayer > 0 Then PlayerList.Item(moveplayer).DepthC = True
			Next i
		End If
		
	End Sub
	
    ''' <summary>
    ''' Fills the team's substitution matrix in SummerTeamList, five position rows by 26 slots, each
    ''' cell a player ID or 0. Slots 1 to 24 are filled in priority order: starters' default slots,
    ''' bench budgets, starter fill-in, then bench fill-in. Slot 25 repeats slot 1 and slot 26 goes
    ''' to the bench. Only depth slots 1 to 12 are read, and cells are written only while they read
    ''' 0, except in slot 25 and in the final ball-handling pass.
    ''' </summary>
    Public Sub UpdateSubMatrix(ByVal iTID As Short)
        'This sub accomplished several tasks

        Dim bTempFlag As Boolean
        Dim aTemplowhandle(4) As Short
        Dim aTemp_GRA(4) As Short
        Dim i, j, iCount As Short
        Dim k As Short
        'Setup the actual submatrix
        For j = 1 To 5
            ' All 26 slots of all five rows are zeroed first because every later step fills only
            ' cells that read 0.
            For i = 1 To 26
                SummerTeamList.Item(iTID).SetSubMatrix(0, j, i)
            Next i
        Next j
	
        'Set the default positions for the players
        If SummerTeamList.Item(iTID).GetDepthChart(1) > 0 Then SetSubDefaultPosition(iTID, SummerTeamList.Item(iTID).GetDepthChart(1), 1)
	
        ' These calls give each starter a credit-based pattern of slots in the row of his depth
        ' slot, not of his Position, before any bench player is placed, so the slots he leaves
        ' open are the ones the bench can claim.
        If SummerTeamList.Item(iTID).GetDepthChart(2) > 0 Then SetSubDefaultPosition(iTID, SummerTeamList.Item(iTID).GetDepthChart(2), 2)
	
        If SummerTeamList.Item(iTID).GetDepthChart(3) > 0 Then SetSubDefaultPosition(iTID, SummerTeamList.Item(iTID).GetDepthChart(3), 3)
	
        If SummerTeamList.Item(iTID).GetDepthChart(4) > 0 Then SetSubDefaultPosition(iTID, SummerTeamList.Item(iTID).GetDepthChart(4), 4)
	
        If SummerTeamList.Item(iTID).GetDepthChart(5) > 0 Then SetSubDefaultPosition(iTID, SummerTeamList.Item(iTID).GetDepthChart(5), 5)
	
	
        'Now, for each bench player, assign them the credit value and then by chance for options
        For j = 6 To 12
            ' Only bench slots 6 to 12 take part. Each player gets a budget from
            ' calculatetotalcredits and spends 2 per cell, so a budget of 24 places him in up to
            ' 12 cells. He fills empty cells of his own Position row from slot 1 up, then empty
            ' cells in rows he is flagged for.
            If SummerTeamList.Item(iTID).GetDepthChart(j) > 0 Then
                iCount = calculatetotalcredits(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Credits)
                For i = 1 To 24
                    If SummerTeamList.Item(iTID).GetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Position, i) = 0 Then
                        'positive item checked
                        If iCount > 0 Then
                            SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).Position, i)
                            iCount = iCount - 2
                        End If
                    End If
                Next i
			
                ' The k loop checks all five rows of column i so that a player is never listed
                ' twice in the same slot.
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthPG Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(1, i) = 0 Then
                            If iCount > 0 Then
                                bTempFlag = True
                                For k = 1 To 5
                                    If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                                Next k
                                If bTempFlag Then
                                    SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 1, i)
                                    iCount = iCount - 2
                                End If
                            End If
                        End If
                    Next i
                End If
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthSG Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(2, i) = 0 Then
                            If iCount > 0 Then
                                bTempFlag = True
                                For k = 1 To 5
                                    If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                                Next k
                                If bTempFlag Then
                                    SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 2, i)
                                    iCount = iCount - 2
                                End If
                            End If
                        End If
                    Next i
                End If
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthSF Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(3, i) = 0 Then
                            If iCount > 0 Then
                                bTempFlag = True
                                For k = 1 To 5
                                    If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                                Next k
                                If bTempFlag Then
                                    SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 3, i)
                                    iCount = iCount - 2
                                End If
                            End If
                        End If
                    Next i
                End If
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthPF Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(4, i) = 0 Then
                            If iCount > 0 Then
                                bTempFlag = True
                                For k = 1 To 5
                                    If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                                Next k
                                If bTempFlag Then
                                    SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 4, i)
                                    iCount = iCount - 2
                                End If
                            End If
                        End If
                    Next i
                End If
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthC Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(5, i) = 0 Then
                            If iCount > 0 Then
                                bTempFlag = True
                                For k = 1 To 5
                                    If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                                Next k
                                If bTempFlag Then
                                    SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 5, i)
                                    iCount = iCount - 2
                                End If
                            End If
                        End If
                    Next i
                End If
            End If
        Next j
	
	
        'This adds the main players to the sub matrix
        For j = 1 To 5
            ' Starters then take every cell still empty in their depth-slot row, with no budget
            ' limit. Next they take empty cells in flagged rows, again skipping any slot where
            ' they already appear.
            If SummerTeamList.Item(iTID).GetDepthChart(j) > 0 Then
                For i = 1 To 24
                    If SummerTeamList.Item(iTID).GetSubMatrix(j, i) = 0 Then
                        bTempFlag = True
                        For k = 1 To 5
                            If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                        Next k
                        If bTempFlag Then
                            SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, j, i)
                        End If
                    End If
                Next i
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthPG Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(1, i) = 0 Then
                            bTempFlag = True
                            For k = 1 To 5
                                If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                            Next k
                            If bTempFlag Then
                                SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 1, i)
                            End If
                        End If
                    Next i
                End If
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthSG Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(2, i) = 0 Then
                            bTempFlag = True
                            For k = 1 To 5
                                If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                            Next k
                            If bTempFlag Then
                                SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 2, i)
                            End If
                        End If
                    Next i
                End If
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthSF Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(3, i) = 0 Then
                            bTempFlag = True
                            For k = 1 To 5
                                If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                            Next k
                            If bTempFlag Then
                                SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 3, i)
                            End If
                        End If
                    Next i
                End If
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthPF Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(4, i) = 0 Then
                            bTempFlag = True
                            For k = 1 To 5
                                If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                            Next k
                            If bTempFlag Then
                                SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 4, i)
                            End If
                        End If
                    Next i
                End If
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthC Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(5, i) = 0 Then
                            bTempFlag = True
                            For k = 1 To 5
                                If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                            Next k
                            If bTempFlag Then
                                SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 5, i)
                            End If
                        End If
                    Next i
                End If
            End If
        Next j
	
        'Fill the remaining gaps with the bench players
        For j = 6 To 12
            ' A last bench pass, again without a budget, puts slots 6 to 12 into any flagged-row
            ' cells that are still empty.
            If SummerTeamList.Item(iTID).GetDepthChart(j) > 0 Then
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthPG Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(1, i) = 0 Then
                            bTempFlag = True
                            For k = 1 To 5
                                If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                            Next k
                            If bTempFlag Then
                                SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 1, i)
                            End If
                        End If
                    Next i
                End If
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthSG Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(2, i) = 0 Then
                            bTempFlag = True
                            For k = 1 To 5
                                If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                            Next k
                            If bTempFlag Then
                                SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 2, i)
                            End If
                        End If
                    Next i
                End If
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthSF Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(3, i) = 0 Then
                            bTempFlag = True
                            For k = 1 To 5
                                If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                            Next k
                            If bTempFlag Then
                                SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 3, i)
                            End If
                        End If
                    Next i
                End If
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthPF Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(4, i) = 0 Then
                            bTempFlag = True
                            For k = 1 To 5
                                If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                            Next k
                            If bTempFlag Then
                                SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 4, i)
                            End If
                        End If
                    Next i
                End If
			
                If PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).DepthC Then
                    For i = 1 To 24
                        If SummerTeamList.Item(iTID).GetSubMatrix(5, i) = 0 Then
                            bTempFlag = True
                            For k = 1 To 5
                                If SummerTeamList.Item(iTID).GetSubMatrix(k, i) = PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID Then bTempFlag = False
                            Next k
                            If bTempFlag Then
                                SummerTeamList.Item(iTID).SetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(j)).PlayerID, 5, i)
                            End If
                        End If
                    Next i
                End If
            End If
        Next j
	
        'The starters also close out the game
        For j = 1 To 5
            ' Slot 25 copies each row's slot 1 entry, including 0 for an empty row.
            SummerTeamList.Item(iTID).SetSubMatrix(SummerTeamList.Item(iTID).GetSubMatrix(j, 1), j, 25)
        Next j
	
        'The last slot goes to the bench, from the end of the bench up
        For i = 12 To 1 Step -1
            ' Slot 26 is handed out from depth slot 12 back to 1, so the deepest bench players
            ' claim it first and starters get only the rows left over. A player takes his Position
            ' row if it is free, otherwise the first free row he is flagged for; setting j to 5
            ' ends that search.
            If SummerTeamList.Item(iTID).GetDepthChart(i) > 0 Then
                If SummerTeamList.Item(iTID).GetSubMatrix(PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).Position, 26) = 0 Then
                    SummerTeamList.Item(iTID).SetSubMatrix(SummerTeamList.Item(iTID).GetDepthChart(i), PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).Position, 26)
                Else
                    For j = 1 To 5
                        If j = 1 And PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).DepthPG Then
                            If SummerTeamList.Item(iTID).GetSubMatrix(j, 26) = 0 Then
                                SummerTeamList.Item(iTID).SetSubMatrix(SummerTeamList.Item(iTID).GetDepthChart(i), j, 26)
                                j = 5
                            End If
                        ElseIf j = 2 And PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).DepthSG Then
                            If SummerTeamList.Item(iTID).GetSubMatrix(j, 26) = 0 Then
                                SummerTeamList.Item(iTID).SetSubMatrix(SummerTeamList.Item(iTID).GetDepthChart(i), j, 26)
                                j = 5
                            End If
                        ElseIf j = 3 And PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).DepthSF Then
                            If SummerTeamList.Item(iTID).GetSubMatrix(j, 26) = 0 Then
                                SummerTeamList.Item(iTID).SetSubMatrix(SummerTeamList.Item(iTID).GetDepthChart(i), j, 26)
                                j = 5
                            End If
                        ElseIf j = 4 And PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).DepthPF Then
                            If SummerTeamList.Item(iTID).GetSubMatrix(j, 26) = 0 Then
                                SummerTeamList.Item(iTID).SetSubMatrix(SummerTeamList.Item(iTID).GetDepthChart(i), j, 26)
                                j = 5
                            End If
                        ElseIf j = 5 And PlayerList.Item(SummerTeamList.Item(iTID).GetDepthChart(i)).DepthC Then
                            If SummerTeamList.Item(iTID).GetSubMatrix(j, 26) = 0 Then
                                SummerTeamList.Item(iTID).SetSubMatrix(SummerTeamList.Item(iTID).GetDepthChart(i), j, 26)
                                j = 5
                            End If
                        End If
                    Next j
                End If
            End If
        Next i
	
        ' Any row still empty in slot 26 takes the deepest depth-chart player not already in slot
        ' 26, and setting i to 1 stops the search. A row stays empty only when every listed player
        ' already holds a slot-26 cell.
        For j = 1 To 5
            If SummerTeamList.Item(iTID).GetSubMatrix(j, 26) = 0 Then
                For i = 12 To 1 Step -1
                    If SummerTeamList.Item(iTID).GetDepthChart(i) > 0 Then
                        bTempFlag = True
                        For k = 1 To 5
                            If SummerTeamList.Item(iTID).GetSubMatrix(k, 26) = SummerTeamList.Item(iTID).GetDepthChart(i) Then bTempFlag = False
                        Next k
                        If bTempFlag Then
                            SummerTeamList.Item(iTID).SetSubMatrix(SummerTeamList.Item(iTID).GetDepthChart(i), j, 26)
                            i = 1
                        End If
                    End If
                Next i
            End If
        Next j
	
        'Where the point is run by a poor ball handler out of position, put the best handler on the floor at the point
        For j = 1 To 26
            ' For each of the 26 slots, rows 1 to 3 are reordered by handling, best first, when
            ' the row-1 player is not a natural position 1 and has GetHandling(1) below 60.
            ' Players at position 3 or above count 10 less. Example: a position-3 player with 55
            ' (45) in row 1, a position-2 player with 70 in row 2 and a position-4 player with 50
            ' (40) in row 3 become 70, 45, 40. Depth flags are not consulted.
            If SummerTeamList.Item(iTID).GetSubMatrix(1, j) > 0 AndAlso PlayerList.Item(SummerTeamList.Item(iTID).GetSubMatrix(1, j)).Position > 1 AndAlso PlayerList.Item(SummerTeamList.Item(iTID).GetSubMatrix(1, j)).GetHandling(1) < 60 Then
                'Find the handling for this position, for this player
                If PlayerList.Item(SummerTeamList.Item(iTID).GetSubMatrix(1, j)).Position >= 3 Then
                    aTemplowhandle(1) = PlayerList.Item(SummerTeamList.Item(iTID).GetSubMatrix(1, j)).GetHandling(1) - 10
                Else
                    aTemplowhandle(1) = PlayerList.Item(SummerTeamList.Item(iTID).GetSubMatrix(1, j)).GetHandling(1) + 0
                End If
                aTemp_GRA(1) = SummerTeamList.Item(iTID).GetSubMatrix(1, j)
                If SummerTeamList.Item(iTID).GetSubMatrix(2, j) > 0 Then
                    If PlayerList.Item(SummerTeamList.Item(iTID).GetSubMatrix(2, j)).Position >= 3 Then
                        aTemplowhandle(2) = PlayerList.Item(SummerTeamList.Item(iTID).GetSubMatrix(2, j)).GetHandling(1) - 10
                    Else
                        aTemplowhandle(2) = PlayerList.Item(SummerTeamList.Item(iTID).GetSubMatrix(2, j)).GetHandling(1)
                    End If
                    aTemp_GRA(2) = SummerTeamList.Item(iTID).GetSubMatrix(2, j)
                Else
                    ' An empty row scores 0 and carries ID 0; a player whose adjusted handling
                    ' falls below 0 sorts beneath it.
                    aTemplowhandle(2) = 0
                    aTemp_GRA(2) = 0
                End If
                If SummerTeamList.Item(iTID).GetSubMatrix(3, j) > 0 Then
                    If PlayerList.Item(SummerTeamList.Item(iTID).GetSubMatrix(3, j)).Position >= 3 Then
                        aTemplowhandle(3) = PlayerList.Item(SummerTeamList.Item(iTID).GetSubMatrix(3, j)).GetHandling(1) - 10
                    Else
                        aTemplowhandle(3) = PlayerList.Item(SummerTeamList.Item(iTID).GetSubMatrix(3, j)).GetHandling(1)
                    End If
                    aTemp_GRA(3) = SummerTeamList.Item(iTID).GetSubMatrix(3, j)
                Else
                    aTemplowhandle(3) = 0
                    aTemp_GRA(3) = 0
                End If
                'Now, sort it from highest to lowest by bubble sorting.
                For i = 1 To 3
                    ' Exchange sort over three entries, using index 4 as the swap cell; the IDs in
                    ' aTemp_GRA move with their scores.
                    For k = (i + 1) To 3
                        If aTemplowhandle(i) < aTemplowhandle(k) Then
                            aTemplowhandle(4) = aTemplowhandle(i)
                            aTemp_GRA(4) = aTemp_GRA(i)
                            aTemplowhandle(i) = aTemplowhandle(k)
                            aTemp_GRA(i) = aTemp_GRA(k)
                            aTemplowhandle(k) = aTemplowhandle(4)
                            aTemp_GRA(k) = aTemp_GRA(4)
                        End If
                    Next k
                Next i
                'Now write the order back into the player order
                For i = 1 To 3
                    ' Rows 1 to 3 of slot j are rewritten in sorted order, and rows 4 and 5 are
                    ' left as they were.
                    SummerTeamList.Item(iTID).SetSubMatrix(aTemp_GRA(i), i, j)
                Next i
            End If
        Next j
	
    End Sub
	
    ''' <summary>
    ''' Places starter iPID in row iDP across a fixed pattern of slots chosen by his budget from
    ''' calculatetotalcredits, filling only cells that still read 0. Each budget claims half its
    ''' value in slots: 42 skips 3 of the 24 slots to claim 21, 30 skips 9 to claim 15, and 24 skips
    ''' 12 to claim 12, matching the 2-per-cell cost used for bench players.
    ''' </summary>
    Private Sub SetSubDefaultPosition(ByVal iTID As Short, ByVal iPID As Short, ByVal iDP As Short)
		Dim i As Short
		
		Dim credtemp As Short
		
        credtemp = calculatetotalcredits(PlayerList.Item(iPID).Credits)
		
		If credtemp = 42 Then
			For i = 1 To 24
				If i <> 6 And i <> 7 And i <> 20 And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		ElseIf credtemp = 40 Then 
			For i = 1 To 24
				If i <> 5 And i <> 10 And i <> 17 And i <> 21 And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		ElseIf credtemp = 38 Then 
			For i = 1 To 24
				If i <> 5 And i <> 9 And i <> 10 And i <> 18 And i <> 19 And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		ElseIf credtemp = 36 Then 
			For i = 1 To 24
				If i <> 6 And i <> 7 And i <> 12 And i <> 17 And i <> 18 And i <> 22 And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		ElseIf credtemp = 34 Then 
			For i = 1 To 24
				If i <> 4 And i <> 8 And i <> 9 And i <> 16 And i <> 20 And i <> 21 And i <> 22 And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		ElseIf credtemp = 32 Then 
			For i = 1 To 24
				If i <> 4 And i <> 5 And i <> 11 And i <> 12 And i <> 15 And i <> 16 And i <> 21 And i <> 22 And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		ElseIf credtemp = 30 Then 
			For i = 1 To 24
				If i <> 6 And i <> 7 And i <> 8 And i <> 11 And i <> 12 And i <> 15 And i <> 16 And i <> 19 And i <> 20 And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		ElseIf credtemp = 28 Then 
			For i = 1 To 24
				If i <> 4 And i <> 5 And i <> 6 And i <> 9 And i <> 10 And i <> 16 And i <> 17 And i <> 18 And i <> 21 And i <> 22 And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		ElseIf credtemp = 24 Then 
			For i = 1 To 24
				If i <> 3 And i <> 4 And i <> 5 And i <> 9 And i <> 10 And i <> 11 And i <> 15 And i <> 16 And i <> 17 And i <> 20 And i <> 21 And i <> 22 And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		ElseIf credtemp = 20 Then 
			For i = 1 To 24
				If i <> 3 And i <> 4 And i <> 5 And i <> 6 And i <> 9 And i <> 10 And i <> 11 And i <> 15 And i <> 16 And i <> 17 And i <> 18 And i <> 21 And i <> 22 And i <> 23 And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		ElseIf credtemp = 14 Then 
			For i = 1 To 24
				' The three lowest budgets list the slots they take rather than the ones they
				' skip. Each includes slot 1, which slot 25 later copies, and slot 24; budget 8
				' takes 1, 2, 23 and 24, and budget 14 adds 7, 13 and 14.
				If (i = 1 Or i = 2 Or i = 7 Or i = 13 Or i = 14 Or i = 23 Or i = 24) And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		ElseIf credtemp = 8 Then 
			For i = 1 To 24
				If (i = 1 Or i = 2 Or i = 23 Or i = 24) And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		ElseIf credtemp = 4 Then 
			For i = 1 To 24
				If (i = 1 Or i = 24) And SummerTeamList.Item(iTID).GetSubMatrix(iDP, i) = 0 Then SummerTeamList.Item(iTID).SetSubMatrix(iPID, iDP, i)
			Next i
		End If
		
	End Sub

    ''' <summary>
    ''' Maps credits to an even slot budget, which callers spend at 2 per cell; callers pass the
    ''' stored PlayerList credits, not the adjusted scores from SortInitial. On date 241 budgets run
    ''' from 4 below 1600 to 24 above 2700; otherwise from 20 at 630 or less to 34 above 2340. For
    ''' example, 2000 credits give 14 on date 241 and 32 otherwise. Every input matches some branch,
    ''' so 0 is never returned.
    ''' </summary>
    Private Function calculatetotalcredits(ByVal lCredits As Integer) As Short

        If iGameDate = 241 Then
            If lCredits < 1600 Then
                calculatetotalcredits = 4
            ElseIf lCredits <= 1950 Then 
                calculatetotalcredits = 8
            ElseIf lCredits <= 2340 Then 
                calculatetotalcredits = 14
            ElseIf lCredits <= 2700 Then 
                calculatetotalcredits = 20
            ElseIf lCredits > 2700 Then 
                calculatetotalcredits = 24
            End If
        Else
            If lCredits <= 370 Then
                calculatetotalcredits = 20
            ElseIf lCredits <= 630 Then 
                calculatetotalcredits = 20
            ElseIf lCredits <= 930 Then 
                calculatetotalcredits = 24
            ElseIf lCredits <= 1085 Then 
                calculatetotalcredits = 24
            ElseIf lCredits <= 1250 Then 
                calculatetotalcredits = 24
            ElseIf lCredits <= 1420 Then 
                calculatetotalcredits = 28
            ElseIf lCredits <= 1600 Then 
                calculatetotalcredits = 28
            ElseIf lCredits <= 1770 Then 
                calculatetotalcredits = 30
            ElseIf lCredits <= 1950 Then 
                calculatetotalcredits = 30
            ElseIf lCredits <= 2150 Then 
                calculatetotalcredits = 32
            ElseIf lCredits <= 2340 Then 
                calculatetotalcredits = 32
            ElseIf lCredits <= 2530 Then 
                calculatetotalcredits = 34
            ElseIf lCredits > 2530 Then 
                calculatetotalcredits = 34
            End If
        End If

    End Function

    ''' <summary>
    ''' Per-player working record filled from PlayerList in Initialize; afterwards only Credits, in
    ''' SortInitial, and Used, in SetDefaultPositions, are changed.
    ''' </summary>
    Private Structure PlayerSetup
        Dim PlayerID As Integer
        Dim Position As Short

        ''' <summary>
        ''' Depth flags mark the positions a player may cover besides his own Position number.
        ''' </summary>
        Dim DepthPG As Boolean
        Dim DepthSG As Boolean
        Dim DepthSF As Boolean
        Dim DepthPF As Boolean
        Dim DepthC As Boolean
        Dim Attitude As Short
        Dim Rhythm As Short
        ''' <summary>
        ''' After SortInitial this holds the ranking score: -100 for an empty entry, -1 for an
        ''' excluded player, and 1 or more for an eligible player.
        ''' </summary>
        Dim Credits As Integer
        Dim InjurySeverity As Short   'Protects against season ending injuries
        Dim InjuryID As Short
        Dim Inactive As Boolean
        ''' <summary>
        ''' Set once the record has been placed in aDepthChart, including empty records sent to
        ''' index 0.
        ''' </summary>
        Dim Used As Boolean
    End Structure
End Class
