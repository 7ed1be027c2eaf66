' Scores a draft prospect as seen by a team's staff, and opens the player card from the grid.
' CreateCHARACTERN turns each coach's and the GM's evaluation scores into percentage bands. It
' uses them to store noisy copies of the prospect's true ratings (indexes 1 and 2) at indexes 3
' and 4, then blends two CalcSCOUTCredits totals into the value it returns. The grid double-click
' handler fills the shared PlayerOrder array from iMediaGuidePIDs before it calls frmPlayerCard's
' FormatCard and ShowCard. Two small handlers on fraWarRoom close frmTrades on click and hide
' imgIcon on mouse move.
Partial Public Class frmCollegeDraft
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Player IDs copied, slots 1 to 20, into PlayerOrder when a grid row is double-clicked; the
	''' handler below never reads slot 0.
	''' </summary>
	Private iMediaGuidePIDs(20) As Short

	''' <summary>
	''' Builds a percentage band for each evaluator and rating group, writes scouted ratings at
	''' indexes 3 and 4 of the PlayerList entry, and returns a weighted blend of the two credit
	''' totals. A TEAMID of zero or less gives every evaluator the default 92 to 108 band.
	''' </summary>
	Private Function CreateCHARACTERN(ByVal CHARACTERN_Renamed As Short, ByRef TEAMID_Renamed As Short) As Integer
		' Both tables are indexed as (group, evaluator): group 1 is offence, 2 defence and 3
		' potential; evaluators 1 to 4 are coach slots and 5 is the GM. Index 0 in either
		' dimension is never used. A band of HIGH 90 and LOW 110 lets a scouted rating land
		' anywhere from 90% to 109% of the true one.
		Dim GRADEHIGH(3, 5) As Short
		Dim GRADELOW(3, 5) As Short
		Dim BASETALENTSCOut(3, 5) As Short
		Dim BASEPSYCHO(5) As Short
		Dim I_Renamed As Short
		Dim K_Renamed As Short
		Dim MultipleGrade As Integer
		Dim TOTALT As Short
		Dim TOTALP As Integer
		Dim SCOUTVALUE As Integer

		' An evaluator's band narrows as their own evaluation score rises: under 40 gives 90 to
		' 110, 40 to 54 gives 92 to 108, 55 to 74 gives 94 to 106, 75 to 89 gives 96 to 104, and
		' 90 to 100 gives 98 to 102. Higher-rated evaluators therefore produce percentages nearer
		' 100.
		If TEAMID_Renamed > 0 Then
			For I_Renamed = 1 To 4
				' Coach slots 1 to 4 map straight onto evaluator columns 1 to 4, and each coach's
				' own GetEvalOff, GetEvalDef and GetEvalPot scores pick that column's three bands.
				If TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed) > 0 Then
					'Off
					If NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalOff(1) < 40 Then
						GRADEHIGH(1, I_Renamed) = 90
						GRADELOW(1, I_Renamed) = 110
					ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalOff(1) < 55 Then
						GRADEHIGH(1, I_Renamed) = 92
						GRADELOW(1, I_Renamed) = 108
					ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalOff(1) < 75 Then
						GRADEHIGH(1, I_Renamed) = 94
						GRADELOW(1, I_Renamed) = 106
					ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalOff(1) < 90 Then
						GRADEHIGH(1, I_Renamed) = 96
						GRADELOW(1, I_Renamed) = 104
					ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalOff(1) <= 100 Then
						GRADEHIGH(1, I_Renamed) = 98
						GRADELOW(1, I_Renamed) = 102
					End If
					'Def
					If NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalDef(1) < 40 Then
						GRADEHIGH(2, I_Renamed) = 90
						GRADELOW(2, I_Renamed) = 110
					ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalDef(1) < 55 Then
						GRADEHIGH(2, I_Renamed) = 92
						GRADELOW(2, I_Renamed) = 108
					ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalDef(1) < 75 Then
						GRADEHIGH(2, I_Renamed) = 94
						GRADELOW(2, I_Renamed) = 106
					ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalDef(1) < 90 Then
						GRADEHIGH(2, I_Renamed) = 96
						GRADELOW(2, I_Renamed) = 104
					ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalDef(1) <= 100 Then
						GRADEHIGH(2, I_Renamed) = 98
						GRADELOW(2, I_Renamed) = 102
					End If
					'POT
					If NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalPot(1) < 40 Then
						GRADEHIGH(3, I_Renamed) = 90
						GRADELOW(3, I_Renamed) = 110
					ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalPot(1) < 55 Then
						GRADEHIGH(3, I_Renamed) = 92
						GRADELOW(3, I_Renamed) = 108
					ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalPot(1) < 75 Then
						GRADEHIGH(3, I_Renamed) = 94
						GRADELOW(3, I_Renamed) = 106
					ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalPot(1) < 90 Then
						GRADEHIGH(3, I_Renamed) = 96
						GRADELOW(3, I_Renamed) = 104
					ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(I_Renamed)).GetEvalPot(1) <= 100 Then
						GRADEHIGH(3, I_Renamed) = 98
						GRADELOW(3, I_Renamed) = 102
					End If
				Else
					'NO ASSISTANTS
					GRADEHIGH(1, I_Renamed) = 92
					' An empty coach slot still counts as an evaluator with the 92 to 108 band, so
					' it keeps its full weight in the blend below.
					GRADELOW(1, I_Renamed) = 108
					GRADEHIGH(2, I_Renamed) = 92
					GRADELOW(2, I_Renamed) = 108
					GRADEHIGH(3, I_Renamed) = 92
					GRADELOW(3, I_Renamed) = 108
				End If
			Next I_Renamed
			'Run GM
			If TeamList.Item(TEAMID_Renamed).GMID > 0 Then
				'Off
				If NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalOff(1) < 45 Then
					' The GM uses the same bands as the coaches, except that the widest band
					' covers scores under 45 rather than under 40. A GM scoring 40 to 44 gets 90
					' to 110, where a coach would get 92 to 108.
					GRADEHIGH(1, 5) = 90
					GRADELOW(1, 5) = 110
				ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalOff(1) < 55 Then
					GRADEHIGH(1, 5) = 92
					GRADELOW(1, 5) = 108
				ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalOff(1) < 75 Then
					GRADEHIGH(1, 5) = 94
					GRADELOW(1, 5) = 106
				ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalOff(1) < 90 Then
					GRADEHIGH(1, 5) = 96
					GRADELOW(1, 5) = 104
				ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalOff(1) <= 100 Then
					GRADEHIGH(1, 5) = 98
					GRADELOW(1, 5) = 102
				End If
				'Def
				If NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalDef(1) < 45 Then
					GRADEHIGH(2, 5) = 90
					GRADELOW(2, 5) = 110
				ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalDef(1) < 55 Then
					GRADEHIGH(2, 5) = 92
					GRADELOW(2, 5) = 108
				ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalDef(1) < 75 Then
					GRADEHIGH(2, 5) = 94
					GRADELOW(2, 5) = 106
				ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalDef(1) < 90 Then
					GRADEHIGH(2, 5) = 96
					GRADELOW(2, 5) = 104
				ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalDef(1) <= 100 Then
					GRADEHIGH(2, 5) = 98
					GRADELOW(2, 5) = 102
				End If
				'POT
				If NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalPot(1) < 45 Then
					GRADEHIGH(3, 5) = 90
					GRADELOW(3, 5) = 110
				ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalPot(1) < 55 Then
					GRADEHIGH(3, 5) = 92
					GRADELOW(3, 5) = 108
				ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalPot(1) < 75 Then
					GRADEHIGH(3, 5) = 94
					GRADELOW(3, 5) = 106
				ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalPot(1) < 90 Then
					GRADEHIGH(3, 5) = 96
					GRADELOW(3, 5) = 104
				ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GMID).GetEvalPot(1) <= 100 Then
					GRADEHIGH(3, 5) = 98
					GRADELOW(3, 5) = 102
				End If
			Else
				' With no GM, column 5 gets the default 92 to 108 band in all three groups.
				GRADEHIGH(1, 5) = 92
				GRADELOW(1, 5) = 108
				GRADEHIGH(2, 5) = 92
				GRADELOW(2, 5) = 108
				GRADEHIGH(3, 5) = 92
				GRADELOW(3, 5) = 108
			End If
		Else
			' Without a team, all five evaluators, GM included, get the default band.
			For I_Renamed = 1 To 5
				GRADEHIGH(1, I_Renamed) = 92
				GRADELOW(1, I_Renamed) = 108
				GRADEHIGH(2, I_Renamed) = 92
				GRADELOW(2, I_Renamed) = 108
				GRADEHIGH(3, I_Renamed) = 92
				GRADELOW(3, I_Renamed) = 108
			Next I_Renamed
		End If
		' The true ratings at indexes 1 and 2 are clamped into 30 to 100 and written back through
		' the setters before anything is derived from them. The stored player is changed, and the
		' scouted values start from that range.
		With PlayerList.Item(CHARACTERN_Renamed)
			For I_Renamed = 1 To 2
				If .GetScoring(I_Renamed) > 100 Then
					.SetScoring(100, I_Renamed)
				ElseIf .GetScoring(I_Renamed) < 30 Then
					.SetScoring(30, I_Renamed)
				End If
				If .GetPassing(I_Renamed) > 100 Then
					.SetPassing(100, I_Renamed)
				ElseIf .GetPassing(I_Renamed) < 30 Then
					.SetPassing(30, I_Renamed)
				End If
				If .GetHandling(I_Renamed) > 100 Then
					.SetHandling(100, I_Renamed)
				ElseIf .GetHandling(I_Renamed) < 30 Then
					.SetHandling(30, I_Renamed)
				End If
				If .GetOReb(I_Renamed) > 100 Then
					.SetOReb(100, I_Renamed)
				ElseIf .GetOReb(I_Renamed) < 30 Then
					.SetOReb(30, I_Renamed)
				End If
				If .GetDReb(I_Renamed) > 100 Then
					.SetDReb(100, I_Renamed)
				ElseIf .GetDReb(I_Renamed) < 30 Then
					.SetDReb(30, I_Renamed)
				End If
				If .GetBlock(I_Renamed) > 100 Then
					.SetBlock(100, I_Renamed)
				ElseIf .GetBlock(I_Renamed) < 30 Then
					.SetBlock(30, I_Renamed)
				End If
				If .GetSteal(I_Renamed) > 100 Then
					.SetSteal(100, I_Renamed)
				ElseIf .GetSteal(I_Renamed) < 30 Then
					.SetSteal(30, I_Renamed)
				End If
				If .GetDefender(I_Renamed) > 100 Then
					.SetDefender(100, I_Renamed)
				ElseIf .GetDefender(I_Renamed) < 30 Then
					.SetDefender(30, I_Renamed)
				End If
			Next I_Renamed
		End With
		'4 YEAR COLLEGES DIFFERENT FOR YEAR 3 AND 4
		If PlayerList.Item(CHARACTERN_Renamed).GetExperience(1) >= 5 Then
			' With experience of 5 or more at index 1, the scouted ratings are exact copies, index
			' 1 to 3 and index 2 to 4, and no random band is applied.
			For I_Renamed = 3 To 4
				With PlayerList.Item(CHARACTERN_Renamed)
					.SetScoring(.GetScoring(I_Renamed - 2), I_Renamed)
					.SetPassing(.GetPassing(I_Renamed - 2), I_Renamed)
					.SetHandling(.GetHandling(I_Renamed - 2), I_Renamed)
					.SetOReb(.GetOReb(I_Renamed - 2), I_Renamed)
					.SetDReb(.GetDReb(I_Renamed - 2), I_Renamed)
					.SetBlock(.GetBlock(I_Renamed - 2), I_Renamed)
					.SetSteal(.GetSteal(I_Renamed - 2), I_Renamed)
					.SetDefender(.GetDefender(I_Renamed - 2), I_Renamed)
				End With
			Next I_Renamed
		Else
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = 0
			Next I_Renamed
			'ADJUST EACH PSYCHOLOGICAL CATEGORY
			For I_Renamed = 1 To 3
				' Each evaluator's percentage is drawn once per group and reused for every rating
				' in that group, so all offence ratings share the same five draws. Because Rnd()
				' is below 1, Int(Rnd() * (LOW - HIGH)) + HIGH gives HIGH to LOW - 1, for example
				' 92 to 107 for the default band.
				For K_Renamed = 1 To 5
					'TO TWEAK GRADE EVEN MORE THE POSSIBLE GRADE VARIANCE THIS YEAR (Random.....)
					BASETALENTSCOut(I_Renamed, K_Renamed) = Int(Rnd() * (GRADELOW(I_Renamed, K_Renamed) - GRADEHIGH(I_Renamed, K_Renamed))) + GRADEHIGH(I_Renamed, K_Renamed)
				Next K_Renamed
			Next I_Renamed
			'NEW
			For I_Renamed = 1 To 5
				' Scoring, Passing and Handling at index 3 are scaled by the offence row (group
				' 1).
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetScoring(1) * (BASETALENTSCOut(1, I_Renamed) / 100))
			Next I_Renamed
			' The blend weighs evaluator 1 at 35%, evaluator 2 at 15%, evaluators 3 and 4 at 10%
			' each and the GM at 30%, totalling 100%. Example: true Scoring 80 with percentages
			' 95, 100, 104, 92, 100 gives 76, 80, 83, 73, 80. The blend is 26.6 + 12 + 8.3 + 7.3 +
			' 24 = 78.2, stored as 78.
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetScoring(TOTALT, 3)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetPassing(1) * (BASETALENTSCOut(1, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetPassing(TOTALT, 3)
			For I_Renamed = 1 To 5
				' OReb, DReb, Block, Steal and Defender at index 3 are scaled by the defence row
				' (group 2).
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetOReb(1) * (BASETALENTSCOut(2, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetOReb(TOTALT, 3)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetDReb(1) * (BASETALENTSCOut(2, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetDReb(TOTALT, 3)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetBlock(1) * (BASETALENTSCOut(2, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetBlock(TOTALT, 3)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetSteal(1) * (BASETALENTSCOut(2, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetSteal(TOTALT, 3)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetDefender(1) * (BASETALENTSCOut(2, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetDefender(TOTALT, 3)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetHandling(1) * (BASETALENTSCOut(1, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetHandling(TOTALT, 3)
			For I_Renamed = 1 To 5
				' Every index 4 rating comes from its index 2 counterpart through the potential
				' row (group 3), so its error is independent of the offence and defence draws.
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetScoring(2) * (BASETALENTSCOut(3, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetScoring(TOTALT, 4)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetPassing(2) * (BASETALENTSCOut(3, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetPassing(TOTALT, 4)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetOReb(2) * (BASETALENTSCOut(3, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetOReb(TOTALT, 4)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetDReb(2) * (BASETALENTSCOut(3, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetDReb(TOTALT, 4)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetBlock(2) * (BASETALENTSCOut(3, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetBlock(TOTALT, 4)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetSteal(2) * (BASETALENTSCOut(3, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetSteal(TOTALT, 4)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetDefender(2) * (BASETALENTSCOut(3, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetDefender(TOTALT, 4)
			For I_Renamed = 1 To 5
				BASEPSYCHO(I_Renamed) = Int(PlayerList.Item(CHARACTERN_Renamed).GetHandling(2) * (BASETALENTSCOut(3, I_Renamed) / 100))
			Next I_Renamed
			TOTALT = Int(BASEPSYCHO(1) * 0.35 + BASEPSYCHO(2) * 0.15 + BASEPSYCHO(3) * 0.1 + BASEPSYCHO(4) * 0.1 + BASEPSYCHO(5) * 0.3)
			PlayerList.Item(CHARACTERN_Renamed).SetHandling(TOTALT, 4)
		End If
		'CALCULATE MULTIPLE GRADES
		MultipleGrade = CalcSCOUTCredits(CHARACTERN_Renamed, 3)
		' Both calls come after indexes 3 and 4 are filled and before the 1 to 10 conversion below
		' rewrites them.
		TOTALP = CalcSCOUTCredits(CHARACTERN_Renamed, 4)
		'MULTIPLE GRADE OVERLAY MINUS
		If PlayerList.Item(CHARACTERN_Renamed).BoomYear = 1 Then
			' A BoomYear prospect has an 80% chance (a roll of 1 to 100 at most 80) of losing 50
			' to 199 from MultipleGrade. BoomYear is checked first, so a prospect with both flags
			' set never gets the bust adjustment. TOTALT is only scratch here.
			TOTALT = Int(100 * Rnd()) + 1
			If TOTALT <= 80 Then
				TOTALT = Int(150 * Rnd()) + 50
				MultipleGrade = MultipleGrade - TOTALT
			End If
		ElseIf PlayerList.Item(CHARACTERN_Renamed).BustYear = 1 Then
			' The BustYear case mirrors it, adding 50 to 199 to MultipleGrade with the same 80%
			' chance. TOTALP is untouched in both cases.
			TOTALT = Int(100 * Rnd()) + 1
			If TOTALT <= 80 Then
				TOTALT = Int(150 * Rnd()) + 50
				MultipleGrade = MultipleGrade + TOTALT
			End If
		End If
		'FINAL MULTIPLE GRADE
		If TEAMID_Renamed > 0 AndAlso TeamList.Item(TEAMID_Renamed).GetCoachID(1) > 0 Then
			' Only coach slot 1's GetDevPlayer(1) decides the split: 55 or below weighs both
			' totals equally, 85 or above puts 70% on TOTALP, and anything between uses 40/60.
			' Example: MultipleGrade 500 and TOTALP 600 with a score of 90 give Int(150 + 420) =
			' 570.
			If NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(1)).GetDevPlayer(1) <= 55 Then
				SCOUTVALUE = Int(MultipleGrade * 0.5 + TOTALP * 0.5)
			ElseIf NonPlayerList.Item(TeamList.Item(TEAMID_Renamed).GetCoachID(1)).GetDevPlayer(1) >= 85 Then
				SCOUTVALUE = Int(MultipleGrade * 0.3 + TOTALP * 0.7)
			Else
				SCOUTVALUE = Int(MultipleGrade * 0.4 + TOTALP * 0.6)
			End If
		Else
			' With no team or no head coach the middle 40/60 split applies.
			SCOUTVALUE = Int(MultipleGrade * 0.4 + TOTALP * 0.6)
		End If
		'CONVERT FOR COLLEGE DRAFT TALENT 1 - 10 SCALE
		If League.DisplayMode = 0 Then
			' The scouted ratings are converted to 1 to 10 only when DisplayMode is 0. SCOUTVALUE
			' is already fixed, so the return value does not depend on this step. Int((value - 20)
			' / 7.3) maps 50 to 4 and 95 to 10; results outside 1 to 10, such as 105 giving 11 or
			' 25 giving 0, are clamped below.
			For I_Renamed = 3 To 4
				PlayerList.Item(CHARACTERN_Renamed).SetScoring(Int((PlayerList.Item(CHARACTERN_Renamed).GetScoring(I_Renamed) - 20) / 7.3), I_Renamed)
				PlayerList.Item(CHARACTERN_Renamed).SetPassing(Int((PlayerList.Item(CHARACTERN_Renamed).GetPassing(I_Renamed) - 20) / 7.3), I_Renamed)
				PlayerList.Item(CHARACTERN_Renamed).SetHandling(Int((PlayerList.Item(CHARACTERN_Renamed).GetHandling(I_Renamed) - 20) / 7.3), I_Renamed)
				PlayerList.Item(CHARACTERN_Renamed).SetOReb(Int((PlayerList.Item(CHARACTERN_Renamed).GetOReb(I_Renamed) - 20) / 7.3), I_Renamed)
				PlayerList.Item(CHARACTERN_Renamed).SetDReb(Int((PlayerList.Item(CHARACTERN_Renamed).GetDReb(I_Renamed) - 20) / 7.3), I_Renamed)
				PlayerList.Item(CHARACTERN_Renamed).SetBlock(Int((PlayerList.Item(CHARACTERN_Renamed).GetBlock(I_Renamed) - 20) / 7.3), I_Renamed)
				PlayerList.Item(CHARACTERN_Renamed).SetSteal(Int((PlayerList.Item(CHARACTERN_Renamed).GetSteal(I_Renamed) - 20) / 7.3), I_Renamed)
				PlayerList.Item(CHARACTERN_Renamed).SetDefender(Int((PlayerList.Item(CHARACTERN_Renamed).GetDefender(I_Renamed) - 20) / 7.3), I_Renamed)
				' Clamping runs after all eight conversions for the same index, so each check sees
				' the converted value rather than the 30 to 100 one.
				If PlayerList.Item(CHARACTERN_Renamed).GetScoring(I_Renamed) > 10 Then
					PlayerList.Item(CHARACTERN_Renamed).SetScoring(10, I_Renamed)
				ElseIf PlayerList.Item(CHARACTERN_Renamed).GetScoring(I_Renamed) < 1 Then
					PlayerList.Item(CHARACTERN_Renamed).SetScoring(1, I_Renamed)
				End If
				If PlayerList.Item(CHARACTERN_Renamed).GetPassing(I_Renamed) > 10 Then
					PlayerList.Item(CHARACTERN_Renamed).SetPassing(10, I_Renamed)
				ElseIf PlayerList.Item(CHARACTERN_Renamed).GetPassing(I_Renamed) < 1 Then
					PlayerList.Item(CHARACTERN_Renamed).SetPassing(1, I_Renamed)
				End If
				If PlayerList.Item(CHARACTERN_Renamed).GetHandling(I_Renamed) > 10 Then
					PlayerList.Item(CHARACTERN_Renamed).SetHandling(10, I_Renamed)
				ElseIf PlayerList.Item(CHARACTERN_Renamed).GetHandling(I_Renamed) < 1 Then
					PlayerList.Item(CHARACTERN_Renamed).SetHandling(1, I_Renamed)
				End If
				If PlayerList.Item(CHARACTERN_Renamed).GetOReb(I_Renamed) > 10 Then
					PlayerList.Item(CHARACTERN_Renamed).SetOReb(10, I_Renamed)
				ElseIf PlayerList.Item(CHARACTERN_Renamed).GetOReb(I_Renamed) < 1 Then
					PlayerList.Item(CHARACTERN_Renamed).SetOReb(1, I_Renamed)
				End If
				If PlayerList.Item(CHARACTERN_Renamed).GetDReb(I_Renamed) > 10 Then
					PlayerList.Item(CHARACTERN_Renamed).SetDReb(10, I_Renamed)
				ElseIf PlayerList.Item(CHARACTERN_Renamed).GetDReb(I_Renamed) < 1 Then
					PlayerList.Item(CHARACTERN_Renamed).SetDReb(1, I_Renamed)
				End If
				If PlayerList.Item(CHARACTERN_Renamed).GetBlock(I_Renamed) > 10 Then
					PlayerList.Item(CHARACTERN_Renamed).SetBlock(10, I_Renamed)
				ElseIf PlayerList.Item(CHARACTERN_Renamed).GetBlock(I_Renamed) < 1 Then
					PlayerList.Item(CHARACTERN_Renamed).SetBlock(1, I_Renamed)
				End If
				If PlayerList.Item(CHARACTERN_Renamed).GetSteal(I_Renamed) > 10 Then
					PlayerList.Item(CHARACTERN_Renamed).SetSteal(10, I_Renamed)
				ElseIf PlayerList.Item(CHARACTERN_Renamed).GetSteal(I_Renamed) < 1 Then
					PlayerList.Item(CHARACTERN_Renamed).SetSteal(1, I_Renamed)
				End If
				If PlayerList.Item(CHARACTERN_Renamed).GetDefender(I_Renamed) > 10 Then
					PlayerList.Item(CHARACTERN_Renamed).SetDefender(10, I_Renamed)
				ElseIf PlayerList.Item(CHARACTERN_Renamed).GetDefender(I_Renamed) < 1 Then
					PlayerList.Item(CHARACTERN_Renamed).SetDefender(1, I_Renamed)
				End If
			Next I_Renamed
		End If
		Return SCOUTVALUE
	End Function

	''' <summary>
	''' Closes frmTrades only when it is visible; a hidden frmTrades is left alone.
	''' </summary>
	Private Sub frmCollegeDraft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraWarRoom.Click
		If frmTrades.Visible = True Then
			frmTrades.Close()
		End If

	End Sub

	''' <summary>
	''' Any pointer movement over fraWarRoom hides imgIcon.
	''' </summary>
	Private Sub frmCollegeDraft_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles fraWarRoom.MouseMove
		imgIcon.Visible = False
	End Sub

	''' <summary>
	''' Opens the player card for the double-clicked row. Column 8 holds that row's player ID, and a
	''' value of 0 or less means nothing is shown.
	''' </summary>
	Private Sub GeneralGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GeneralGrid.CellDoubleClick
		Dim I As Short
		Dim intProspect As Short
		Dim intSGWAR As Short

		Call PlayNonLoopSound(True, "\audio\interface\beep.wav")

		' RowIndex is -1 for the column header row, which is ignored.
		If e.RowIndex > -1 Then
			Call PlayNonLoopSound(True, "\audio\interface\beep.wav")

			If GeneralGrid.Item(8, e.RowIndex).Value > 0 Then
				' The whole 1800-entry order is zeroed first, so entries past the 20 copied from
				' iMediaGuidePIDs cannot carry over from an earlier list. iMediaGuidePIDs must have indexes 1 to 20.
				For I = 1 To 1800
					PlayerOrder(I) = 0
				Next I
				For I = 1 To 20
					PlayerOrder(I) = iMediaGuidePIDs(I)
				Next I
				' ShowCard receives the grid row index as its first argument, not the player ID;
				' the ID travels through txtPID instead.
				intSGWAR = e.RowIndex
				intProspect = GeneralGrid.Item(8, e.RowIndex).Value
				If intProspect > 0 Then
					With frmPlayerCard
						.txtPID.Text = intProspect
						.Visible = False
						.FormatCard()
						.ShowCard(intSGWAR, True)
					End With
				End If
			End If
		End If

	End Sub

End Class
