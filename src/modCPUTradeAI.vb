' Lets a computer-run team find and make one trade. DoCPUTrades picks a target from another team's
' trade block. MakeTrade builds the package in two five-slot arrays that hold player IDs or pick
' codes (10000 plus a pick slot). It uses SalaryCheckTrade, ValueCheckTrade, FinalValueCheckTrade
' and the per-asset helpers GetScore, GetYears, GetEligible, AuditContract and GetPickValue. Deals
' with computer teams run through CompleteTrade, which edits TeamList, PlayerList and the working
' save database and may call AIReleaseDump; offers to human teams go out through CreateCPUTrade.
' GetPickValue leaves the pick's original team in iPickOwner, which CompleteTrade reads right
' after calling it.
Option Strict Off
Option Explicit On
Module modCPUTradeAI
	
	''' <summary>
	''' Holds one team's needs: starter and depth lists of PlayerValue_Type entries, a rank,
	''' per-slot need values and a single trade candidate. The three arrays stay unallocated until
	''' Initialize runs.
	''' </summary>
	Structure TeamNeed_Type
		Dim Starters() As PlayerValue_Type
		Dim Depth() As PlayerValue_Type
		Dim iRank As Short
		Dim iNeed() As Short
		Dim Trade As PlayerValue_Type
		
		''' <summary>
		''' ReDim with upper bound 5 gives indices 0 through 5, so callers can index 1 to 5 the way
		''' the module's five-slot trade arrays are indexed. Call it before touching Starters, Depth
		''' or iNeed, which are Nothing until then.
		''' </summary>
		Public Sub Initialize()
            ReDim Starters(5)
            ReDim Depth(5)
			ReDim iNeed(5)
		End Sub
	End Structure
	
	''' <summary>
	''' Snapshot of one player for ranking: ID, a Double value, a salary figure, a contract length
	''' and a position number.
	''' </summary>
	Structure PlayerValue_Type
		Dim iId As Short
		Dim dValue As Double
        Dim lSalary As Integer
		Dim iYears As Short
		Dim iPos As Short
	End Structure
	
	''' <summary>
	''' Pairs an ID with a Double value so that a list can be ordered by value.
	''' </summary>
	Structure Sort_Type
        Dim lID As Integer
		Dim dValue As Double
	End Structure
	
	''' <summary>
	''' Original team of the last pick GetPickValue matched. This is module-wide state. For computer
	''' trades, CompleteTrade reads it straight after its own GetPickValue call. MakeTrade and
	''' FinalValueCheckTrade also call GetPickValue and overwrite it, so a call inserted between
	''' those two steps would change which team's pick slot gets reassigned. It keeps its previous
	''' value when GetPickValue finds no match.
	''' </summary>
	Private iPickOwner As Short
	
	
	''' <summary>
	''' Tries to land at most one trade for team iTeam1 per call. A first pass deals with other
	''' computer teams (or with any team when AutoManage is on) and executes the deal at once. Only
	''' if that finds nothing does a second pass look at human-owned teams and send them an offer
	''' instead. Passing bHumanOnly True skips the first pass entirely. Teams are visited in
	''' TeamList order and players in roster order, so the first player for whom MakeTrade succeeds
	''' is the one traded for.
	''' </summary>
	Public Sub DoCPUTrades(ByRef iTeam1 As Short, ByRef bHumanOnly As Boolean)
		Dim i As Short
		Dim p As Short
		Dim j As Short
		Dim k As Short
		' x receives what iTeam1 gives and y what the partner gives, in slots 1 to 5 (slot 0 is
		' unused). Both are cleared before each partner so that a failed attempt leaves no stale
		' IDs for the next one.
		Dim x(5) As Short
		Dim y(5) As Short
		Dim bTrade As Boolean
		Dim iId As Short
		bTrade = False
		
		For i = 1 To League.NumTeams
			For p = 1 To 5
				x(p) = 0
				y(p) = 0
			Next p
			' i is a position in TeamList while j is that team's TeamID; from here on j is the
			' TeamList key and the trade partner.
			j = TeamList.Item(i).TeamID
			' The partner must differ from iTeam1 and both teams must be computer-run, unless
			' AutoManage lets every team trade this way; bHumanOnly True turns the whole pass off.
			If (iTeam1 <> j And ((TeamList.Item(iTeam1).HumanOwned = False And TeamList.Item(j).HumanOwned = False) Or League.AutoManage = True) And bHumanOnly = False) Then
				For k = 1 To TeamList.Item(j).NumPlayers
					' A candidate must be on the partner's trade block and pass GetEligible, which
					' means no active no-trade window and still attached to a team.
					If PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).TradeBlock And GetEligible(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID) = 1 Then
						' iTeam1's depth-chart slot indexed by the candidate's position number
						' holds its player there. A zero means nobody plays that position, and
						' that case is handled by the final Else, which passes iStart 1.
						If TeamList.Item(iTeam1).GetDepthChart(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).Position) > 0 Then
							' The candidate is an upgrade when his Credits beat that slot player's
							' Credits; this path passes iStart 1, and the fallback paths below
							' pass 0.
							If PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).Credits > PlayerList.Item(TeamList.Item(iTeam1).GetDepthChart(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).Position)).Credits Then
								' AuditContract must also approve the candidate's contract length,
								' health and the partner's depth at his position before any
								' package is built.
								If AuditContract(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID) = 1 Then
									' MakeTrade returns 1 only with a finished package in x and y.
									' Every path that returns 0 has already zeroed both arrays, so
									' the loop simply tries the next player.
									If MakeTrade(x, y, iTeam1, j, PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID, 1) = 1 Then
										Call CompleteTrade(iTeam1, j, x, y, False)
										bTrade = True
										' Exit For leaves only the player loop; the check after
										' the team loop stops the outer loop as well.
										Exit For
									End If
								End If
							ElseIf TeamList.Item(iTeam1).GetDepthChart(6) > 0 And TeamList.Item(iTeam1).GetDepthChart(7) > 0 Then 
								' Here the candidate must beat the Credits of the slot-7 player
								' and play a different position from the slot-6 player.
								If PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).Credits > PlayerList.Item(TeamList.Item(iTeam1).GetDepthChart(7)).Credits And PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).Position <> PlayerList.Item(TeamList.Item(iTeam1).GetDepthChart(6)).Position Then
									If AuditContract(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID) = 1 Then
										If MakeTrade(x, y, iTeam1, j, PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID, 0) = 1 Then
											Call CompleteTrade(iTeam1, j, x, y, False)
											bTrade = True
											Exit For
										End If
									End If
								End If
							Else
								' With slot 6 or slot 7 empty, a candidate who is not an upgrade
								' is still tried, with iStart 0.
								If AuditContract(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID) = 1 Then
									If MakeTrade(x, y, iTeam1, j, PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID, 0) = 1 Then
										Call CompleteTrade(iTeam1, j, x, y, False)
										bTrade = True
										Exit For
									End If
								End If
							End If
						Else
							' iTeam1 has nobody in the slot for this position, so the candidate is
							' tried as a starter with iStart 1.
							If AuditContract(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID) = 1 Then
								If MakeTrade(x, y, iTeam1, j, PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID, 1) = 1 Then
									Call CompleteTrade(iTeam1, j, x, y, False)
									bTrade = True
									Exit For
								End If
							End If
						End If
					End If
				Next k
			End If
			' Stops scanning teams as soon as one trade completes, keeping each call to a single
			' trade.
			If bTrade = True Then Exit For
		Next i
		
		' The second pass runs only when the first made no trade. Here the partner is human-owned
		' and iTeam1 is the computer side making the offer.
		If bTrade = False Then
			For i = 1 To League.NumTeams
				For p = 1 To 5
					x(p) = 0
					y(p) = 0
				Next p
				j = TeamList.Item(i).TeamID
				' Requires a computer-run iTeam1, a human partner and AutoManage off. With
				' AutoManage on, human teams were already treated like computer teams in the first
				' pass.
				If (iTeam1 <> j And TeamList.Item(iTeam1).HumanOwned = False And TeamList.Item(j).HumanOwned = True And League.AutoManage = False) Then
					For k = 1 To TeamList.Item(j).NumPlayers
						If PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).TradeBlock And GetEligible(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID) = 1 Then
							If TeamList.Item(iTeam1).GetDepthChart(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).Position) > 0 Then
								If PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).Credits > PlayerList.Item(TeamList.Item(iTeam1).GetDepthChart(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).Position)).Credits Then
									If AuditContract(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID) = 1 Then
										If MakeTrade(x, y, iTeam1, j, PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID, 1) = 1 Then
                                            ' Human partners get an offer through CreateCPUTrade
                                            ' rather than an executed trade. The same filters as
                                            ' in the first pass decide which player is asked for.
                                            Call CreateCPUTrade(iTeam1, j, x, y)
											bTrade = True
											Exit For
										End If
									End If
								ElseIf TeamList.Item(iTeam1).GetDepthChart(6) > 0 And TeamList.Item(iTeam1).GetDepthChart(7) > 0 Then 
									' Same slot 6 and 7 fallback as in the first pass: the
									' candidate must out-credit the slot-7 player and differ in
									' position from the slot-6 player.
									If PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).Credits > PlayerList.Item(TeamList.Item(iTeam1).GetDepthChart(7)).Credits And PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).Position <> PlayerList.Item(TeamList.Item(iTeam1).GetDepthChart(6)).Position Then
										If AuditContract(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID) = 1 Then
											If MakeTrade(x, y, iTeam1, j, PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID, 0) = 1 Then
                                                Call CreateCPUTrade(iTeam1, j, x, y)
												bTrade = True
												Exit For
											End If
										End If
									End If
								Else
									If AuditContract(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID) = 1 Then
										If MakeTrade(x, y, iTeam1, j, PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID, 0) = 1 Then
                                            Call CreateCPUTrade(iTeam1, j, x, y)
											bTrade = True
											Exit For
										End If
									End If
								End If
							Else
								If AuditContract(PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID) = 1 Then
									If MakeTrade(x, y, iTeam1, j, PlayerList.Item(TeamList.Item(j).GetCurrentPlayers(k)).PlayerID, 1) = 1 Then
                                        Call CreateCPUTrade(iTeam1, j, x, y)
										bTrade = True
										Exit For
									End If
								End If
							End If
						End If
					Next k
				End If
				If bTrade = True Then Exit For
			Next i
		End If
	End Sub
	
    ''' <summary>
    ''' Builds a package in which iTeam1 gets player iPId from iTeam2, and returns 1 when the salary
    ''' and value checks pass. The package is left in Trade1 (what iTeam1 gives) and Trade2 (what
    ''' iTeam2 gives); on 0 both arrays are zeroed. It starts with one trade-block player from
    ''' iTeam1 and pads iTeam1's side with high-potential non-starters while the salaries don't fit.
    ''' It then may close a value gap with a draft pick and finally runs FinalValueCheckTrade. Both
    ''' arrays must allow indices 1 to 5.
    ''' </summary>
    Public Function MakeTrade(ByRef Trade1() As Short, ByRef Trade2() As Short, ByRef iTeam1 As Short, ByRef iTeam2 As Short, ByRef iPId As Short, ByRef iStart As Short) As Short
        Dim bTrade As Boolean
        Dim bEligible As Boolean
        Dim bError As Boolean
        Dim bAssign As Boolean
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim l As Short
        Dim p As Short
        Dim t As Short
        Dim iValue(20) As Short
        Dim lValue(20) As Integer
        Dim lSalary1 As Integer
        Dim lSalary2 As Integer
        Dim iValueCheck As Short
        Dim lValueCheck As Integer
        Dim iTemp As Short
        Dim lTemp As Integer
        Dim lValue1 As Short
        MakeTrade = 0
        iValueCheck = 0
        lValueCheck = 0
        i = 0
        j = 0
        ' Trade2 starts as just the requested player; t counts the filled Trade2 slots so that a
        ' pick can be appended after it.
        Trade2(1) = iPId
        lSalary2 = 0
        ' lSalary1 is the first-year salary iTeam1 takes on and lSalary2 the salary it sends out.
        ' They are passed to SalaryCheckTrade in the opposite order, outgoing first.
        lSalary1 = PlayerList.Item(iPId).GetContractYear(1)
        t = 1
        ' Takes the first trade-block, eligible player on iTeam1's roster who meets iTeam2's depth
        ' test and whose contract passes AuditContract. i ends at 1 if one is found; otherwise it
        ' stays 0 and Trade1 starts empty.
        For p = 1 To TeamList.Item(iTeam1).NumPlayers
            If PlayerList.Item(TeamList.Item(iTeam1).GetCurrentPlayers(p)).TradeBlock And GetEligible(PlayerList.Item(TeamList.Item(iTeam1).GetCurrentPlayers(p)).PlayerID) = 1 Then
                bEligible = False
                ' When iTeam2 has a slot-7 depth player, the offered player must out-credit him;
                ' with that slot empty, any player qualifies.
                If TeamList.Item(iTeam2).GetDepthChart(7) > 0 Then
                    If PlayerList.Item(TeamList.Item(iTeam1).GetCurrentPlayers(p)).Credits > PlayerList.Item(TeamList.Item(iTeam2).GetDepthChart(7)).Credits Then
                        bEligible = True
                    End If
                Else
                    bEligible = True
                End If
                If bEligible Then
                    If AuditContract(PlayerList.Item(TeamList.Item(iTeam1).GetCurrentPlayers(p)).PlayerID) = 1 Then
                        Trade1(1) = PlayerList.Item(TeamList.Item(iTeam1).GetCurrentPlayers(p)).PlayerID
                        lSalary2 = PlayerList.Item(TeamList.Item(iTeam1).GetCurrentPlayers(p)).GetContractYear(1)
                        i = 1
                        Exit For
                    End If
                End If
            End If
        Next p
        ' SalaryCheckTrade returns 1 when the payrolls fit. A positive result means iTeam1 takes
        ' on too much (the overshoot in finance model 0, or 10000 in model 1), and a negative
        ' result means iTeam2 does. Only a result of 1 allows the value check.
        lValueCheck = SalaryCheckTrade(lSalary2, lSalary1, TeamList.Item(iTeam1).CapStatus, TeamList.Item(iTeam2).CapStatus)
        If lValueCheck = 1 Then
            ' ValueCheckTrade returns 1 for a fair deal; otherwise it returns the score gap, which
            ' is positive when iTeam1 gives too little.
            iValueCheck = ValueCheckTrade(Trade1, Trade2)
            If iValueCheck = 1 Then
                j = 1
            Else
                j = 0
            End If
        End If
        ' A first try that is already fair is marked 1 here, but it still goes through the sorting
        ' and FinalValueCheckTrade below, either of which can turn it back to 0.
        If j = 1 Then
            MakeTrade = 1
        ElseIf lValueCheck > 1 Then 
            For p = 1 To 20
                iValue(p) = 0
                lValue(p) = 0
            Next p
            ' iValue and lValue hold slots 1 to 20, so this step relies on rosters of at most 20
            ' players; unused tail entries stay 0.
            For p = 1 To TeamList.Item(iTeam1).NumPlayers
                iValue(p) = PlayerList.Item(TeamList.Item(iTeam1).GetCurrentPlayers(p)).PlayerID
                lValue(p) = CalcPOTCredits(TeamList.Item(iTeam1).GetCurrentPlayers(p))
            Next p
            ' Exchange sort: each outer pass brings the highest remaining CalcPOTCredits value to
            ' position p, swapping the ID along with it, so the list ends in descending order of
            ' potential.
            For p = 1 To TeamList.Item(iTeam1).NumPlayers - 1
                For k = p + 1 To TeamList.Item(iTeam1).NumPlayers
                    If lValue(p) < lValue(k) Then
                        lTemp = lValue(p)
                        lValue(p) = lValue(k)
                        lValue(k) = lTemp
                        iTemp = iValue(p)
                        iValue(p) = iValue(k)
                        iValue(k) = iTemp
                    End If
                Next k
            Next p
            ' A candidate must be eligible, must not sit in depth slots 1 to 5, must not already
            ' be in Trade1, and Trade1(5) must still be empty.
            For p = 1 To TeamList.Item(iTeam1).NumPlayers
                If GetEligible(iValue(p)) = 1 Then
                    bAssign = True
                    For k = 1 To 5
                        If TeamList.Item(iTeam1).GetDepthChart(k) = iValue(p) Then
                            bAssign = False
                        End If
                    Next k
                    For k = 1 To 5
                        If Trade1(k) = iValue(p) Then
                            bAssign = False
                        End If
                    Next k
                    If Trade1(5) > 0 Then bAssign = False
                Else
                    bAssign = False
                End If
                If bAssign Then
                    ' Only a player who passes AuditContract is added, and his first-year salary
                    ' joins the outgoing total. A rejected player leaves the totals unchanged, so
                    ' the salary check below simply repeats its previous result.
                    If AuditContract(iValue(p)) = 1 Then
                        i = i + 1
                        Trade1(i) = iValue(p)
                        lSalary2 = lSalary2 + PlayerList.Item(iValue(p)).GetContractYear(1)
                    End If
                    ' Salaries are re-checked after each candidate. A fit stops the loop and runs
                    ' the value check. A negative result means iTeam2 now takes on too much, and
                    ' that also stops the loop. A positive result keeps adding players.
                    lValueCheck = SalaryCheckTrade(lSalary2, lSalary1, TeamList.Item(iTeam1).CapStatus, TeamList.Item(iTeam2).CapStatus)
                    If lValueCheck = 1 Then
                        iValueCheck = ValueCheckTrade(Trade1, Trade2)
                        If iValueCheck = 1 Then
                            j = 1
                        Else
                            j = 0
                        End If
                        Exit For
                    ElseIf lValueCheck < 0 Then 
                        Exit For
                    End If
                End If
                ' Stops once iTeam1 sends four players, which leaves slot 5 free for a pick added
                ' later.
                If i >= 4 Then
                    Exit For
                End If
            Next p
        ElseIf lValueCheck < 0 Then 
        End If
        ' Bubble sort of Trade1 by GetScore, highest first, using five passes of four adjacent
        ' comparisons. Only pairs of real player IDs (1 to 9999) are swapped, so pick codes and
        ' empty slots stay where they are and split the list into separately sorted runs.
        For k = 1 To 5
            For p = 1 To 4
                If Trade1(p) > 0 And Trade1(p) < 10000 And Trade1(p + 1) > 0 And Trade1(p + 1) < 10000 Then
                    If GetScore(Trade1(p)) < GetScore(Trade1(p + 1)) Then
                        iTemp = Trade1(p)
                        Trade1(p) = Trade1(p + 1)
                        Trade1(p + 1) = iTemp
                    End If
                End If
            Next p
        Next k
        ' Same ordering for Trade2.
        For k = 1 To 5
            For p = 1 To 4
                If Trade2(p) > 0 And Trade2(p) < 10000 And Trade2(p + 1) > 0 And Trade2(p + 1) < 10000 Then
                    If GetScore(Trade2(p)) < GetScore(Trade2(p + 1)) Then
                        iTemp = Trade2(p)
                        Trade2(p) = Trade2(p + 1)
                        Trade2(p + 1) = iTemp
                    End If
                End If
            Next p
        Next k
        ' When the salary fits but the value does not, the code tries to close the gap with one of
        ' the lagging side's own picks. A gap of up to 35 is matched against the second-round
        ' pick, and a gap of 36 to 150 against the first-round pick. The pick is added only if its
        ' GetPickValue is within 10 of the gap.
        If j = 1 Then
            MakeTrade = 1
        ElseIf lValueCheck = 1 Then 
            If iValueCheck > 1 Then
                If iValueCheck <= 35 Then
                    ' Only a pick the team still holds qualifies: its own slot 2 must point back
                    ' to its own TeamID. Code 10002 then stands for pick slot 2.
                    If TeamList.Item(iTeam1).GetDraftPicks(2) = TeamList.Item(iTeam1).TeamID Then
                        lValue1 = GetPickValue(iTeam1, 2, 0, 0)
                        ' Example: a gap of 12 with a second-round value of 4 leaves 8, which is
                        ' within 10, so 10002 joins Trade1. A gap of 30 can never match, because
                        ' second-round values top out at 8.
                        If iValueCheck - lValue1 <= 10 And iValueCheck - lValue1 >= -10 Then
                            i = i + 1
                            Trade1(i) = 10002
                            iValueCheck = 1
                            j = 1
                        End If
                    End If
                ElseIf iValueCheck <= 150 Then 
                    ' Example: a gap of 90 against a first-round value of 80 differs by 10 and
                    ' qualifies. A gap of 130 finds no value within 10, because first-round values
                    ' top out at 110.
                    If TeamList.Item(iTeam1).GetDraftPicks(1) = TeamList.Item(iTeam1).TeamID Then
                        lValue1 = GetPickValue(iTeam1, 1, 0, 0)
                        If iValueCheck - lValue1 <= 10 And iValueCheck - lValue1 >= -10 Then
                            i = i + 1
                            Trade1(i) = 10001
                            iValueCheck = 1
                            j = 1
                        End If
                    End If
                End If
            ElseIf iValueCheck < 0 Then 
                ' Negative gap: iTeam1 gives more, so iTeam2's own pick is appended to Trade2 at
                ' slot t, using the same 35 and 150 bands on the size of the gap. A gap of 0 or
                ' one beyond 150 either way adds nothing and leads to a 0 result.
                If iValueCheck >= -35 Then
                    If TeamList.Item(iTeam2).GetDraftPicks(2) = TeamList.Item(iTeam2).TeamID Then
                        lValue1 = GetPickValue(iTeam2, 2, 0, 0)
                        If iValueCheck + lValue1 >= -10 And iValueCheck + lValue1 <= 10 Then
                            t = t + 1
                            Trade2(t) = 10002
                            iValueCheck = 1
                            j = 1
                        End If
                    End If
                ElseIf iValueCheck >= -150 Then 
                    If TeamList.Item(iTeam2).GetDraftPicks(1) = TeamList.Item(iTeam2).TeamID Then
                        lValue1 = GetPickValue(iTeam2, 1, 0, 0)
                        If iValueCheck + lValue1 >= -10 And iValueCheck + lValue1 <= 10 Then
                            t = t + 1
                            Trade2(t) = 10001
                            iValueCheck = 1
                            j = 1
                        End If
                    End If
                End If
            End If
        Else
            ' The salaries could not be made to fit, so the attempt is abandoned with both sides
            ' zeroed.
            MakeTrade = 0
            For p = 1 To 5
                Trade1(p) = 0
                Trade2(p) = 0
            Next p
            Exit Function
        End If
        If j = 1 Then
            ' Even a balanced package is dropped when FinalValueCheckTrade finds iTeam2's best
            ' single asset more than 15 above iTeam1's best.
            bAssign = FinalValueCheckTrade(Trade1, Trade2, iTeam1, iTeam2)
            If bAssign = True Then
                MakeTrade = 1
            Else
                MakeTrade = 0
                For p = 1 To 5
                    Trade1(p) = 0
                    Trade2(p) = 0
                Next p
            End If
        Else
            MakeTrade = 0
            For p = 1 To 5
                Trade1(p) = 0
                Trade2(p) = 0
            Next p
        End If
    End Function
	
    ''' <summary>
    ''' Turns a player into a trade score of at least 2, using current and potential credits, age,
    ''' position and attitude. A player with GetExperience(1) of 5 or more is valued on current
    ''' credits alone. Less experienced players blend a current-value term with a potential term,
    ''' weighted by how close current credits are to scaled potential. Both terms apply the same age
    ''' curve to f = Int(credits^0.75 / 21).
    ''' </summary>
    Public Function GetScore(ByRef iId As Short) As Short
        Dim dTemp As Double
        Dim dFactor As Double
        Dim dAge As Double
        Dim iExp As Short
        Dim iYears As Short
        Dim iTemp As Short
        Dim iFactor As Short
        Dim tTemp As Short
        Dim iValue As Short
        Dim lValue1 As Short
        Dim lValue2 As Short
        Dim playerTemp As clsPlayer

        playerTemp = PlayerList.Item(CStr(iId))

        dTemp = 0
        If playerTemp.GetExperience(1) >= 5 Then
            lValue1 = CalcCredits(CStr(iId))
            lValue2 = lValue1
            dFactor = 1
        Else
            lValue1 = CalcPOTCredits(CStr(iId))
            lValue2 = CalcCredits(CStr(iId))
            If playerTemp.GetExperience(1) > 0 Then
                ' Potential is scaled down as experience grows. For example, potential 200,
                ' current 100 and 3 seasons give 100 + Int(100 * 3/5) = 160. With 0 seasons the
                ' raw potential is kept.
                lValue1 = lValue2 + Int((lValue1 - lValue2) * ((6 - playerTemp.GetExperience(1)) / 5))
            End If
            ' Both values are clamped to at least 1 so that the ratio below never divides by zero.
            If lValue1 <= 0 Then lValue1 = 1
            If lValue2 <= 0 Then lValue2 = 1
            ' dFactor is the share of scaled potential already reached, for example 100/160 =
            ' 0.625. It weights the current term, and 1 - dFactor weights the potential term.
            dFactor = lValue2 / lValue1
        End If
        ' The potential term is built only when potential exceeds current credits. iTemp adds the
        ' seasons remaining until the fifth, which pushes the effective age forward.
        If dFactor < 1 Then
            tTemp = Int(lValue1 ^ 0.75 / 21)
            iTemp = 5 - playerTemp.GetExperience(1)
            iFactor = tTemp
            ' Effective age maps to dAge = 27 - 0.75 x age, floored at 1.5 so that older players
            ' keep a small positive weight.
            dAge = 27 - 0.75 * (playerTemp.Age + iTemp)
            If dAge < 1.5 Then dAge = 1.5
            ' Age curve: ((f - dAge)^2 x (dAge + 1) x f) / 190 + f x dAge^2 / 13. The result is
            ' stored into a Short, so it is rounded.
            tTemp = ((iFactor - dAge) ^ 2 * (dAge + 1) * iFactor) / 190 + (iFactor * dAge ^ 2) / 13
        Else
            tTemp = 0
        End If
        ' Current term: for example, 1296 credits gives 1296^0.75 = 216, and 216 / 21 truncates to
        ' f = 10.
        iValue = Int(lValue2 ^ 0.75 / 21)
        ' The age offset falls as f rises: -2 for 15 and above, -1 for 13 to 14, 0 for 9 to 12, 1
        ' for 8, 2 for 4 to 7, 3 for 3 and 4 below 3. It is added to the real age before the curve
        ' is applied.
        If iValue >= 15 Then
            iTemp = -2
        ElseIf iValue >= 13 Then 
            iTemp = -1
        ElseIf iValue >= 11 Then 
            iTemp = 0
        ElseIf iValue >= 9 Then 
            iTemp = 0
        ElseIf iValue >= 8 Then 
            iTemp = 1
        ElseIf iValue >= 6 Then 
            iTemp = 2
        ElseIf iValue = 5 Then 
            iTemp = 2
        ElseIf iValue = 4 Then 
            iTemp = 2
        ElseIf iValue = 3 Then 
            iTemp = 3
        Else
            iTemp = 4
        End If
        iFactor = iValue
        dAge = 27 - 0.75 * (playerTemp.Age + iTemp)
        If dAge < 1.5 Then dAge = 1.5
        ' Worked case with f = 10 and offset 0: age 24 gives dAge 9 and 100/190 + 810/13, about
        ' 62.8, stored as 63. Age 30 gives dAge 4.5, about 8.8 + 15.6, stored as 24.
        iValue = ((iFactor - dAge) ^ 2 * (dAge + 1) * iFactor) / 190 + (iFactor * dAge ^ 2) / 13
        ' Blend: a veteran with dFactor 1 keeps the current term whole. With dFactor 0.625, a
        ' current term of 63 and a potential term of 80 give Int(39.375) + Int(30) = 69.
        tTemp = Int(iValue * dFactor) + Int(tTemp * (1 - dFactor))
        ' Position 5 players with f of 11 or more get 20 percent extra.
        If iFactor >= 11 And playerTemp.Position = 5 Then
            tTemp = Int(tTemp * 1.2)
        End If
        ' Low attitude cuts the score, checked from the harshest band down. AttitudeC or AttitudeT
        ' at 5 or below halves it, and thresholds of 10, 15, 20 and 30 give factors of 0.65, 0.75,
        ' 0.8 and 0.9. AttitudeO only counts at 5 or below, which the first band already catches.
        If playerTemp.AttitudeC <= 5 Or playerTemp.AttitudeT <= 5 Or playerTemp.AttitudeO <= 5 Then
            tTemp = Int(tTemp * 0.5)
        ElseIf playerTemp.AttitudeC <= 10 Or playerTemp.AttitudeT <= 10 Or playerTemp.AttitudeO <= 5 Then 
            tTemp = Int(tTemp * 0.65)
        ElseIf playerTemp.AttitudeC <= 15 Or playerTemp.AttitudeT <= 15 Or playerTemp.AttitudeO <= 5 Then 
            tTemp = Int(tTemp * 0.75)
        ElseIf playerTemp.AttitudeC <= 20 Or playerTemp.AttitudeT <= 20 Or playerTemp.AttitudeO <= 5 Then 
            tTemp = Int(tTemp * 0.8)
        ElseIf playerTemp.AttitudeC <= 30 Or playerTemp.AttitudeT <= 30 Or playerTemp.AttitudeO <= 5 Then 
            tTemp = Int(tTemp * 0.9)
        End If
        ' Floor of 2, so even the weakest player adds something to the ValueCheckTrade sums.
        If tTemp < 2 Then tTemp = 2
        playerTemp = Nothing
        GetScore = tTemp
    End Function
    ''' <summary>
    ''' Returns the last contract year from 2 to 7 that has a positive salary, or 1 when no later
    ''' year is set. It checks from year 7 downward, so zero years in between do not stop it.
    ''' </summary>
    Public Function GetYears(ByRef iId As Short) As Short
        Dim i As Short
        Dim playerTemp As clsPlayer

        playerTemp = PlayerList.Item(CStr(iId))

        If playerTemp.GetContractYear(7) > 0 Then
            i = 7
        ElseIf playerTemp.GetContractYear(6) > 0 Then 
            i = 6
        ElseIf playerTemp.GetContractYear(5) > 0 Then 
            i = 5
        ElseIf playerTemp.GetContractYear(4) > 0 Then 
            i = 4
        ElseIf playerTemp.GetContractYear(3) > 0 Then 
            i = 3
        ElseIf playerTemp.GetContractYear(2) > 0 Then 
            i = 2
        Else
            i = 1
        End If
        playerTemp = Nothing
        GetYears = i
    End Function
    ''' <summary>
    ''' Returns 1 when the player may be traded and 0 when he has no team (TeamID 0) or when one of
    ''' the 90-, 60- or 30-day no-trade flags is set while the matching league rule is on.
    ''' </summary>
    Public Function GetEligible(ByRef iId As Short) As Short
        Dim iEligible As Short
        Dim playerTemp As clsPlayer
        playerTemp = PlayerList.Item(CStr(iId))
        iEligible = 1
        ' flag = rule And rule = True reduces to both being True, so a set flag is ignored while
        ' its rule is off.
        If playerTemp.NinetyDayNoTrade = League.NinetyDayRule And League.NinetyDayRule = True Then
            iEligible = 0
        ElseIf playerTemp.SixtyDayNoTrade = League.SixtyDayRule And League.SixtyDayRule = True Then 
            iEligible = 0
        ElseIf playerTemp.ThirtyDayNoTrade = League.ThirtyDayRule And League.ThirtyDayRule = True Then 
            iEligible = 0
        End If
        If playerTemp.TeamID = 0 Then
            iEligible = 0
        End If
        playerTemp = Nothing
        GetEligible = iEligible
    End Function
	
	''' <summary>
	''' Checks a salary swap where team 1 sends lSalary1 and receives lSalary2, with lCap1 and lCap2
	''' as the teams' cap room. It returns 1 when the swap is allowed. In FinanceModel 0, a positive
	''' result is how far team 1's intake exceeds its limit, and a negative result is team 2's
	''' overshoot, negated. FinanceModel 1 returns 10000 if either team would end below zero cap
	''' room. Any other model returns 1.
	''' </summary>
	Public Function SalaryCheckTrade(ByRef lSalary1 As Integer, ByRef lSalary2 As Integer, ByRef lCap1 As Integer, ByRef lCap2 As Integer) As Integer
		Dim i As Integer
		Dim lValue1 As Integer
		lValue1 = 0
		i = 1
		
		If League.FinanceModel = 0 Then
			' Team 1 at or over the cap may take in at most 125 percent of what it sends plus
			' 100000. Example: sending 1,000,000 allows 1,350,000, so receiving 1,500,000 returns
			' 150000.
			If lCap1 <= 0 Then
				lValue1 = 1.25 * lSalary1 + 100000
				If lSalary2 > lValue1 Then
					i = lSalary2 - lValue1
				End If
			Else
				' Team 1 under the cap may absorb its cap room plus 100000 on top of what it
				' sends. If that fails, the 125 percent rule above still gets a chance.
				lValue1 = lCap1 + 100000 + lSalary1
				If lSalary2 > lValue1 Then
					lValue1 = 1.25 * lSalary1 + 100000
					If lSalary2 > lValue1 Then
						i = lSalary2 - lValue1
					End If
				End If
			End If
			' Same limits for team 2's intake. A failure here overwrites any team-1 result with a
			' negative figure, so MakeTrade treats it as iTeam2 taking on too much.
			If lCap2 <= 0 Then
				lValue1 = 1.25 * lSalary2 + 100000
				If lSalary1 > lValue1 Then
					i = lValue1 - lSalary1
				End If
			Else
				lValue1 = lCap2 + 100000 + lSalary2
				If lSalary1 > lValue1 Then
					If lSalary1 > lValue1 Then
						i = lValue1 - lSalary1
					End If
				End If
			End If
		ElseIf League.FinanceModel = 1 Then
			' FinanceModel 1 skips the 125 percent rules and only requires each team's room, minus
			' its intake plus its outflow, to stay at zero or above. Example: room of 500,000
			' taking 2,000,000 for 1,000,000 leaves -500,000 and returns 10000.
			If lCap1 - lSalary2 + lSalary1 < 0 Then
				i = 10000
			End If
			If lCap2 - lSalary1 + lSalary2 < 0 Then
				i = 10000
			End If
		End If
		SalaryCheckTrade = i
	End Function
	
	''' <summary>
	''' Sums GetScore over the non-empty slots of each side. It returns 1 when team 1's total is at
	''' least 98 percent and below 105 percent of team 2's total; otherwise it returns team 2's
	''' total minus team 1's, which is positive when team 1 gives too little.
	''' </summary>
	Public Function ValueCheckTrade(ByRef Trade1() As Short, ByRef Trade2() As Short) As Short
		Dim iTemp As Short
		Dim iValue1 As Short
		Dim iValue2 As Short
		iValue1 = 0
		iValue2 = 0
        For iTemp = 1 To 5
            If Trade1(iTemp) > 0 Then iValue1 = iValue1 + GetScore(Trade1(iTemp))
            If Trade2(iTemp) > 0 Then iValue2 = iValue2 + GetScore(Trade2(iTemp))
        Next iTemp
		' Example: totals of 50 against 60 fail the 98 percent test (58.8) and return 10. Totals
		' of 60 against 50 pass it but reach 105 percent (52.5) and return -10. Totals of 51
		' against 50 return 1.
		If iValue1 >= 0.98 * iValue2 Then
			If iValue1 >= 1.05 * iValue2 Then
				ValueCheckTrade = iValue2 - iValue1
			Else
				ValueCheckTrade = 1
			End If
		Else
			ValueCheckTrade = iValue2 - iValue1
		End If
	End Function
	
	''' <summary>
	''' Compares only the single most valuable asset on each side and rejects the deal when team 2's
	''' best beats team 1's best by more than 15. Players are valued by GetScore and picks by
	''' GetPickValue for the giving team. Code 10001 is read as a first-round pick and any other
	''' pick code as a second-round pick.
	''' </summary>
	Public Function FinalValueCheckTrade(ByRef Trade1() As Short, ByRef Trade2() As Short, ByRef iTeam1 As Short, ByRef iTeam2 As Short) As Boolean
        Dim iTemp As Short
        Dim iValue1 As Short
        Dim iValue2 As Short
        iValue1 = 0
        iValue2 = 0
        For iTemp = 1 To 5
            If Trade1(iTemp) > 0 Then
                If Trade1(iTemp) < 10000 Then
                    If GetScore(Trade1(iTemp)) > iValue1 Then iValue1 = GetScore(Trade1(iTemp))
                ElseIf Trade1(iTemp) = 10001 Then 
                    If GetPickValue(iTeam1, 1, 0, 0) > iValue1 Then iValue1 = GetPickValue(iTeam1, 1, 0, 0)
                Else
                    If GetPickValue(iTeam1, 2, 0, 0) > iValue1 Then iValue1 = GetPickValue(iTeam1, 2, 0, 0)
                End If
            End If
            If Trade2(iTemp) > 0 Then
                If Trade2(iTemp) < 10000 Then
                    If GetScore(Trade2(iTemp)) > iValue2 Then iValue2 = GetScore(Trade2(iTemp))
                ElseIf Trade2(iTemp) = 10001 Then 
                    If GetPickValue(iTeam2, 1, 0, 0) > iValue2 Then iValue2 = GetPickValue(iTeam2, 1, 0, 0)
                Else
                    If GetPickValue(iTeam2, 2, 0, 0) > iValue2 Then iValue2 = GetPickValue(iTeam2, 2, 0, 0)
                End If
            End If
        Next iTemp
        ' Example: a best asset given of 40 against a best received of 60 differs by 20 and fails;
        ' 50 against 60 passes.
        If iValue2 - iValue1 > 15 Then
            FinalValueCheckTrade = False
        Else
            FinalValueCheckTrade = True
        End If
    End Function
    ''' <summary>
    ''' Returns 1 when this module's rules let the player be traded, and 0 otherwise. The contract
    ''' length must suit his GetScore band, he must be healthy, and his team must have at least one
    ''' other player at his position. The checks run in sequence, and each one can only lower the
    ''' result.
    ''' </summary>
    Public Function AuditContract(ByRef iPId As Short) As Short
        Dim p As Short
        Dim y As Short
        Dim x As Short
        Dim bValid As Boolean
        Dim lValue As Double
        Dim iYears As Short
        Dim iTeamID As Short
        Dim iPos As Short
        Dim iTemp As Short
        Dim iTotal As Short
        iTotal = 0
        AuditContract = 1
        lValue = GetScore(iPId)
        iYears = GetYears(iPId)
        ' Allowed contract length by score: 55 to 90 allows up to 5 years, and longer only for a
        ' score of 65 or more at age 28 or under. 21 to 54 allows 3 years, 10 to 20 allows 2, and
        ' under 10 allows 1. Above 90, any length is allowed. Example: a score of 60 on 6 years
        ' fails, while a score of 70 on 6 years at age 27 passes.
        If lValue >= 55 And lValue <= 90 Then
            If iYears > 5 Then
                If lValue >= 65 Then
                    If PlayerList.Item(iPId).Age > 28 Then
                        AuditContract = 0
                    End If
                Else
                    AuditContract = 0
                End If
            End If
        ElseIf lValue >= 21 And lValue <= 54 Then 
            If iYears > 3 Then
                AuditContract = 0
            End If
        ElseIf lValue >= 10 And lValue <= 20 Then 
            If iYears > 2 Then
                AuditContract = 0
            End If
        ElseIf lValue < 10 Then 
            If iYears > 1 Then
                AuditContract = 0
            End If
        End If
        ' Any remaining injury time blocks the trade.
        If PlayerList.Item(iPId).TimeInjured > 0 Then
            AuditContract = 0
        End If
        ' Counts the players at his position on his own team, himself included. A count of 1 or
        ' less rejects him, as does having no team, which leaves the count at 0. This check keeps
        ' a team from trading its last player at a position.
        iTeamID = PlayerList.Item(iPId).TeamID
        iPos = PlayerList.Item(iPId).Position
        iTotal = 0
        If iTeamID > 0 Then
            For p = 1 To TeamList.Item(iTeamID).NumPlayers
                y = TeamList.Item(iTeamID).GetCurrentPlayers(p)
                With PlayerList.Item(y)
                    If .Position = iPos Then
                        iTotal = iTotal + 1
                    End If
                End With
            Next p
        End If
        If iTotal <= 1 Then
            AuditContract = 0
        End If
    End Function
    ''' <summary>
    ''' Finds the team whose round-iRound pick is held by iTeamId and values it from that original
    ''' team's DraftRank share of the league. First rounds (1 and 3) range from 110 down to 35, and
    ''' second rounds (2 and 4) from 8 down to 0. Returns 0 when there is no match. As side effects
    ''' it stores the original team in iPickOwner and iOrigTeam and a season in iSeasonId; every
    ''' caller here passes literal zeros, so only iPickOwner carries the result out.
    ''' </summary>
    Public Function GetPickValue(ByRef iTeamId As Short, ByRef iRound As Short, ByRef iSeasonId As Short, ByRef iOrigTeam As Short) As Short
        Dim p As Short
        Dim y As Short
        Dim iTotal As Short
        Dim iPick As Short
        iTotal = League.NumTeams
        GetPickValue = 0
        ' Only the pass where p equals iRound does any work; a round outside 1 to 4 matches
        ' nothing and returns 0.
        For p = 1 To 4
            If p = iRound Then
                For y = 1 To iTotal
                    ' Each team y is tested. When several teams' picks in this round are held by
                    ' iTeamId, the last one in TeamList order sets both the value and the owner.
                    If TeamList.Item(y).GetDraftPicks(p) = iTeamId Then
                        ' On GameDate 9, rounds 1 and 2 fall in the current season and rounds 3
                        ' and 4 in the next. On any other day, each falls one season later.
                        If League.GameDate <> 9 Then
                            If p <= 2 Then
                                iSeasonId = League.SeasonID + 1
                            ElseIf p > 2 Then 
                                iSeasonId = League.SeasonID + 2
                            End If
                        Else
                            If p <= 2 Then
                                iSeasonId = League.SeasonID + 0
                            ElseIf p > 2 Then 
                                iSeasonId = League.SeasonID + 1
                            End If
                        End If
                        ' Example with 30 teams: DraftRank 1 gives 110 in a first round. Rank 6
                        ' gives 6/30 = 0.2, which is worth 80. Rank 28 gives about 0.93, which is
                        ' worth 35. In a second round the same ranks give 8, 6 and 0.
                        If p = 1 Or p = 3 Then
                            If TeamList.Item(y).DraftRank = 1 Then
                                GetPickValue = 110
                            ElseIf TeamList.Item(y).DraftRank / iTotal <= 0.17 Then 
                                GetPickValue = 100
                            ElseIf TeamList.Item(y).DraftRank / iTotal > 0.17 And TeamList.Item(y).DraftRank / iTotal <= 0.34 Then 
                                GetPickValue = 80
                            ElseIf TeamList.Item(y).DraftRank / iTotal > 0.34 And TeamList.Item(y).DraftRank / iTotal <= 0.51 Then 
                                GetPickValue = 65
                            ElseIf TeamList.Item(y).DraftRank / iTotal > 0.51 And TeamList.Item(y).DraftRank / iTotal <= 0.68 Then 
                                GetPickValue = 50
                            ElseIf TeamList.Item(y).DraftRank / iTotal > 0.68 And TeamList.Item(y).DraftRank / iTotal <= 0.85 Then 
                                GetPickValue = 40
                            Else
                                GetPickValue = 35
                            End If
                        Else
                            If TeamList.Item(y).DraftRank / iTotal <= 0.17 Then
                                GetPickValue = 8
                            ElseIf TeamList.Item(y).DraftRank / iTotal > 0.17 And TeamList.Item(y).DraftRank / iTotal <= 0.34 Then 
                                GetPickValue = 6
                            ElseIf TeamList.Item(y).DraftRank / iTotal > 0.34 And TeamList.Item(y).DraftRank / iTotal <= 0.51 Then 
                                GetPickValue = 4
                            ElseIf TeamList.Item(y).DraftRank / iTotal > 0.51 And TeamList.Item(y).DraftRank / iTotal <= 0.68 Then 
                                GetPickValue = 3
                            ElseIf TeamList.Item(y).DraftRank / iTotal > 0.68 And TeamList.Item(y).DraftRank / iTotal <= 0.85 Then 
                                GetPickValue = 2
                            Else
                                GetPickValue = 0
                            End If
                        End If
                        ' Records the pick's original team for CompleteTrade, which reassigns that
                        ' team's pick slot.
                        iOrigTeam = y
                        iPickOwner = iOrigTeam
                    End If
                Next y
            End If
        Next p
    End Function
    ''' <summary>
    ''' Executes an agreed package in which iTeam1 gives Trade1 and iTeam2 gives Trade2. It logs the
    ''' deal, detaches departing players, hands over picks, and adds arriving players or releases
    ''' them when the receiver is full. It then fixes payrolls, depth charts, jerseys and roster
    ''' sizes. Player IDs are below 10000, and pick codes are 10000 plus a pick slot. With bHuman
    ''' True each pick's original team comes from frmTrades.GetOwner; otherwise it comes from
    ''' iPickOwner. The working save database is opened once and closed after both sides are
    ''' written.
    ''' </summary>
    Public Sub CompleteTrade(ByRef iTeam1 As Short, ByRef iTeam2 As Short, ByRef Trade1() As Short, ByRef Trade2() As Short, ByRef bHuman As Boolean)
        Dim p As Short
        Dim y As Short
        Dim x As Short
        Dim j As Short
        Dim t As Short
        Dim w As Short
        Dim k As Short
        Dim B As Short
        Dim E As Short
        Dim OrgP As Short
        Dim OrgT As Short
        Dim Mins As Short
        Dim FGA As Short
        Dim FGM As Short
        Dim FTA As Short
        Dim FTM As Short
        Dim FG3PA As Short
        Dim FG3PM As Short
        Dim Points As Short
        Dim Assists As Short
        Dim ORebs As Short
        Dim DRebs As Short
        Dim Steals As Short
        Dim Blocks As Short
        Dim Turnovers As Short
        Dim DQ As Short
        Dim DoubleDoubles As Short
        Dim TripleDoubles As Short
        Dim Rookie As Short
        Dim Free As Short
        Dim Bird As Short
        Dim Early As Short
        Dim Misc As Short
        Dim bPick As Short
        Dim lSalary1 As Integer
        Dim lSalary2 As Integer
        Dim lCapRoom As Integer
        Dim iCapStat As Short
        Dim bError As Boolean
        Dim iDate As Integer
        Dim lValue1 As Integer
        Dim lValue2 As Integer
        Dim sTemp As String
        Dim sTeam1 As String
        Dim sTeam2 As String
        Dim sAction As String
        Dim sAction2 As String
        Dim sLine1 As String
        Dim sLine2 As String
        Dim iJersey As Short
        Dim bJersey As Boolean
        Dim o As New CRosterSetup
        Dim iSeason As Short
        Dim clsTrans As New clsTransaction
        Dim OA1 As DAO.Database
        Dim DSR1 As DAO.Recordset
        Dim qdStats As DAO.QueryDef
        iSeason = League.SeasonID
        ' SalaryCap is read once here and used for both teams' cap room at the end.
        lCapRoom = League.SalaryCap
        sTeam1 = TeamList.Item(iTeam1).GetTeamName
        sTeam2 = TeamList.Item(iTeam2).GetTeamName
        sAction = ""
        sAction2 = ""
        sLine1 = "" 'sends the deal to the news window
        sLine2 = ""
        ' Builds the news text for Trade1. Picks appear as a season plus round with the giving
        ' team's abbreviation, and players appear as a position label and name.
        For p = 1 To 5
            sTemp = ""
            ' The pick season depends on GameDate and slot. After day 9, slots 1 and 2 are next
            ' season, slots 3 and 4 two seasons out, and slot 5 and above three seasons out; on
            ' day 9 or earlier each is one season sooner. Example: in season 5 on day 20, slot 3
            ' shows as 7.
            If Trade1(p) > 10000 Then
                If League.GameDate > 9 Then
                    If Trade1(p) - 10000 <= 2 Then
                        sTemp = CStr(League.SeasonID + 1)
                    ElseIf Trade1(p) - 10000 > 2 And Trade1(p) - 10000 <= 4 Then  'this is handling future picks, so it can
                        sTemp = CStr(League.SeasonID + 2)   'send the correct season for the pick
                    ElseIf Trade1(p) - 10000 > 4 Then 
                        sTemp = CStr(League.SeasonID + 3)
                    End If
                Else
                    If Trade1(p) - 10000 <= 2 Then
                        sTemp = CStr(League.SeasonID + 0)
                    ElseIf Trade1(p) - 10000 > 2 And Trade1(p) - 10000 <= 4 Then 
                        sTemp = CStr(League.SeasonID + 1)
                    ElseIf Trade1(p) - 10000 > 4 Then 
                        sTemp = CStr(League.SeasonID + 2)
                    End If
                End If
                ' Odd slots 1, 3 and 5 are labelled first-round picks, and every other slot
                ' second-round.
                If Trade1(p) - 10000 = 1 Or Trade1(p) - 10000 = 3 Or Trade1(p) - 10000 = 5 Then
                    ' round 1 pick
                    sTemp = sTemp & " 1st round pick(" & TeamList.Item(iTeam1).GetTeamAbbrev & ")"
                Else
                    sTemp = sTemp & " 2nd round pick(" & TeamList.Item(iTeam1).GetTeamAbbrev & ")"
                End If
            ElseIf Trade1(p) > 0 Then 
                If PlayerList.Item(Trade1(p)).Position = 1 Then
                    sTemp = "PG"
                ElseIf PlayerList.Item(Trade1(p)).Position = 2 Then 
                    sTemp = "SG"
                ElseIf PlayerList.Item(Trade1(p)).Position = 3 Then 
                    sTemp = "SF"
                ElseIf PlayerList.Item(Trade1(p)).Position = 4 Then 
                    sTemp = "PF"
                ElseIf PlayerList.Item(Trade1(p)).Position = 5 Then 
                    sTemp = "C"
                End If
                ' lSalary1 totals the first-year salary iTeam1 sends, read before any contract is
                ' zeroed further down.
                lSalary1 = lSalary1 + PlayerList.Item(Trade1(p)).GetContractYear(1)
                sTemp = sTemp & " " & PlayerList.Item(Trade1(p)).GetFirstName & " " & PlayerList.Item(Trade1(p)).GetLastName
            End If
            ' The first item gets a leading space and later ones a comma, so the line reads like "
            ' PG First Last, C First Last".
            If sLine1 = "" And sTemp <> "" Then
                sLine1 = sLine1 & " " & sTemp
            ElseIf sTemp <> "" Then 
                sLine1 = sLine1 & ", " & sTemp
            End If
        Next p
        For p = 1 To 5
            sTemp = ""
            If Trade2(p) > 10000 Then
                If League.GameDate > 9 Then
                    If Trade2(p) - 10000 <= 2 Then
                        sTemp = CStr(League.SeasonID + 1)
                    ElseIf Trade2(p) - 10000 > 2 And Trade2(p) - 10000 <= 4 Then 
                        sTemp = CStr(League.SeasonID + 2)
                    ElseIf Trade2(p) - 10000 > 4 Then 
                        sTemp = CStr(League.SeasonID + 3)
                    End If
                Else
                    If Trade2(p) - 10000 <= 2 Then
                        sTemp = CStr(League.SeasonID + 0)
                    ElseIf Trade2(p) - 10000 > 2 And Trade2(p) - 10000 <= 4 Then 
                        sTemp = CStr(League.SeasonID + 1)
                    ElseIf Trade2(p) - 10000 > 4 Then 
                        sTemp = CStr(League.SeasonID + 2)
                    End If
                End If
                If Trade2(p) - 10000 = 1 Or Trade2(p) - 10000 = 3 Or Trade2(p) - 10000 = 5 Then
                    'round 1 pick
                    sTemp = sTemp & " 1st round pick(" & TeamList.Item(iTeam2).GetTeamAbbrev & ")"
                Else
                    sTemp = sTemp & " 2nd round pick(" & TeamList.Item(iTeam2).GetTeamAbbrev & ")"
                End If
            ElseIf Trade2(p) > 0 Then
                If PlayerList.Item(Trade2(p)).Position = 1 Then
                    sTemp = "PG"
                ElseIf PlayerList.Item(Trade2(p)).Position = 2 Then 
                    sTemp = "SG"
                ElseIf PlayerList.Item(Trade2(p)).Position = 3 Then 
                    sTemp = "SF"
                ElseIf PlayerList.Item(Trade2(p)).Position = 4 Then 
                    sTemp = "PF"
                ElseIf PlayerList.Item(Trade2(p)).Position = 5 Then 
                    sTemp = "C"
                End If
                lSalary2 = lSalary2 + PlayerList.Item(Trade2(p)).GetContractYear(1)
                sTemp = sTemp & " " & PlayerList.Item(Trade2(p)).GetFirstName & " " & PlayerList.Item(Trade2(p)).GetLastName
            End If
            If sLine2 = "" And sTemp <> "" Then
                sLine2 = sLine2 & " " & sTemp
            ElseIf sTemp <> "" Then 
                sLine2 = sLine2 & ", " & sTemp
            End If
        Next p
        ' During the draft, the trade is also shown on the draft screen.
        If frmCollegeDraft.Visible = True Then
            frmCollegeDraft.ShowTrade(iTeam1, iTeam2, sLine1, sLine2)
        End If
        ' Two phrasings, one from each team's side. The second is written to the Transactions rows
        ' of Trade2 players.
        sAction = sTeam1 & " trade" & sLine1 & " for " & sTeam2 & sLine2
        sAction2 = sTeam2 & " trade" & sLine2 & " for " & sTeam1 & sLine1
        ' Only iTeam1's phrasing goes into the in-memory TransactionList.
        clsTrans = New clsTransaction
        clsTrans.GameDate = League.GameDate
        clsTrans.TeamID = iTeam1
        clsTrans.Season = League.SeasonID
        clsTrans.SetAction(sAction)
        TransactionList.Add(clsTrans)
        ' Raises DAO's lock limit before the many record writes. The database is then opened
        ' exclusively and read-write.
        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        OA1 = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
        ' The first loop detaches each departing player. He is marked untradeable for 60 days and
        ' taken off the trade block. He is removed from the giving roster, and from the affiliate
        ' roster if inactive, and each move is logged.
        For p = 1 To 5
            If Trade1(p) > 0 And Trade1(p) < 10000 Then
                PlayerList.Item(Trade1(p)).TeamID = iTeam2
                ' SixtyDayNoTrade with 60 days left makes GetEligible reject the player while the
                ' league's sixty-day rule is on.
                PlayerList.Item(Trade1(p)).SixtyDayNoTrade = True
                PlayerList.Item(Trade1(p)).DaysLeftUntilTradeable = 60
                PlayerList.Item(Trade1(p)).TradeBlock = False
                ' Removes the ID by shifting slots y+1 to 20 down by one and zeroing slot 20.
                ' Setting y to 20 ends the search after the first hit. Example: [5, 8, 12, 0, ...]
                ' without 8 becomes [5, 12, 0, ...].
                For y = 1 To 20
                    If TeamList.Item(iTeam1).GetCurrentPlayers(y) = Trade1(p) Then
                        For j = y To 19
                            TeamList.Item(iTeam1).SetCurrentPlayers(TeamList.Item(iTeam1).GetCurrentPlayers(j + 1), j)
                        Next j
                        TeamList.Item(iTeam1).SetCurrentPlayers(0, 20)
                        y = 20
                    End If
                Next y
                ' NumPlayers drops by one per removed player, because the arrival code below
                ' appends at slot NumPlayers after incrementing it.
                TeamList.Item(iTeam1).NumPlayers = TeamList.Item(iTeam1).NumPlayers - 1
                ' An inactive player is also listed on the affiliate team (AffilID). He is made
                ' active and cleared from its first 15 roster and depth slots, and the affiliate's
                ' counts drop.
                If PlayerList.Item(Trade1(p)).Inactive Then
                    PlayerList.Item(Trade1(p)).Inactive = False
                    TeamList.Item(iTeam1).NumInactive = TeamList.Item(iTeam1).NumInactive - 1
                    TeamList.Item(TeamList.Item(iTeam1).AffilID).NumPlayers = TeamList.Item(TeamList.Item(iTeam1).AffilID).NumPlayers - 1
                    For y = 1 To 15
                        If TeamList.Item(TeamList.Item(iTeam1).AffilID).GetCurrentPlayers(y) = Trade1(p) Then
                            For j = y To 19
                                TeamList.Item(TeamList.Item(iTeam1).AffilID).SetCurrentPlayers(TeamList.Item(TeamList.Item(iTeam1).AffilID).GetCurrentPlayers(j + 1), j)
                            Next j
                            TeamList.Item(TeamList.Item(iTeam1).AffilID).SetCurrentPlayers(0, 20)
                        End If
                        If TeamList.Item(TeamList.Item(iTeam1).AffilID).GetDepthChart(y) = Trade1(p) Then
                            TeamList.Item(TeamList.Item(iTeam1).AffilID).SetDepthChart(0, y)
                        End If
                    Next y
                    ' The affiliate's roster setup is rebuilt unless UserLoaded runs that team. In
                    ' LocalMode this is judged by coach ID, where a coach ID of 0 counts as not
                    ' the user; otherwise it is judged by GMID.
                    If League.LocalMode = True Then
                        If TeamList.Item(TeamList.Item(iTeam1).AffilID).GetCoachID(1) > 0 Then
                            If TeamList.Item(TeamList.Item(iTeam1).AffilID).GetCoachID(1) <> UserLoaded Then
                                o.Initialize(TeamList.Item(iTeam1).AffilID, False)
                            End If
                        Else
                            o.Initialize(TeamList.Item(iTeam1).AffilID, False)
                        End If
                    Else
                        If TeamList.Item(TeamList.Item(iTeam1).AffilID).GMID <> UserLoaded Then
                            o.Initialize(TeamList.Item(iTeam1).AffilID, False)
                        End If
                    End If
                End If
                ' Writes one Transactions row per moving player, stamped with the day, the season,
                ' the giving team and the trade text plus ConvertDate's date.
                DSR1 = OA1.OpenRecordset("Transactions")
                DSR1.AddNew()
                DSR1.Fields("PlayerID").Value = PlayerList.Item(Trade1(p)).UniqueID
                DSR1.Fields("PlayerName").Value = PlayerList.Item(Trade1(p)).GetFirstName & " " & PlayerList.Item(Trade1(p)).GetLastName
                DSR1.Fields("Day").Value = League.GameDate
                DSR1.Fields("Season").Value = League.SeasonID
                DSR1.Fields("Transaction").Value = sAction & " (" & ConvertDate(League.GameDate) & ")"
                DSR1.Fields("TeamID").Value = TeamList.Item(iTeam1).TeamID
                DSR1.Update()
                DSR1.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(DSR1)
            End If
            ' Same detachment for players leaving iTeam2; their final TeamID is set in the arrival
            ' loop further down.
            If Trade2(p) > 0 And Trade2(p) < 10000 Then
                PlayerList.Item(Trade2(p)).TeamID = iTeam2
                PlayerList.Item(Trade2(p)).SixtyDayNoTrade = True
                PlayerList.Item(Trade2(p)).DaysLeftUntilTradeable = 60
                PlayerList.Item(Trade2(p)).TradeBlock = False
                For y = 1 To 20
                    If TeamList.Item(iTeam2).GetCurrentPlayers(y) = Trade2(p) Then
                        For j = y To 19
                            TeamList.Item(iTeam2).SetCurrentPlayers(TeamList.Item(iTeam2).GetCurrentPlayers(j + 1), j)
                        Next j
                        TeamList.Item(iTeam2).SetCurrentPlayers(0, 20)
                        y = 20
                    End If
                Next y
                TeamList.Item(iTeam2).NumPlayers = TeamList.Item(iTeam2).NumPlayers - 1
                If PlayerList.Item(Trade2(p)).Inactive Then
                    PlayerList.Item(Trade2(p)).Inactive = False
                    TeamList.Item(iTeam2).NumInactive = TeamList.Item(iTeam2).NumInactive - 1
                    TeamList.Item(TeamList.Item(iTeam2).AffilID).NumPlayers = TeamList.Item(TeamList.Item(iTeam2).AffilID).NumPlayers - 1
                    For y = 1 To 15
                        If TeamList.Item(TeamList.Item(iTeam2).AffilID).GetCurrentPlayers(y) = Trade2(p) Then
                            For j = y To 19
                                TeamList.Item(TeamList.Item(iTeam2).AffilID).SetCurrentPlayers(TeamList.Item(TeamList.Item(iTeam2).AffilID).GetCurrentPlayers(j + 1), j)
                            Next j
                            TeamList.Item(TeamList.Item(iTeam2).AffilID).SetCurrentPlayers(0, 20)
                        End If
                        If TeamList.Item(TeamList.Item(iTeam2).AffilID).GetDepthChart(y) = Trade2(p) Then
                            TeamList.Item(TeamList.Item(iTeam2).AffilID).SetDepthChart(0, y)
                        End If
                    Next y
                    If League.LocalMode = True Then
                        If TeamList.Item(TeamList.Item(iTeam2).AffilID).GetCoachID(1) > 0 Then
                            If TeamList.Item(TeamList.Item(iTeam2).AffilID).GetCoachID(1) <> UserLoaded Then
                                o.Initialize(TeamList.Item(iTeam2).AffilID, False)
                            End If
                        Else
                            o.Initialize(TeamList.Item(iTeam2).AffilID, False)
                        End If
                    Else
                        If TeamList.Item(TeamList.Item(iTeam2).AffilID).GMID <> UserLoaded Then
                            o.Initialize(TeamList.Item(iTeam2).AffilID, False)
                        End If
                    End If
                End If
                DSR1 = OA1.OpenRecordset("Transactions")
                DSR1.AddNew()
                DSR1.Fields("PlayerID").Value = PlayerList.Item(Trade2(p)).UniqueID
                DSR1.Fields("PlayerName").Value = PlayerList.Item(Trade2(p)).GetFirstName & " " & PlayerList.Item(Trade2(p)).GetLastName
                DSR1.Fields("Day").Value = League.GameDate
                DSR1.Fields("Season").Value = League.SeasonID
                DSR1.Fields("Transaction").Value = sAction2 & " (" & ConvertDate(League.GameDate) & ")"
                DSR1.Fields("TeamID").Value = TeamList.Item(iTeam2).TeamID
                DSR1.Update()
                DSR1.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(DSR1)
            End If
        Next p
        ' The second loop hands Trade1 over to iTeam2. Picks are re-pointed, and players join the
        ' roster or are released if it is full.
        For p = 1 To 5
            If Trade1(p) > 10000 Then
                ' This call also refreshes iPickOwner with the original team whose pick iTeam1
                ' holds in that slot, which the Else branch reads next.
                lValue1 = GetPickValue(iTeam1, Trade1(p) - 10000, 0, 0)
                If bHuman Then
                    ' For human trades, the trade screen supplies the original team of the pick in
                    ' Trade1 slot p.
                    TeamList.Item(frmTrades.GetOwner(p, 1)).SetDraftPicks(iTeam2, Trade1(p) - 10000)
                Else
                    TeamList.Item(iPickOwner).SetDraftPicks(iTeam2, Trade1(p) - 10000)
                End If
            ElseIf Trade1(p) > 0 Then 'it is a player
                PlayerList.Item(Trade1(p)).TeamID = iTeam2
                ' A computer-managed receiver that already has 20 or more players releases the
                ' arriving player at once instead of rostering him.
                If TeamList.Item(iTeam2).NumPlayers >= 20 And (TeamList.Item(iTeam2).HumanOwned = False Or League.AutoManage = True) Then
                    For t = 1 To GetYears(Trade1(p))
                        ' FinanceModel 0: each contract year up to GetYears moves in full to the
                        ' receiver's cut salary, and the contract is cleared.
                        If League.FinanceModel = 0 Then
                            TeamList.Item(iTeam2).TotalCutSalary = TeamList.Item(iTeam2).TotalCutSalary + PlayerList.Item(Trade1(p)).GetContractYear(t)
                            TeamList.Item(iTeam2).SetCutSalary(TeamList.Item(iTeam2).GetCutSalary(t) + PlayerList.Item(Trade1(p)).GetContractYear(t), t)
                            PlayerList.Item(Trade1(p)).SetContractYear(0, t)
                            PlayerList.Item(Trade1(p)).SetOptionType(0, t)
                        ElseIf League.FinanceModel = 1 Then 
                            ' FinanceModel 1: year 1 comes off TeamSalary and cap room is
                            ' recomputed, while later years add half (truncated) to cut salary.
                            ' Example: years of 2,000,000 and 1,000,000 lower TeamSalary by
                            ' 2,000,000 and add 500,000 to cut salary.
                            If t = 1 Then
                                TeamList.Item(iTeam2).TeamSalary = TeamList.Item(iTeam2).TeamSalary - PlayerList.Item(Trade1(p)).GetContractYear(1)
                                TeamList.Item(iTeam2).CapStatus = League.SalaryCap - TeamList.Item(iTeam2).TeamSalary
                            Else
                                TeamList.Item(iTeam2).TotalCutSalary = TeamList.Item(iTeam2).TotalCutSalary + Int(PlayerList.Item(Trade1(p)).GetContractYear(t) / 2)
                                TeamList.Item(iTeam2).SetCutSalary(TeamList.Item(iTeam2).GetCutSalary(t) + Int(PlayerList.Item(Trade1(p)).GetContractYear(t) / 2), t)
                            End If
                            PlayerList.Item(Trade1(p)).SetContractYear(0, t)
                            PlayerList.Item(Trade1(p)).SetOptionType(0, t)
                        End If
                    Next t
                    'for cpu teams now
                    PlayerList.Item(Trade1(p)).TeamID = 0
                    ' Clears the contract fields so the player becomes a free agent with TeamID 0,
                    ' which is set just above.
                    PlayerList.Item(Trade1(p)).ContractYearsLeft = 0
                    PlayerList.Item(Trade1(p)).ContractYears = 0
                    PlayerList.Item(Trade1(p)).ContractValue = 0
                    PlayerList.Item(Trade1(p)).BirdYears = 0
                    PlayerList.Item(Trade1(p)).Inactive = False
                    PlayerList.Item(Trade1(p)).Exception = False
                    PlayerList.Item(Trade1(p)).RookieOptionAvailable = False
                    sTemp = ""
                    If PlayerList.Item(Trade1(p)).Position = 1 Then
                        sTemp = "PG"
                    ElseIf PlayerList.Item(Trade1(p)).Position = 2 Then 
                        sTemp = "SG"
                    ElseIf PlayerList.Item(Trade1(p)).Position = 3 Then 
                        sTemp = "SF"
                    ElseIf PlayerList.Item(Trade1(p)).Position = 4 Then 
                        sTemp = "PF"
                    ElseIf PlayerList.Item(Trade1(p)).Position = 5 Then 
                        sTemp = "C"
                    End If
                    ' The release is logged in memory and as a Transactions row under the
                    ' receiving team.
                    clsTrans = New clsTransaction
                    clsTrans.GameDate = League.GameDate
                    clsTrans.TeamID = iTeam2
                    clsTrans.Season = League.SeasonID
                    clsTrans.SetAction(sTemp & " " & PlayerList.Item(Trade1(p)).GetFirstName & " " & PlayerList.Item(Trade1(p)).GetLastName & " has been released by the " & TeamList.Item(iTeam2).GetTeamName)
                    TransactionList.Add(clsTrans)
                    DSR1 = OA1.OpenRecordset("Transactions")
                    DSR1.AddNew()
                    DSR1.Fields("PlayerID").Value = PlayerList.Item(Trade1(p)).UniqueID
                    DSR1.Fields("PlayerName").Value = PlayerList.Item(Trade1(p)).GetFirstName & " " & PlayerList.Item(Trade1(p)).GetLastName
                    DSR1.Fields("Day").Value = League.GameDate
                    DSR1.Fields("Season").Value = League.SeasonID
                    DSR1.Fields("Transaction").Value = "Released by the " & TeamList.Item(iTeam2).GetTeamName & " (" & ConvertDate(League.GameDate) & ")"
                    DSR1.Fields("TeamID").Value = TeamList.Item(iTeam2).TeamID
                    DSR1.Update()
                    DSR1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(DSR1)
                Else
                    ' The arrival is appended at slot NumPlayers after the increment. Attitudes
                    ' are then reset to 100, so GetScore's attitude cuts no longer apply to him.
                    TeamList.Item(iTeam2).NumPlayers = TeamList.Item(iTeam2).NumPlayers + 1
                    TeamList.Item(iTeam2).SetCurrentPlayers(Trade1(p), TeamList.Item(iTeam2).NumPlayers)
                    With PlayerList.Item(Trade1(p))
                        .AttitudeC = 100
                        .AttitudeT = 100
                        .AttitudeO = 100
                        .TradeBlock = False
                    End With
                    ' Accumulators for the totals already stored in this season's SeasonStats rows
                    ' for the player.
                    OrgP = 0
                    OrgT = 0
                    Mins = 0
                    FGA = 0
                    FGM = 0
                    FTA = 0
                    FTM = 0
                    FG3PA = 0
                    FG3PM = 0
                    Points = 0
                    Assists = 0
                    ORebs = 0
                    DRebs = 0
                    Steals = 0
                    Blocks = 0
                    Turnovers = 0
                    DQ = 0
                    DoubleDoubles = 0
                    TripleDoubles = 0
                    ' A parameterised query returns every SeasonStats row for this player and
                    ' season in league 1, and each column is summed across the rows.
                    qdStats = OA1.CreateQueryDef("", "PARAMETERS pPlayerID Long, pSeasonID Long; SELECT * FROM SeasonStats WHERE PlayerID = pPlayerID AND SeasonID = pSeasonID AND LeagueID = 1")
                    qdStats.Parameters("pPlayerID").Value = PlayerList.Item(Trade1(p)).UniqueID
                    qdStats.Parameters("pSeasonID").Value = League.SeasonID
                    DSR1 = qdStats.OpenRecordset()
                    Do While Not DSR1.EOF
                        OrgP = OrgP + DSR1.Fields("G").Value
                        OrgT = OrgT + DSR1.Fields("GS").Value
                        Mins = Mins + DSR1.Fields("Minutes").Value
                        FGA = FGA + DSR1.Fields("FGA").Value
                        FGM = FGM + DSR1.Fields("FGM").Value
                        FTA = FTA + DSR1.Fields("FTA").Value
                        FTM = FTM + DSR1.Fields("FTM").Value
                        FG3PA = FG3PA + DSR1.Fields("FG3PA").Value
                        FG3PM = FG3PM + DSR1.Fields("FG3PM").Value
                        Points = Points + DSR1.Fields("Points").Value
                        Assists = Assists + DSR1.Fields("Assists").Value
                        ORebs = ORebs + DSR1.Fields("ORebs").Value
                        DRebs = DRebs + DSR1.Fields("DRebs").Value
                        Blocks = Blocks + DSR1.Fields("Blocks").Value
                        Steals = Steals + DSR1.Fields("Steals").Value
                        Turnovers = Turnovers + DSR1.Fields("Turnovers").Value
                        DQ = DQ + DSR1.Fields("DQ").Value
                        DoubleDoubles = DoubleDoubles + DSR1.Fields("DoubleDoubles").Value
                        TripleDoubles = TripleDoubles + DSR1.Fields("TripleDoubles").Value
                        DSR1.MoveNext()
                    Loop
                    DSR1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(DSR1)
                    qdStats.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(qdStats)
                    If League.GameDate >= 134 Then 'initialize playoff stats records for new team player
                        ' From GameDate 134 on, a new SeasonStats row credits the old team
                        ' (sTeam1, iTeam1) with whatever CurrentStatsList holds beyond the rows
                        ' already stored.
                        DSR1 = OA1.OpenRecordset("SeasonStats")
                        DSR1.AddNew()
                        DSR1.Fields("SeasonID").Value = League.SeasonID
                        DSR1.Fields("LeagueID").Value = 1
                        DSR1.Fields("PlayerID").Value = PlayerList.Item(Trade1(p)).UniqueID
                        DSR1.Fields("PlayerName").Value = PlayerList.Item(Trade1(p)).GetFirstName & " " & PlayerList.Item(Trade1(p)).GetLastName
                        DSR1.Fields("Team").Value = sTeam1
                        DSR1.Fields("TeamID").Value = iTeam1
                        ' Example: 60 games in CurrentStatsList and 40 in the stored rows give a
                        ' 20-game row; points of 400 and 300 give 100 points and a PPG of 5.
                        DSR1.Fields("G").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).G - OrgP
                        DSR1.Fields("GS").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).GS - OrgT
                        DSR1.Fields("Minutes").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).Minutes - Mins
                        DSR1.Fields("FGA").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FGA - FGA
                        DSR1.Fields("FGM").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FGM - FGM
                        DSR1.Fields("FTA").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FTA - FTA
                        DSR1.Fields("FTM").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FTM - FTM
                        DSR1.Fields("FG3PA").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FG3PA - FG3PA
                        DSR1.Fields("FG3PM").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FG3PM - FG3PM
                        DSR1.Fields("Points").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).Points - Points
                        DSR1.Fields("Assists").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).Assists - Assists
                        DSR1.Fields("ORebs").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).ORebs - ORebs
                        DSR1.Fields("DRebs").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).DRebs - DRebs
                        DSR1.Fields("Steals").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).Steals - Steals
                        DSR1.Fields("Blocks").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).Blocks - Blocks
                        DSR1.Fields("Turnovers").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).Turnovers - Turnovers
                        DSR1.Fields("DQ").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).DQ - DQ
                        DSR1.Fields("DoubleDoubles").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).DoubleDoubles - DoubleDoubles
                        DSR1.Fields("TripleDoubles").Value = CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).TripleDoubles - TripleDoubles
                        ' Rates are written as 0 when the attempts or games difference is zero,
                        ' which avoids dividing by zero.
                        If CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FGA - FGA > 0 Then
                            DSR1.Fields("FGPct").Value = (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FGM - FGM) / (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FGA - FGA)
                        Else
                            DSR1.Fields("FGPct").Value = 0
                        End If
                        If CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FTA - FTA > 0 Then
                            DSR1.Fields("FTPct").Value = (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FTM - FTM) / (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FTA - FTA)
                        Else
                            DSR1.Fields("FTPct").Value = 0
                        End If
                        If CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FG3PA - FG3PA > 0 Then
                            DSR1.Fields("FG3PPct").Value = (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FG3PM - FG3PM) / (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).FG3PA - FG3PA)
                        Else
                            DSR1.Fields("FG3PPct").Value = 0
                        End If
                        If CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).G - OrgP > 0 Then
                            DSR1.Fields("MPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).Minutes - Mins) / (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).G - OrgP)
                            DSR1.Fields("PPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).Points - Points) / (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).G - OrgP)
                            DSR1.Fields("APG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).Assists - Assists) / (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).G - OrgP)
                            DSR1.Fields("ORPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).ORebs - ORebs) / (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).G - OrgP)
                            DSR1.Fields("dRPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).DRebs - DRebs) / (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).G - OrgP)
                            DSR1.Fields("RPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).ORebs - ORebs + CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).DRebs - DRebs) / (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).G - OrgP)
                            DSR1.Fields("SPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).Steals - Steals) / (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).G - OrgP)
                            DSR1.Fields("BPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).Blocks - Blocks) / (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).G - OrgP)
                            DSR1.Fields("TOPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).Turnovers - Turnovers) / (CurrentStatsList.Item(PlayerList.Item(Trade1(p)).PlayerID).G - OrgP)
                        Else
                            DSR1.Fields("MPG").Value = 0
                            DSR1.Fields("PPG").Value = 0
                            DSR1.Fields("APG").Value = 0
                            DSR1.Fields("ORPG").Value = 0
                            DSR1.Fields("dRPG").Value = 0
                            DSR1.Fields("RPG").Value = 0
                            DSR1.Fields("SPG").Value = 0
                            DSR1.Fields("BPG").Value = 0
                            DSR1.Fields("TOPG").Value = 0
                        End If
                        DSR1.Update()
                        DSR1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(DSR1)
                    End If
                End If
            End If
        Next p
        ' Mirror of the loop above for Trade2. Picks go to iTeam1, players join iTeam1 or are
        ' released, and split stats credit iTeam2.
        For p = 1 To 5
            If Trade2(p) > 10000 Then
                lValue1 = GetPickValue(iTeam2, Trade2(p) - 10000, 0, 0)
                If bHuman Then
                    TeamList.Item(frmTrades.GetOwner(p, 2)).SetDraftPicks(iTeam1, Trade2(p) - 10000)
                Else
                    TeamList.Item(iPickOwner).SetDraftPicks(iTeam1, Trade2(p) - 10000)
                End If
            ElseIf Trade2(p) > 0 Then 'it is player
                PlayerList.Item(Trade2(p)).TeamID = iTeam1
                ' Same rule of 20 or more players, applied to iTeam1 as the receiver.
                If TeamList.Item(iTeam1).NumPlayers >= 20 And (TeamList.Item(iTeam1).HumanOwned = False Or League.AutoManage = True) Then
                    For t = 1 To GetYears(Trade2(p))
                        If League.FinanceModel = 0 Then
                            TeamList.Item(iTeam1).TotalCutSalary = TeamList.Item(iTeam1).TotalCutSalary + PlayerList.Item(Trade2(p)).GetContractYear(t)
                            TeamList.Item(iTeam1).SetCutSalary(TeamList.Item(iTeam1).GetCutSalary(t) + PlayerList.Item(Trade2(p)).GetContractYear(t), t)
                            PlayerList.Item(Trade2(p)).SetContractYear(0, t)
                            PlayerList.Item(Trade2(p)).SetOptionType(0, t)
                        ElseIf League.FinanceModel = 1 Then 
                            If t = 1 Then
                                TeamList.Item(iTeam1).TeamSalary = TeamList.Item(iTeam1).TeamSalary - PlayerList.Item(Trade2(p)).GetContractYear(1)
                                TeamList.Item(iTeam1).CapStatus = League.SalaryCap - TeamList.Item(iTeam1).TeamSalary
                            Else
                                TeamList.Item(iTeam1).TotalCutSalary = TeamList.Item(iTeam1).TotalCutSalary + Int(PlayerList.Item(Trade2(p)).GetContractYear(t) / 2)
                                TeamList.Item(iTeam1).SetCutSalary(TeamList.Item(iTeam1).GetCutSalary(t) + Int(PlayerList.Item(Trade2(p)).GetContractYear(t) / 2), t)
                            End If
                            PlayerList.Item(Trade2(p)).SetContractYear(0, t)
                            PlayerList.Item(Trade2(p)).SetOptionType(0, t)
                        End If
                    Next t
                    'for cpu teams now
                    PlayerList.Item(Trade2(p)).TeamID = 0
                    PlayerList.Item(Trade2(p)).ContractYearsLeft = 0
                    PlayerList.Item(Trade2(p)).ContractYears = 0
                    PlayerList.Item(Trade2(p)).ContractValue = 0
                    PlayerList.Item(Trade2(p)).BirdYears = 0
                    PlayerList.Item(Trade2(p)).Inactive = False
                    PlayerList.Item(Trade2(p)).Exception = False
                    PlayerList.Item(Trade2(p)).RookieOptionAvailable = False
                    sTemp = ""
                    If PlayerList.Item(Trade2(p)).Position = 1 Then
                        sTemp = "PG"
                    ElseIf PlayerList.Item(Trade2(p)).Position = 2 Then 
                        sTemp = "SG"
                    ElseIf PlayerList.Item(Trade2(p)).Position = 3 Then 
                        sTemp = "SF"
                    ElseIf PlayerList.Item(Trade2(p)).Position = 4 Then 
                        sTemp = "PF"
                    ElseIf PlayerList.Item(Trade2(p)).Position = 5 Then 
                        sTemp = "C"
                    End If
                    clsTrans = New clsTransaction
                    clsTrans.GameDate = League.GameDate
                    clsTrans.TeamID = iTeam1
                    clsTrans.Season = League.SeasonID
                    clsTrans.SetAction(sTemp & " " & PlayerList.Item(Trade2(p)).GetFirstName & " " & PlayerList.Item(Trade2(p)).GetLastName & " has been released by the " & TeamList.Item(iTeam1).GetTeamName)
                    TransactionList.Add(clsTrans)
                    DSR1 = OA1.OpenRecordset("Transactions")
                    DSR1.AddNew()
                    DSR1.Fields("PlayerID").Value = PlayerList.Item(Trade2(p)).UniqueID
                    DSR1.Fields("PlayerName").Value = PlayerList.Item(Trade2(p)).GetFirstName & " " & PlayerList.Item(Trade2(p)).GetLastName
                    DSR1.Fields("Day").Value = League.GameDate
                    DSR1.Fields("Season").Value = League.SeasonID
                    DSR1.Fields("Transaction").Value = "Released by the " & TeamList.Item(iTeam1).GetTeamName & " (" & ConvertDate(League.GameDate) & ")"
                    DSR1.Fields("TeamID").Value = TeamList.Item(iTeam1).TeamID
                    DSR1.Update()
                    DSR1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(DSR1)
                Else
                    TeamList.Item(iTeam1).NumPlayers = TeamList.Item(iTeam1).NumPlayers + 1
                    TeamList.Item(iTeam1).SetCurrentPlayers(Trade2(p), TeamList.Item(iTeam1).NumPlayers)
                    With PlayerList.Item(Trade2(p))
                        .AttitudeC = 100
                        .AttitudeO = 100
                        .AttitudeT = 100
                        .TradeBlock = False
                    End With
                    OrgP = 0
                    OrgT = 0
                    Mins = 0
                    FGA = 0
                    FGM = 0
                    FTA = 0
                    FTM = 0
                    FG3PA = 0
                    FG3PM = 0
                    Points = 0
                    Assists = 0
                    ORebs = 0
                    DRebs = 0
                    Steals = 0
                    Blocks = 0
                    Turnovers = 0
                    DQ = 0
                    DoubleDoubles = 0
                    TripleDoubles = 0
                    qdStats = OA1.CreateQueryDef("", "PARAMETERS pPlayerID Long, pSeasonID Long; SELECT * FROM SeasonStats WHERE PlayerID = pPlayerID AND SeasonID = pSeasonID AND LeagueID = 1")
                    qdStats.Parameters("pPlayerID").Value = PlayerList.Item(Trade2(p)).UniqueID
                    qdStats.Parameters("pSeasonID").Value = League.SeasonID
                    DSR1 = qdStats.OpenRecordset()
                    Do While Not DSR1.EOF
                        OrgP = OrgP + DSR1.Fields("G").Value
                        OrgT = OrgT + DSR1.Fields("GS").Value
                        Mins = Mins + DSR1.Fields("Minutes").Value
                        FGA = FGA + DSR1.Fields("FGA").Value
                        FGM = FGM + DSR1.Fields("FGM").Value
                        FTA = FTA + DSR1.Fields("FTA").Value
                        FTM = FTM + DSR1.Fields("FTM").Value
                        FG3PA = FG3PA + DSR1.Fields("FG3PA").Value
                        FG3PM = FG3PM + DSR1.Fields("FG3PM").Value
                        Points = Points + DSR1.Fields("Points").Value
                        Assists = Assists + DSR1.Fields("Assists").Value
                        ORebs = ORebs + DSR1.Fields("ORebs").Value
                        DRebs = DRebs + DSR1.Fields("DRebs").Value
                        Blocks = Blocks + DSR1.Fields("Blocks").Value
                        Steals = Steals + DSR1.Fields("Steals").Value
                        Turnovers = Turnovers + DSR1.Fields("Turnovers").Value
                        DQ = DQ + DSR1.Fields("DQ").Value
                        DoubleDoubles = DoubleDoubles + DSR1.Fields("DoubleDoubles").Value
                        TripleDoubles = TripleDoubles + DSR1.Fields("TripleDoubles").Value
                        DSR1.MoveNext()
                    Loop
                    DSR1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(DSR1)
                    qdStats.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(qdStats)
                    If League.GameDate >= 134 Then
                        DSR1 = OA1.OpenRecordset("SeasonStats")
                        DSR1.AddNew()
                        DSR1.Fields("SeasonID").Value = League.SeasonID
                        DSR1.Fields("LeagueID").Value = 1
                        DSR1.Fields("PlayerID").Value = PlayerList.Item(Trade2(p)).UniqueID
                        DSR1.Fields("PlayerName").Value = PlayerList.Item(Trade2(p)).GetFirstName & " " & PlayerList.Item(Trade2(p)).GetLastName
                        DSR1.Fields("Team").Value = sTeam2
                        DSR1.Fields("TeamID").Value = iTeam2
                        DSR1.Fields("G").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).G - OrgP
                        DSR1.Fields("GS").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).GS - OrgT
                        DSR1.Fields("Minutes").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).Minutes - Mins
                        DSR1.Fields("FGA").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FGA - FGA
                        DSR1.Fields("FGM").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FGM - FGM
                        DSR1.Fields("FTA").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FTA - FTA
                        DSR1.Fields("FTM").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FTM - FTM
                        DSR1.Fields("FG3PA").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FG3PA - FG3PA
                        DSR1.Fields("FG3PM").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FG3PM - FG3PM
                        DSR1.Fields("Points").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).Points - Points
                        DSR1.Fields("Assists").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).Assists - Assists
                        DSR1.Fields("ORebs").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).ORebs - ORebs
                        DSR1.Fields("DRebs").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).DRebs - DRebs
                        DSR1.Fields("Steals").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).Steals - Steals
                        DSR1.Fields("Blocks").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).Blocks - Blocks
                        DSR1.Fields("Turnovers").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).Turnovers - Turnovers
                        DSR1.Fields("DQ").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).DQ - DQ
                        DSR1.Fields("DoubleDoubles").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).DoubleDoubles - DoubleDoubles
                        DSR1.Fields("TripleDoubles").Value = CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).TripleDoubles - TripleDoubles
                        If CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FGA - FGA > 0 Then
                            DSR1.Fields("FGPct").Value = (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FGM - FGM) / (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FGA - FGA)
                        Else
                            DSR1.Fields("FGPct").Value = 0
                        End If
                        If CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FTA - FTA > 0 Then
                            DSR1.Fields("FTPct").Value = (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FTM - FTM) / (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FTA - FTA)
                        Else
                            DSR1.Fields("FTPct").Value = 0
                        End If
                        If CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FG3PA - FG3PA > 0 Then
                            DSR1.Fields("FG3PPct").Value = (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FG3PM - FG3PM) / (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).FG3PA - FG3PA)
                        Else
                            DSR1.Fields("FG3PPct").Value = 0
                        End If
                        If CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).G - OrgP > 0 Then
                            DSR1.Fields("MPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).Minutes - Mins) / (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).G - OrgP)
                            DSR1.Fields("PPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).Points - Points) / (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).G - OrgP)
                            DSR1.Fields("APG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).Assists - Assists) / (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).G - OrgP)
                            DSR1.Fields("ORPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).ORebs - ORebs) / (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).G - OrgP)
                            DSR1.Fields("dRPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).DRebs - DRebs) / (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).G - OrgP)
                            DSR1.Fields("RPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).ORebs - ORebs + CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).DRebs - DRebs) / (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).G - OrgP)
                            DSR1.Fields("SPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).Steals - Steals) / (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).G - OrgP)
                            DSR1.Fields("BPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).Blocks - Blocks) / (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).G - OrgP)
                            DSR1.Fields("TOPG").Value = (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).Turnovers - Turnovers) / (CurrentStatsList.Item(PlayerList.Item(Trade2(p)).PlayerID).G - OrgP)
                        Else
                            DSR1.Fields("MPG").Value = 0
                            DSR1.Fields("PPG").Value = 0
                            DSR1.Fields("APG").Value = 0
                            DSR1.Fields("ORPG").Value = 0
                            DSR1.Fields("dRPG").Value = 0
                            DSR1.Fields("RPG").Value = 0
                            DSR1.Fields("SPG").Value = 0
                            DSR1.Fields("BPG").Value = 0
                            DSR1.Fields("TOPG").Value = 0
                        End If
                        DSR1.Update()
                        DSR1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(DSR1)
                    End If
                End If
            End If
        Next p
        ' The database is closed once both sides are written, and the COM objects are released
        ' explicitly.
        OA1.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(OA1)
        ' Payrolls move by the first-year salaries summed earlier. Example: a payroll of
        ' 50,000,000 that sends 5,000,000 and takes 7,000,000 becomes 52,000,000; with a
        ' 55,000,000 cap, its CapStatus is 3,000,000.
        TeamList.Item(iTeam1).TeamSalary = TeamList.Item(iTeam1).TeamSalary + lSalary2 - lSalary1
        TeamList.Item(iTeam1).CapStatus = lCapRoom - TeamList.Item(iTeam1).TeamSalary
        TeamList.Item(iTeam2).TeamSalary = TeamList.Item(iTeam2).TeamSalary + lSalary1 - lSalary2
        TeamList.Item(iTeam2).CapStatus = lCapRoom - TeamList.Item(iTeam2).TeamSalary
        ' Clears any of the giving team's first 15 depth-chart slots that still hold a departed
        ' player.
        For p = 1 To 5
            For k = 1 To 15
                If Trade1(p) < 10000 And Trade1(p) > 0 Then
                    If Trade1(p) = TeamList.Item(iTeam1).GetDepthChart(k) Then
                        TeamList.Item(iTeam1).SetDepthChart(0, k)
                    End If
                End If
            Next k
        Next p
        For p = 1 To 5
            For k = 1 To 15
                If Trade2(p) < 10000 And Trade2(p) > 0 Then
                    If Trade2(p) = TeamList.Item(iTeam2).GetDepthChart(k) Then
                        TeamList.Item(iTeam2).SetDepthChart(0, k)
                    End If
                End If
            Next k
        Next p
        ' The player keeps his jersey when JerseyCheck accepts it for the new team. Otherwise
        ' random numbers are drawn by position: 1 to 25 for positions 1 and 2, 15 to 44 for 3, 30
        ' to 54 for 4 and 40 to 54 for 5.
        For p = 1 To 5
            If Trade1(p) > 0 And Trade1(p) < 10000 Then
                bJersey = JerseyCheck(iTeam2, PlayerList.Item(Trade1(p)).JerseyNum)
                If bJersey = True Then
                    iJersey = PlayerList.Item(Trade1(p)).JerseyNum
                Else
                    ' The loop ends only when JerseyCheck accepts a number, so the position's
                    ' range must contain one it allows.
                    Do While bJersey = False
                        If PlayerList.Item(Trade1(p)).Position = 1 Then
                            iJersey = Int(25 * Rnd()) + 1
                        ElseIf PlayerList.Item(Trade1(p)).Position = 2 Then 
                            iJersey = Int(25 * Rnd()) + 1
                        ElseIf PlayerList.Item(Trade1(p)).Position = 3 Then 
                            iJersey = Int(30 * Rnd()) + 15
                        ElseIf PlayerList.Item(Trade1(p)).Position = 4 Then 
                            iJersey = Int(25 * Rnd()) + 30
                        ElseIf PlayerList.Item(Trade1(p)).Position = 5 Then 
                            iJersey = Int(15 * Rnd()) + 40
                        End If
                        bJersey = JerseyCheck(iTeam2, iJersey)
                    Loop
                End If
                PlayerList.Item(Trade1(p)).JerseyNum = iJersey
            End If
        Next p
        For p = 1 To 5
            If Trade2(p) > 0 And Trade2(p) < 10000 Then
                bJersey = JerseyCheck(iTeam1, PlayerList.Item(Trade2(p)).JerseyNum)
                If bJersey = True Then
                    iJersey = PlayerList.Item(Trade2(p)).JerseyNum
                Else
                    Do While bJersey = False
                        If PlayerList.Item(Trade2(p)).Position = 1 Then
                            iJersey = Int(25 * Rnd()) + 1
                        ElseIf PlayerList.Item(Trade2(p)).Position = 2 Then 
                            iJersey = Int(25 * Rnd()) + 1
                        ElseIf PlayerList.Item(Trade2(p)).Position = 3 Then 
                            iJersey = Int(30 * Rnd()) + 15
                        ElseIf PlayerList.Item(Trade2(p)).Position = 4 Then 
                            iJersey = Int(25 * Rnd()) + 30
                        ElseIf PlayerList.Item(Trade2(p)).Position = 5 Then 
                            iJersey = Int(15 * Rnd()) + 40
                        End If
                        bJersey = JerseyCheck(iTeam1, iJersey)
                    Loop
                End If
                PlayerList.Item(Trade2(p)).JerseyNum = iJersey
            End If
        Next p
        ' A computer-managed team left with more than 15 players sheds its lowest-potential extras
        ' through AIReleaseDump.
        If TeamList.Item(iTeam1).NumPlayers > 15 And (TeamList.Item(iTeam1).HumanOwned = False Or League.AutoManage = True) Then
            Call AIReleaseDump(iTeam1)
        End If
        If TeamList.Item(iTeam2).NumPlayers > 15 And (TeamList.Item(iTeam2).HumanOwned = False Or League.AutoManage = True) Then
            Call AIReleaseDump(iTeam2)
        End If
        ' Roster setup is rebuilt for a team at 15 players or fewer, and for any computer-managed
        ' team.
        If TeamList.Item(iTeam1).NumPlayers <= 15 Or TeamList.Item(iTeam1).HumanOwned = False Or League.AutoManage = True Then
            o.Initialize(iTeam1, False)
        End If
        If TeamList.Item(iTeam2).NumPlayers <= 15 Or TeamList.Item(iTeam2).HumanOwned = False Or League.AutoManage = True Then
            o.Initialize(iTeam2, False)
        End If
        ' Teams are reranked only between days 134 and 194.
        If League.GameDate >= 134 And League.GameDate <= 194 Then
            Call RerankTeams()
        End If
        ' Refreshes the order shown on the draft screen, since picks may have changed hands.
        If frmCollegeDraft.Visible = True Then
            frmCollegeDraft.UpdateDraftOrder()
        End If
    End Sub
	
    ''' <summary>
    ''' Sends a computer team's offer to a human team instead of executing it. It builds the same
    ''' item text as CompleteTrade, using city names. Outside the draft it stores an email with the
    ''' ten item slots in the human GM's mailbox database; during the draft it shows the offer on
    ''' the draft screen. No roster, contract or pick changes here.
    ''' </summary>
    Private Sub CreateCPUTrade(ByRef iTeam1 As Short, ByRef iTeam2 As Short, ByRef Trade1() As Short, ByRef Trade2() As Short)
        Dim DTB1 As DAO.Database
        Dim p As Short
        Dim DST1 As DAO.Recordset
        Dim sOffer As String = ""
        Dim sLine1 As String = ""
        Dim sLine2 As String = ""
        Dim sTemp As String
        Dim sCity1 As String
        Dim sCity2 As String
        ' Same text rules as CompleteTrade: the pick season comes from GameDate and slot, odd
        ' slots are first-round, and players appear as a position label and name.
        For p = 1 To 5
            sTemp = ""
            If Trade1(p) > 10000 Then
                If League.GameDate > 9 Then
                    If Trade1(p) - 10000 <= 2 Then
                        sTemp = CStr(League.SeasonID + 1)
                    ElseIf Trade1(p) - 10000 > 2 And Trade1(p) - 10000 <= 4 Then
                        sTemp = CStr(League.SeasonID + 2)
                    ElseIf Trade1(p) - 10000 > 4 Then
                        sTemp = CStr(League.SeasonID + 3)
                    End If
                Else
                    If Trade1(p) - 10000 <= 2 Then
                        sTemp = CStr(League.SeasonID + 0)
                    ElseIf Trade1(p) - 10000 > 2 And Trade1(p) - 10000 <= 4 Then
                        sTemp = CStr(League.SeasonID + 1)
                    ElseIf Trade1(p) - 10000 > 4 Then
                        sTemp = CStr(League.SeasonID + 2)
                    End If
                End If
                If Trade1(p) - 10000 = 1 Or Trade1(p) - 10000 = 3 Or Trade1(p) - 10000 = 5 Then
                    sTemp = sTemp & " 1st round pick(" & TeamList.Item(iTeam1).GetTeamAbbrev & ")"
                Else
                    sTemp = sTemp & " 2nd round pick(" & TeamList.Item(iTeam1).GetTeamAbbrev & ")"
                End If
            ElseIf Trade1(p) > 0 Then
                If PlayerList.Item(Trade1(p)).Position = 1 Then
                    sTemp = "PG"
                ElseIf PlayerList.Item(Trade1(p)).Position = 2 Then
                    sTemp = "SG"
                ElseIf PlayerList.Item(Trade1(p)).Position = 3 Then
                    sTemp = "SF"
                ElseIf PlayerList.Item(Trade1(p)).Position = 4 Then
                    sTemp = "PF"
                ElseIf PlayerList.Item(Trade1(p)).Position = 5 Then
                    sTemp = "C"
                End If
                sTemp = sTemp & " " & PlayerList.Item(Trade1(p)).GetFirstName & " " & PlayerList.Item(Trade1(p)).GetLastName
            End If
            If sLine1 = "" And sTemp <> "" Then
                sLine1 = sLine1 & " " & sTemp
            ElseIf sTemp <> "" Then
                sLine1 = sLine1 & ", " & sTemp
            End If
        Next p
        For p = 1 To 5
            sTemp = ""
            If Trade2(p) > 10000 Then
                If League.GameDate > 9 Then
                    If Trade2(p) - 10000 <= 2 Then
                        sTemp = CStr(League.SeasonID + 1)
                    ElseIf Trade2(p) - 10000 > 2 And Trade2(p) - 10000 <= 4 Then
                        sTemp = CStr(League.SeasonID + 2)
                    ElseIf Trade2(p) - 10000 > 4 Then
                        sTemp = CStr(League.SeasonID + 3)
                    End If
                Else
                    If Trade2(p) - 10000 <= 2 Then
                        sTemp = CStr(League.SeasonID + 0)
                    ElseIf Trade2(p) - 10000 > 2 And Trade2(p) - 10000 <= 4 Then
                        sTemp = CStr(League.SeasonID + 1)
                    ElseIf Trade2(p) - 10000 > 4 Then
                        sTemp = CStr(League.SeasonID + 2)
                    End If
                End If
                If Trade2(p) - 10000 = 1 Or Trade2(p) - 10000 = 3 Or Trade2(p) - 10000 = 5 Then
                    sTemp = sTemp & " 1st round pick(" & TeamList.Item(iTeam2).GetTeamAbbrev & ")"
                Else
                    sTemp = sTemp & " 2nd round pick(" & TeamList.Item(iTeam2).GetTeamAbbrev & ")"
                End If
            ElseIf Trade2(p) > 0 Then
                If PlayerList.Item(Trade2(p)).Position = 1 Then
                    sTemp = "PG"
                ElseIf PlayerList.Item(Trade2(p)).Position = 2 Then
                    sTemp = "SG"
                ElseIf PlayerList.Item(Trade2(p)).Position = 3 Then
                    sTemp = "SF"
                ElseIf PlayerList.Item(Trade2(p)).Position = 4 Then
                    sTemp = "PF"
                ElseIf PlayerList.Item(Trade2(p)).Position = 5 Then
                    sTemp = "C"
                End If
                sTemp = sTemp & " " & PlayerList.Item(Trade2(p)).GetFirstName & " " & PlayerList.Item(Trade2(p)).GetLastName
            End If
            If sLine2 = "" And sTemp <> "" Then
                sLine2 = sLine2 & " " & sTemp
            ElseIf sTemp <> "" Then
                sLine2 = sLine2 & ", " & sTemp
            End If
        Next p
        sCity1 = TeamList.Item(iTeam1).GetCityName
        sCity2 = TeamList.Item(iTeam2).GetCityName
        ' The offer reads as the offering city, "offers", its items, then "for", the other city
        ' and that team's items.
        sOffer = sCity1 & " offers" & sLine1 & " for " & sCity2 & sLine2
        ' Outside the draft the offer is mailed; during the draft it is shown directly.
        If Not frmCollegeDraft.Visible Then
            DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
            ' The mailbox file belongs to the human GM and is named from the first and last name
            ' of the NonPlayerList entry for GMID, with extension .coa.
            DTB1 = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(iTeam2).GMID).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(iTeam2).GMID).GetLastName & ".coa", True, False, ";pwd=<DB_PASSWORD>")
            DST1 = DTB1.OpenRecordset("Emails")
            DST1.AddNew()
            DST1.Fields("From").Value = TeamList.Item(iTeam1).GetCityName & " " & TeamList.Item(iTeam1).GetTeamName
            DST1.Fields("Subject").Value = "Trade Offer"
            DST1.Fields("UserID").Value = NonPlayerList.Item(TeamList.Item(iTeam2).GMID).NonPlayerID
            DST1.Fields("Message").Value = "We would like to propose the following offer to you. If you wish to check it out, click the 'view trade' button at the bottom here. Our offer will stand for 24 hours." & vbCrLf & vbCrLf & sOffer
            DST1.Fields("Day").Value = League.GameDate
            DST1.Fields("TeamID").Value = TeamList.Item(iTeam2).TeamID
            DST1.Fields("OtherTeamId").Value = TeamList.Item(iTeam1).TeamID
            ' WeTrade holds what the offering team gives (Trade1) and YouTrade what the human team
            ' gives (Trade2), in slots 1 to 5, with pick codes kept as numbers.
            DST1.Fields("WeTrade1").Value = Trade1(1)
            DST1.Fields("WeTrade2").Value = Trade1(2)
            DST1.Fields("WeTrade3").Value = Trade1(3)
            DST1.Fields("WeTrade4").Value = Trade1(4)
            DST1.Fields("WeTrade5").Value = Trade1(5)
            DST1.Fields("YouTrade1").Value = Trade2(1)
            DST1.Fields("YouTrade2").Value = Trade2(2)
            DST1.Fields("YouTrade3").Value = Trade2(3)
            DST1.Fields("YouTrade4").Value = Trade2(4)
            DST1.Fields("YouTrade5").Value = Trade2(5)
            ' The email is marked as needing action, not yet acted on and unread, with type "trade
            ' offer".
            DST1.Fields("ActionNeeded").Value = 1
            DST1.Fields("ActionTaken").Value = 0
            DST1.Fields("Read").Value = 0
            DST1.Fields("Player").Value = 0
            DST1.Fields("Type").Value = "trade offer"
            DST1.Update()
            DST1.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(DST1)
            DTB1.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(DTB1)
        Else
            ' The draft screen takes the human team first, so the teams and both slot lists are
            ' passed in reverse order.
            frmCollegeDraft.ShowOfferedTrade(iTeam2, iTeam1, sOffer, Trade2(1), Trade2(2), Trade2(3), Trade2(4), Trade2(5), Trade1(1), Trade1(2), Trade1(3), Trade1(4), Trade1(5))
        End If
    End Sub
	
    ''' <summary>
    ''' Cuts a team down to 15 players by releasing those ranked 16th or lower by CalcPOTCredits.
    ''' Each release charges the contract to cut salary according to the finance model and frees the
    ''' player. It also detaches him from the affiliate if he was inactive and logs him both in
    ''' memory and in the working database.
    ''' </summary>
    Private Sub AIReleaseDump(ByVal iTeamToFix As Short)
        Dim DTB1 As DAO.Database
        Dim DST1 As DAO.Recordset
        Dim p As Short
        Dim y As Short
        Dim x As Short
        Dim e As Short
        Dim w As Short
        Dim Rookie(20) As Short
        Dim RScore(20) As Short
        Dim Vet As Short
        Dim iPos As Short
        Dim iTotal As Short
        Dim iTemp As Short
        Dim rTemp As Integer
        Dim bInactive As Boolean
        Dim sTemp As String
        Dim clsTrans As New clsTransaction
        Dim o As New CRosterSetup
        ' iTotal is captured first because NumPlayers drops with each release while the sorted
        ' list stays fixed, so positions 16 to iTotal remain valid. Example: with 18 players, the
        ' three lowest are released.
        iTotal = TeamList.Item(iTeamToFix).NumPlayers
        ' Rookie and RScore hold slots 1 to 20, so the roster must not exceed 20 players.
        For y = 1 To TeamList.Item(iTeamToFix).NumPlayers
            Rookie(y) = TeamList.Item(iTeamToFix).GetCurrentPlayers(y)
            RScore(y) = CalcPOTCredits(Rookie(y))
        Next y
        ' Exchange sort into descending order of potential, swapping IDs along with scores.
        For y = 1 To TeamList.Item(iTeamToFix).NumPlayers - 1
            For x = y + 1 To TeamList.Item(iTeamToFix).NumPlayers
                If RScore(y) < RScore(x) Then
                    iTemp = RScore(y)
                    RScore(y) = RScore(x)
                    RScore(x) = iTemp
                    iTemp = Rookie(y)
                    Rookie(y) = Rookie(x)
                    Rookie(x) = iTemp
                End If
            Next x
        Next y
        ' Walks the sorted list from rank 16 to the end, so the players with the highest potential
        ' stay.
        For y = 16 To iTotal
            ' Inactive is read first because the reset below clears it, while the affiliate
            ' cleanup further down needs the original value.
            bInactive = PlayerList.Item(Rookie(y)).Inactive
            ' All seven contract years are charged, whereas CompleteTrade stops at GetYears; years
            ' that are already zero add nothing.
            For w = 1 To 7
                If League.FinanceModel = 0 Then
                    TeamList.Item(iTeamToFix).TotalCutSalary = TeamList.Item(iTeamToFix).TotalCutSalary + PlayerList.Item(Rookie(y)).GetContractYear(w)
                    TeamList.Item(iTeamToFix).SetCutSalary(TeamList.Item(iTeamToFix).GetCutSalary(w) + PlayerList.Item(Rookie(y)).GetContractYear(w), w)
                    PlayerList.Item(Rookie(y)).SetContractYear(0, w)
                    PlayerList.Item(Rookie(y)).SetOptionType(0, w)
                ElseIf League.FinanceModel = 1 Then 
                    If w = 1 Then
                        TeamList.Item(iTeamToFix).TeamSalary = TeamList.Item(iTeamToFix).TeamSalary - PlayerList.Item(Rookie(y)).GetContractYear(1)
                        TeamList.Item(iTeamToFix).CapStatus = League.SalaryCap - TeamList.Item(iTeamToFix).TeamSalary
                    Else
                        TeamList.Item(iTeamToFix).TotalCutSalary = TeamList.Item(iTeamToFix).TotalCutSalary + Int(PlayerList.Item(Rookie(y)).GetContractYear(w) / 2)
                        TeamList.Item(iTeamToFix).SetCutSalary(TeamList.Item(iTeamToFix).GetCutSalary(w) + Int(PlayerList.Item(Rookie(y)).GetContractYear(w) / 2), w)
                    End If
                    PlayerList.Item(Rookie(y)).SetContractYear(0, w)
                    PlayerList.Item(Rookie(y)).SetOptionType(0, w)
                End If
            Next w
            PlayerList.Item(Rookie(y)).TeamID = 0
            PlayerList.Item(Rookie(y)).ContractYearsLeft = 0
            PlayerList.Item(Rookie(y)).ContractYears = 0
            PlayerList.Item(Rookie(y)).ContractValue = 0
            PlayerList.Item(Rookie(y)).BirdYears = 0
            PlayerList.Item(Rookie(y)).Inactive = False
            PlayerList.Item(Rookie(y)).Exception = False
            PlayerList.Item(Rookie(y)).RookieOptionAvailable = False
            ' Removes the player from the roster array by shifting later slots down, as
            ' CompleteTrade does.
            For x = 1 To 20
                If TeamList.Item(iTeamToFix).GetCurrentPlayers(x) = Rookie(y) Then
                    For e = x To 19
                        TeamList.Item(iTeamToFix).SetCurrentPlayers(TeamList.Item(iTeamToFix).GetCurrentPlayers(e + 1), e)
                    Next e
                    TeamList.Item(iTeamToFix).SetCurrentPlayers(0, 20)
                    x = 20
                End If
            Next x
            TeamList.Item(iTeamToFix).NumPlayers = TeamList.Item(iTeamToFix).NumPlayers - 1
            ' The affiliate cleanup mirrors CompleteTrade, including the roster-setup rebuild
            ' unless UserLoaded runs the affiliate.
            If bInactive Then
                PlayerList.Item(Rookie(y)).Inactive = False
                TeamList.Item(iTeamToFix).NumInactive = TeamList.Item(iTeamToFix).NumInactive - 1
                TeamList.Item(TeamList.Item(iTeamToFix).AffilID).NumPlayers = TeamList.Item(TeamList.Item(iTeamToFix).AffilID).NumPlayers - 1
                For x = 1 To 15
                    If TeamList.Item(TeamList.Item(iTeamToFix).AffilID).GetCurrentPlayers(x) = Rookie(y) Then
                        For e = x To 19
                            TeamList.Item(TeamList.Item(iTeamToFix).AffilID).SetCurrentPlayers(TeamList.Item(TeamList.Item(iTeamToFix).AffilID).GetCurrentPlayers(e + 1), e)
                        Next e
                        TeamList.Item(TeamList.Item(iTeamToFix).AffilID).SetCurrentPlayers(0, 20)
                    End If
                    If TeamList.Item(TeamList.Item(iTeamToFix).AffilID).GetDepthChart(x) = Rookie(y) Then
                        TeamList.Item(TeamList.Item(iTeamToFix).AffilID).SetDepthChart(0, x)
                    End If
                Next x
                If League.LocalMode = True Then
                    If TeamList.Item(TeamList.Item(iTeamToFix).AffilID).GetCoachID(1) > 0 Then
                        If TeamList.Item(TeamList.Item(iTeamToFix).AffilID).GetCoachID(1) <> UserLoaded Then
                            o.Initialize(TeamList.Item(iTeamToFix).AffilID, False)
                        End If
                    Else
                        o.Initialize(TeamList.Item(iTeamToFix).AffilID, False)
                    End If
                Else
                    If TeamList.Item(TeamList.Item(iTeamToFix).AffilID).GMID <> UserLoaded Then
                        o.Initialize(TeamList.Item(iTeamToFix).AffilID, False)
                    End If
                End If
            End If
            sTemp = ""
            If PlayerList.Item(Rookie(y)).Position = 1 Then
                sTemp = "PG"
            ElseIf PlayerList.Item(Rookie(y)).Position = 2 Then 
                sTemp = "SG"
            ElseIf PlayerList.Item(Rookie(y)).Position = 3 Then 
                sTemp = "SF"
            ElseIf PlayerList.Item(Rookie(y)).Position = 4 Then 
                sTemp = "PF"
            ElseIf PlayerList.Item(Rookie(y)).Position = 5 Then 
                sTemp = "C"
            End If
            ' The release is logged to the in-memory TransactionList with its position label.
            clsTrans = New clsTransaction
            clsTrans.GameDate = League.GameDate
            clsTrans.TeamID = iTeamToFix
            clsTrans.Season = League.SeasonID
            clsTrans.SetAction(sTemp & " " & PlayerList.Item(Rookie(y)).GetFirstName & " " & PlayerList.Item(Rookie(y)).GetLastName & " has been released by the " & TeamList.Item(iTeamToFix).GetTeamName)
            TransactionList.Add(clsTrans)
            ' The working database is opened and closed once for each released player, rather than
            ' once per call.
            DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
            DTB1 = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
            DST1 = DTB1.OpenRecordset("Transactions")
            DST1.AddNew()
            DST1.Fields("PlayerID").Value = PlayerList.Item(Rookie(y)).UniqueID
            DST1.Fields("PlayerName").Value = PlayerList.Item(Rookie(y)).GetFirstName & " " & PlayerList.Item(Rookie(y)).GetLastName
            DST1.Fields("Day").Value = League.GameDate
            DST1.Fields("Season").Value = League.SeasonID
            DST1.Fields("Transaction").Value = "Released by the " & TeamList.Item(iTeamToFix).GetTeamName & " (" & ConvertDate(League.GameDate) & ")"
            DST1.Fields("TeamID").Value = TeamList.Item(iTeamToFix).TeamID
            DST1.Update()
            DST1.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(DST1)
            DTB1.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(DTB1)
        Next y
    End Sub
End Module
