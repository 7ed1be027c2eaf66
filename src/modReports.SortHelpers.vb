' Sorting and formatting helpers for report output. SortStandings reorders parallel standings
' arrays in place and fills in games behind. SortPlayers selection-sorts a Sort_Type array by
' dValue. ColorToHex turns a packed integer color into a "#RRGGBB" string. The routines share no
' state, and each sort changes the caller's arrays through ByRef.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modReports
	
	Private Sub SortStandings(ByRef iCount As Short, ByRef iFirst As Short, ByRef sText1 As String(), ByRef sText2 As String(), ByRef iTeamIndex As Short(), ByRef iWins As Short(), ByRef iLosses As Short(), ByRef iTieBreak As Short(), ByRef sText3 As String(), ByRef sText4 As String(), ByRef dGamesBehind As Double())
		
		Dim iTeam As Short
		Dim iPass As Short
		Dim iPos As Short
		
		' Games behind is first measured against whatever entry sits at iFirst before sorting, so
		' values can be negative. Ranking is still correct because every value is offset by the
		' same amount.
		dGamesBehind(iFirst) = 0
		
		For iTeam = iFirst + 1 To iFirst + iCount - 1
			' For example, a reference record of 10-5 and a team at 8-7 give (10-8)/2 + (7-5)/2 =
			' 2.
			dGamesBehind(iTeam) = ((iWins(iFirst) - iWins(iTeam)) / 2 + (iLosses(iTeam) - iLosses(iFirst)) / 2)
		Next iTeam
		
		' Bubble sort over the slice iFirst to iFirst+iCount-1, where iCount passes are enough to
		' settle it. Order is fewer games behind first, then higher iTieBreak, then more wins,
		' then fewer losses.
		For iPass = 1 To iCount
			For iPos = iFirst To iFirst + iCount - 2
				
				If dGamesBehind(iPos) > dGamesBehind(iPos + 1) Then
					' Element 31 of each swapped array is scratch space, so those arrays must
					' reach index 31 and the sorted slice must not include it.
					dGamesBehind(31) = dGamesBehind(iPos)
					dGamesBehind(iPos) = dGamesBehind(iPos + 1)
					dGamesBehind(iPos + 1) = dGamesBehind(31)
					iTieBreak(31) = iTieBreak(iPos)
					iTieBreak(iPos) = iTieBreak(iPos + 1)
					iTieBreak(iPos + 1) = iTieBreak(31)
					
					iTeamIndex(31) = iTeamIndex(iPos)
					iTeamIndex(iPos) = iTeamIndex(iPos + 1)
					iTeamIndex(iPos + 1) = iTeamIndex(31)
					
					iLosses(31) = iLosses(iPos)
					iLosses(iPos) = iLosses(iPos + 1)
					iLosses(iPos + 1) = iLosses(31)
					
					iWins(31) = iWins(iPos)
					iWins(iPos) = iWins(iPos + 1)
					iWins(iPos + 1) = iWins(31)
					
				ElseIf dGamesBehind(iPos) = dGamesBehind(iPos + 1) Then 
					If iTieBreak(iPos) < iTieBreak(iPos + 1) Then
						dGamesBehind(31) = dGamesBehind(iPos)
						dGamesBehind(iPos) = dGamesBehind(iPos + 1)
						dGamesBehind(iPos + 1) = dGamesBehind(31)
						iTieBreak(31) = iTieBreak(iPos)
						iTieBreak(iPos) = iTieBreak(iPos + 1)
						iTieBreak(iPos + 1) = iTieBreak(31)
						
						iTeamIndex(31) = iTeamIndex(iPos)
						iTeamIndex(iPos) = iTeamIndex(iPos + 1)
						iTeamIndex(iPos + 1) = iTeamIndex(31)
						
						iLosses(31) = iLosses(iPos)
						iLosses(iPos) = iLosses(iPos + 1)
						iLosses(iPos + 1) = iLosses(31)
						
						iWins(31) = iWins(iPos)
						iWins(iPos) = iWins(iPos + 1)
						iWins(iPos + 1) = iWins(31)
					End If
				End If
				
				' This is tested after the swaps above, so it compares the pair in its current
				' positions.
				If dGamesBehind(iPos) = dGamesBehind(iPos + 1) AndAlso iTieBreak(iPos) = iTieBreak(iPos + 1) Then
					If iWins(iPos) < iWins(iPos + 1) Then
						dGamesBehind(31) = dGamesBehind(iPos)
						dGamesBehind(iPos) = dGamesBehind(iPos + 1)
						dGamesBehind(iPos + 1) = dGamesBehind(31)
						iTieBreak(31) = iTieBreak(iPos)
						iTieBreak(iPos) = iTieBreak(iPos + 1)
						iTieBreak(iPos + 1) = iTieBreak(31)
						
						iTeamIndex(31) = iTeamIndex(iPos)
						iTeamIndex(iPos) = iTeamIndex(iPos + 1)
						iTeamIndex(iPos + 1) = iTeamIndex(31)
						
						iLosses(31) = iLosses(iPos)
						iLosses(iPos) = iLosses(iPos + 1)
						iLosses(iPos + 1) = iLosses(31)
						
						iWins(31) = iWins(iPos)
						iWins(iPos) = iWins(iPos + 1)
						iWins(iPos + 1) = iWins(31)
					End If
				End If
				
				' This is the last tiebreak. Pairs equal on all four keys stay in their current
				' order.
				If dGamesBehind(iPos) = dGamesBehind(iPos + 1) AndAlso iTieBreak(iPos) = iTieBreak(iPos + 1) AndAlso iWins(iPos) = iWins(iPos + 1) Then
					If iLosses(iPos) > iLosses(iPos + 1) Then
						dGamesBehind(31) = dGamesBehind(iPos)
						dGamesBehind(iPos) = dGamesBehind(iPos + 1)
						dGamesBehind(iPos + 1) = dGamesBehind(31)
						iTieBreak(31) = iTieBreak(iPos)
						iTieBreak(iPos) = iTieBreak(iPos + 1)
						iTieBreak(iPos + 1) = iTieBreak(31)
						
						iTeamIndex(31) = iTeamIndex(iPos)
						iTeamIndex(iPos) = iTeamIndex(iPos + 1)
						iTeamIndex(iPos + 1) = iTeamIndex(31)
						
						iLosses(31) = iLosses(iPos)
						iLosses(iPos) = iLosses(iPos + 1)
						iLosses(iPos + 1) = iLosses(31)
						
						iWins(31) = iWins(iPos)
						iWins(iPos) = iWins(iPos + 1)
						iWins(iPos + 1) = iWins(31)
					End If
				End If
				
			Next iPos
		Next iPass
		
		' Recomputed because a different leader may now sit at iFirst. Afterwards the top entry
		' reads 0 and the rest are measured from it.
		dGamesBehind(iFirst) = 0
		
		For iTeam = iFirst + 1 To iFirst + iCount - 1
			dGamesBehind(iTeam) = ((iWins(iFirst) - iWins(iTeam)) / 2 + (iLosses(iTeam) - iLosses(iFirst)) / 2)
		Next iTeam
	End Sub
	
	Public Sub SortPlayers(ByRef oPlayers() As Sort_Type, ByRef iMax As Short, Optional ByRef iDir As Short = 0)
		'iDir = 0 Descending
		'iDir = 1 Ascending
		
		Dim i As Short
		Dim x As Short
		Dim j As Short
		
		Dim udtTemp As Sort_Type
		
		' Selection sort over indices 1 to iMax, and index 0 is never touched. An iDir other than
		' 0 or 1 leaves x equal to i, so nothing moves.
		For i = 1 To iMax - 1
			x = i
			For j = i + 1 To iMax
				If iDir = 0 Then
					If oPlayers(j).dValue > oPlayers(x).dValue Then
						x = j
					End If
				ElseIf iDir = 1 Then 
					If oPlayers(j).dValue < oPlayers(x).dValue Then
						x = j
					End If
				End If
			Next j
			' The swap also runs when x equals i, which changes nothing. Equal dValues may still
			' change their relative order.
			udtTemp = oPlayers(i)
			oPlayers(i) = oPlayers(x)
			oPlayers(x) = udtTemp
		Next i
		
	End Sub
	
	Private Function ColorToHex(ByRef lColor As Integer) As Object
		
		Dim oResult As Object
		Dim oRed As Object
		Dim oGreen As Object
		Dim iBlue As Short
		
		Dim lRemaining As Integer
		lRemaining = lColor
		' The low byte is read as red, the next as green and the third as blue, so 255 yields
		' "#FF0000".
		oRed = lRemaining Mod 256
		lRemaining = lRemaining \ 256
		oGreen = lRemaining Mod 256
		lRemaining = lRemaining \ 256
		iBlue = lRemaining Mod 256
		Dim oRedHex As Object = VB.Hex(oRed)
		' Hex returns a single digit for values below 16, so each channel is padded to stay two
		' characters wide.
		If Len(oRedHex) < 2 Then
			oRedHex = "0" & oRedHex
		End If
		Dim oGreenHex As Object = VB.Hex(oGreen)
		If Len(oGreenHex) < 2 Then
			oGreenHex = "0" & oGreenHex
		End If
		Dim oBlueHex As Object = VB.Hex(iBlue)
		If Len(oBlueHex) < 2 Then
			oBlueHex = "0" & oBlueHex
		End If
		oResult = "#" & oRedHex & oGreenHex & oBlueHex
		
		ColorToHex = oResult
	End Function
End Module
