' Builds one staff member's view of every player's ratings and writes it into the "Ratings" table
' of that person's .coa database. Each of the team's four coach slots and its GM gets a multiplier
' band from their offensive, defensive and potential evaluations. Every player then gets a row
' holding either exact ratings, randomly scouted ratings, or zeros, depending on team, experience,
' country and league date. The table is first emptied and refilled. A final pass raises any
' potential field that is below its current rating.
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Math
Imports VB = Microsoft.VisualBasic
Partial Module modGlobal
	
	
	
	''' <summary>
	''' iNP indexes NonPlayerList and selects whose file is rewritten and whose team's staff does
	''' the scouting. bInitial picks the save folder. Neither argument is modified, although both
	''' are passed ByRef. The caller must have PlayerList, TeamList, NonPlayerList and League
	''' populated, and the .coa file must already exist with a Ratings table.
	''' </summary>
	Public Sub ScoutRatings(ByRef iNP As Short, ByRef bInitial As Boolean)
		Dim MyDB As DAO.Database
		Dim iRecordSet As DAO.Recordset
		' Lower bound, in percent, of each scout's multiplier band. Rows 1..3 are the offensive,
		' defensive and potential evaluation; columns 1..4 are coach slots and column 5 is the GM.
		' Index 0 in either dimension is never used.
		Dim tPD(3, 5) As Short
		Dim tArray(,) As Short
		' Per-player random multipliers, redrawn for each scouted player from the [tPD, tArray)
		' band of the matching row and column.
		Dim tScout(3, 5) As Short
		Dim bSameCountry As Boolean
		' Holds the five scouts' scaled readings of one rating before they are blended into a
		' single value.
		Dim tp(5) As Short
		Dim i As Short
		Dim ijj As Short
		Dim ip As Short
		Dim iTID As Short
		' Upper bound of each multiplier band, with the same layout as tPD. It starts at zero, so
		' any cell that no band branch fills keeps 0.
		ReDim tArray(3, 5)
		Dim tmp As Short
		Dim iLoop As Short
		Dim iPID As Short
		Dim loop2 As Short
		Dim sFileName As String
		
		' A TeamID of 0 or less is treated as having no staff, and every band falls back to the
		' default 80..120.
		iTID = NonPlayerList.Item(iNP).TeamID
		
		' Maps each coach's evaluation score to a band whose width shrinks as the score rises.
		' Under 40 gives 75..125, under 55 gives 80..120, under 75 gives 85..115, under 90 gives
		' 90..110, and up to 100 gives 95..105. For example, an offensive eval of 60 gives tPD=85
		' and tArray=115, so that coach's readings land between 85% and 114% of the true value.
		For iLoop = 1 To 4 'CoachID(iLoop)
			If iTID > 0 Then
				If TeamList.Item(iTID).GetCoachID(iLoop) > 0 Then
					
					' Scores above 100 match no branch. The cells then stay 0 and that coach's
					' multiplier becomes 0, so his share of the weighted blend drops out of the
					' result.
					If NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalOff(1) < 40 Then
						tPD(1, iLoop) = 75
						tArray(1, iLoop) = 125
					ElseIf NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalOff(1) < 55 Then 
						tPD(1, iLoop) = 80
						tArray(1, iLoop) = 120
					ElseIf NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalOff(1) < 75 Then 
						tPD(1, iLoop) = 85
						tArray(1, iLoop) = 115
					ElseIf NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalOff(1) < 90 Then 
						tPD(1, iLoop) = 90
						tArray(1, iLoop) = 110
					ElseIf NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalOff(1) <= 100 Then 
						tPD(1, iLoop) = 95
						tArray(1, iLoop) = 105
					End If
					
					
					
					' Row 2 is driven by the defensive evaluation and later scales the rebounding,
					' defence, discipline, fouling and IQ ratings.
					If NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalDef(1) < 40 Then
						tPD(2, iLoop) = 75
						tArray(2, iLoop) = 125
					ElseIf NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalDef(1) < 55 Then 
						tPD(2, iLoop) = 80
						tArray(2, iLoop) = 120
					ElseIf NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalDef(1) < 75 Then 
						tPD(2, iLoop) = 85
						tArray(2, iLoop) = 115
					ElseIf NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalDef(1) < 90 Then 
						tPD(2, iLoop) = 90
						tArray(2, iLoop) = 110
					ElseIf NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalDef(1) <= 100 Then 
						tPD(2, iLoop) = 95
						tArray(2, iLoop) = 105
					End If
					
					
					' Row 3 is driven by the potential evaluation and later scales every _POT
					' field.
					If NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalPot(1) < 40 Then
						tPD(3, iLoop) = 75
						tArray(3, iLoop) = 125
					ElseIf NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalPot(1) < 55 Then 
						tPD(3, iLoop) = 80
						tArray(3, iLoop) = 120
					ElseIf NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalPot(1) < 75 Then 
						tPD(3, iLoop) = 85
						tArray(3, iLoop) = 115
					ElseIf NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalPot(1) < 90 Then 
						tPD(3, iLoop) = 90
						tArray(3, iLoop) = 110
					ElseIf NonPlayerList.Item(TeamList.Item(iTID).GetCoachID(iLoop)).GetEvalPot(1) <= 100 Then 
						tPD(3, iLoop) = 95
						tArray(3, iLoop) = 105
					End If
					
				Else
					' An empty coach slot (ID 0) scouts with the default 80..120 band, the same as
					' an evaluation from 40 to 54.
					tPD(1, iLoop) = 80
					tArray(1, iLoop) = 120
					
					tPD(2, iLoop) = 80
					tArray(2, iLoop) = 120
					
					tPD(3, iLoop) = 80
					tArray(3, iLoop) = 120
				End If
				
			Else
				' With no team, all four coach columns get the default band.
				tPD(1, iLoop) = 80
				tArray(1, iLoop) = 120
				
				tPD(2, iLoop) = 80
				tArray(2, iLoop) = 120
				
				tPD(3, iLoop) = 80
				tArray(3, iLoop) = 120
			End If
			
		Next iLoop
		
		
		' The GM fills column 5 with the same bands as the coaches, except the lowest band ends at
		' 45 instead of 40. An eval of 42 therefore gives 75..125 here, but 80..120 for a coach.
		If iTID > 0 Then
			If TeamList.Item(iTID).GMID > 0 Then
				' Only evaluation slot 1 is read, for both the GM and the coaches.
				If NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalOff(1) < 45 Then
					tPD(1, 5) = 75
					tArray(1, 5) = 125
				ElseIf NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalOff(1) < 55 Then 
					tPD(1, 5) = 80
					tArray(1, 5) = 120
				ElseIf NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalOff(1) < 75 Then 
					tPD(1, 5) = 85
					tArray(1, 5) = 115
				ElseIf NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalOff(1) < 90 Then 
					tPD(1, 5) = 90
					tArray(1, 5) = 110
				ElseIf NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalOff(1) <= 100 Then 
					tPD(1, 5) = 95
					tArray(1, 5) = 105
				End If
				
				
				
				If NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalDef(1) < 45 Then
					tPD(2, 5) = 75
					tArray(2, 5) = 125
				ElseIf NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalDef(1) < 55 Then 
					tPD(2, 5) = 80
					tArray(2, 5) = 120
				ElseIf NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalDef(1) < 75 Then 
					tPD(2, 5) = 85
					tArray(2, 5) = 115
				ElseIf NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalDef(1) < 90 Then 
					tPD(2, 5) = 90
					tArray(2, 5) = 110
				ElseIf NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalDef(1) <= 100 Then 
					tPD(2, 5) = 95
					tArray(2, 5) = 105
				End If
				
				
				If NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalPot(1) < 45 Then
					tPD(3, 5) = 75
					tArray(3, 5) = 125
				ElseIf NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalPot(1) < 55 Then 
					tPD(3, 5) = 80
					tArray(3, 5) = 120
				ElseIf NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalPot(1) < 75 Then 
					tPD(3, 5) = 85
					tArray(3, 5) = 115
				ElseIf NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalPot(1) < 90 Then 
					tPD(3, 5) = 90
					tArray(3, 5) = 110
				ElseIf NonPlayerList.Item(TeamList.Item(iTID).GMID).GetEvalPot(1) <= 100 Then 
					tPD(3, 5) = 95
					tArray(3, 5) = 105
				End If
				
			Else
				' A team without a GM (GMID 0) gets the default 80..120 band in column 5.
				tPD(1, 5) = 80
				tArray(1, 5) = 120
				
				tPD(2, 5) = 80
				tArray(2, 5) = 120
				
				tPD(3, 5) = 80
				tArray(3, 5) = 120
			End If
		Else
			' No team at all, so the GM column also defaults.
			tPD(1, 5) = 80
			tArray(1, 5) = 120
			
			tPD(2, 5) = 80
			tArray(2, 5) = 120
			
			tPD(3, 5) = 80
			tArray(3, 5) = 120
		End If
		
		' With bInitial, the file is looked up inside the save-name subfolder. Otherwise it sits
		' directly in the saves folder. Both paths name it FirstName_LastName.coa after the staff
		' member.
		If bInitial = True Then
			sFileName = CStr(My.Application.Info.DirectoryPath) & "\saves\" & League.GetSaveName(0) & "\" & NonPlayerList.Item(iNP).GetFirstName & "_" & NonPlayerList.Item(iNP).GetLastName & ".coa"
		Else
			
			' Path built relative to the application directory, so the saves folder must exist
			' beside the executable.
			sFileName = CStr(My.Application.Info.DirectoryPath) & "\saves\" & NonPlayerList.Item(iNP).GetFirstName & "_" & NonPlayerList.Item(iNP).GetLastName & ".coa"
		End If
		
		
		' Sets a DAO engine option before opening the file. The database is then opened
		' exclusively and writable.
		DAODBEngine_definst.SetOption(62, 15000)
		MyDB = DAODBEngine_definst.OpenDatabase(sFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
		iRecordSet = MyDB.OpenRecordset("Ratings")
		' Empties the table row by row. After Delete the current record is gone, and MoveNext
		' steps to the next one until EOF.
		Do While Not iRecordSet.EOF
			iRecordSet.Delete()
			iRecordSet.MoveNext()
		Loop 
		iRecordSet.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(iRecordSet)
		' The recordset is reopened on the now empty table so new rows can be appended.
		iRecordSet = MyDB.OpenRecordset("Ratings")
		
		
		' Exactly one row is added per player in PlayerList, in list order.
		For iPID = 1 To PlayerList.Count
			
			' Evaluated for every player before the branch, although only the scouted branch reads
			' it.
			bSameCountry = CheckCountry(PlayerList.Item(iPID).PlayerID, NonPlayerList.Item(iNP).NonPlayerID, iTID)
			
			iRecordSet.AddNew()
			iRecordSet.Fields("PlayerID").Value = PlayerList.Item(iPID).PlayerID
			
			' Exact ratings are copied when the player is on this staff's team and has experience
			' above 0 (or the game date exceeds 213), or when the player has at least 5 years of
			' experience on any team. VB's And/Or evaluate both sides, so every getter here is
			' called.
			If (PlayerList.Item(iPID).TeamID = iTID And (PlayerList.Item(iPID).GetExperience(1) > 0 Or League.GameDate > 213)) Or PlayerList.Item(iPID).GetExperience(1) >= 5 Then
				
				iRecordSet.Fields("Passing").Value = PlayerList.Item(iPID).GetPassing(1)
				iRecordSet.Fields("FGD").Value = PlayerList.Item(iPID).GetFGD(1)
				iRecordSet.Fields("FGI").Value = PlayerList.Item(iPID).GetFGI(1)
				iRecordSet.Fields("FGJ").Value = PlayerList.Item(iPID).GetFGJ(1)
				iRecordSet.Fields("FT").Value = PlayerList.Item(iPID).GetFT(1)
				iRecordSet.Fields("FG3").Value = PlayerList.Item(iPID).GetFG3(1)
				
				' Overwrites the raw FGJ just stored with a blend weighted by shot preferences.
				' For example, PrefJumper 40, FGJ 60, PrefPerim 30, FG3 50 and PrefDrive 20 give
				' 24 + 15 + 6 = 45.
				iRecordSet.Fields("FGJ").Value = Int(PlayerList.Item(iPID).GetPrefJumper(1) * PlayerList.Item(iPID).GetFGJ(1) / 100 + PlayerList.Item(iPID).GetPrefPerim(1) * PlayerList.Item(iPID).GetFG3(1) / 100 + PlayerList.Item(iPID).GetPrefDrive(1) / 2 * PlayerList.Item(iPID).GetFGJ(1) / 100)
				' Replaces the raw FGI with a blend of scoring and post play. For example,
				' PrefDunk 20, PrefPost 30, PrefDrive 20, Scoring 60 and FGI 65 give
				' (20+30+10)*0.6 + 30*20/100 + 6 = 36 + 6 + 6 = 48. An FGI under 45 makes the
				' middle term negative, and Int rounds toward negative infinity.
				iRecordSet.Fields("FGI").Value = Int((PlayerList.Item(iPID).GetPrefDunk(1) + PlayerList.Item(iPID).GetPrefPost(1) + PlayerList.Item(iPID).GetPrefDrive(1) / 2) * PlayerList.Item(iPID).GetScoring(1) / 100 + PlayerList.Item(iPID).GetPrefPost(1) * (PlayerList.Item(iPID).GetFGI(1) - 45) / 100 + PlayerList.Item(iPID).GetScoring(1) / 10)
				
				iRecordSet.Fields("Scoring").Value = PlayerList.Item(iPID).GetScoring(1)
				
				iRecordSet.Fields("Passing").Value = PlayerList.Item(iPID).GetPassing(1)
				iRecordSet.Fields("Handling").Value = PlayerList.Item(iPID).GetHandling(1)
				iRecordSet.Fields("OReb").Value = PlayerList.Item(iPID).GetOReb(1)
				iRecordSet.Fields("DReb").Value = PlayerList.Item(iPID).GetDReb(1)
				iRecordSet.Fields("Block").Value = PlayerList.Item(iPID).GetBlock(1)
				iRecordSet.Fields("Steal").Value = PlayerList.Item(iPID).GetSteal(1)
				iRecordSet.Fields("Defender").Value = PlayerList.Item(iPID).GetDefender(1)
				iRecordSet.Fields("Discipline").Value = PlayerList.Item(iPID).GetDiscipline(1)
				iRecordSet.Fields("DrawFoul").Value = PlayerList.Item(iPID).GetDrawFoul(1)
				iRecordSet.Fields("BballIQ").Value = PlayerList.Item(iPID).GetBballIQ(1)
				
				' Argument 2 of each getter supplies the potential value, stored in the _POT
				' columns.
				iRecordSet.Fields("Passing_POT").Value = PlayerList.Item(iPID).GetPassing(2)
				iRecordSet.Fields("FGD_POT").Value = PlayerList.Item(iPID).GetFGD(2)
				iRecordSet.Fields("FGI_POT").Value = PlayerList.Item(iPID).GetFGI(2)
				iRecordSet.Fields("FGJ_POT").Value = PlayerList.Item(iPID).GetFGJ(2)
				iRecordSet.Fields("FT_POT").Value = PlayerList.Item(iPID).GetFT(2)
				iRecordSet.Fields("FG3_POT").Value = PlayerList.Item(iPID).GetFG3(2)
				
				' Potential shooting blends use the current preferences (argument 1) with the
				' potential ratings (argument 2).
				iRecordSet.Fields("FGJ_POT").Value = Int(PlayerList.Item(iPID).GetPrefJumper(1) * PlayerList.Item(iPID).GetFGJ(2) / 100 + PlayerList.Item(iPID).GetPrefPerim(1) * PlayerList.Item(iPID).GetFG3(2) / 100 + PlayerList.Item(iPID).GetPrefDrive(1) / 2 * PlayerList.Item(iPID).GetFGJ(2) / 100)
				iRecordSet.Fields("FGI_POT").Value = Int((PlayerList.Item(iPID).GetPrefDunk(1) + PlayerList.Item(iPID).GetPrefPost(1) + PlayerList.Item(iPID).GetPrefDrive(1) / 2) * PlayerList.Item(iPID).GetScoring(2) / 100 + PlayerList.Item(iPID).GetPrefPost(1) * (PlayerList.Item(iPID).GetFGI(2) - 45) / 100 + PlayerList.Item(iPID).GetScoring(2) / 10)
				
				iRecordSet.Fields("Scoring_POT").Value = PlayerList.Item(iPID).GetScoring(2)
				
				iRecordSet.Fields("Passing_POT").Value = PlayerList.Item(iPID).GetPassing(2)
				iRecordSet.Fields("Handling_POT").Value = PlayerList.Item(iPID).GetHandling(2)
				iRecordSet.Fields("OReb_POT").Value = PlayerList.Item(iPID).GetOReb(2)
				iRecordSet.Fields("DReb_POT").Value = PlayerList.Item(iPID).GetDReb(2)
				iRecordSet.Fields("Block_POT").Value = PlayerList.Item(iPID).GetBlock(2)
				iRecordSet.Fields("Steal_POT").Value = PlayerList.Item(iPID).GetSteal(2)
				iRecordSet.Fields("Defender_POT").Value = PlayerList.Item(iPID).GetDefender(2)
				iRecordSet.Fields("Discipline_POT").Value = PlayerList.Item(iPID).GetDiscipline(2)
				iRecordSet.Fields("DrawFoul_POT").Value = PlayerList.Item(iPID).GetDrawFoul(2)
				iRecordSet.Fields("BballIQ_POT").Value = PlayerList.Item(iPID).GetBballIQ(2)
				
			Else
				
				' Players the staff does not fully know are scouted only if CheckCountry reports
				' the same country, or during the initial draft on game date 0. Everyone else gets
				' zeros.
				If bSameCountry = True Or (League.GameDate = 0 And League.InitialDraft = True) Then
					
					' Clears the five readings; each loop below overwrites all five anyway.
					For ijj = 1 To 5
						tp(ijj) = 0
					Next ijj
					
					' Draws one multiplier per row and scout, once per player, so every rating in
					' a row shares the same five multipliers. Rnd is used without reseeding here,
					' so the sequence depends on how the generator was seeded elsewhere.
					For ip = 1 To 3
						For i = 1 To 5
							' Int(Rnd*(hi-lo))+lo gives an integer from lo up to hi-1. For the
							' 85..115 band this is 85..114. A band left at 0/0 always yields 0.
							tScout(ip, i) = Int(Rnd * (tArray(ip, i) - tPD(ip, i))) + tPD(ip, i)
						Next 
					Next 
					
					'COMPUTE
					For loop2 = 1 To 5
						' Each scout's reading is the true rating scaled by that scout's percent
						' and truncated.
						tp(loop2) = Int(PlayerList.Item(iPID).GetPassing(1) * (tScout(1, loop2) / 100))
					Next 
					' Blends the five readings with weights 0.35, 0.15, 0.1, 0.1 and 0.3, which
					' sum to 1, with the last weight on the GM column. For example, rating 70 with
					' multipliers 100,90,110,95,105 gives readings 70,63,77,66,73 and a result of
					' Int(70.15)=70.
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Passing").Value = tmp
					
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetFGD(1) * (tScout(1, loop2) / 100))
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("FGD").Value = tmp
					
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetFGI(1) * (tScout(1, loop2) / 100))
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("FGI").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetFGJ(1) * (tScout(1, loop2) / 100))
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("FGJ").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetFT(1) * (tScout(1, loop2) / 100))
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("FT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetFG3(1) * (tScout(1, loop2) / 100))
					Next 
					' FG3 uses different weights (0.5, 0.2, 0.1, 0.1, 0.1), which also sum to 1,
					' so it leans harder on coach slot 1.
					tmp = Int(tp(1) * 0.5 + tp(2) * 0.2 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.1)
					iRecordSet.Fields("FG3").Value = tmp
					
					
					' Reads back the scouted FGJ and FG3 just written to the recordset buffer, so
					' those two fields must be set before this line.
					iRecordSet.Fields("FGJ").Value = Int(PlayerList.Item(iPID).GetPrefJumper(1) * iRecordSet.Fields("FGJ").Value / 100 + PlayerList.Item(iPID).GetPrefPerim(1) * iRecordSet.Fields("FG3").Value / 100 + PlayerList.Item(iPID).GetPrefDrive(1) / 2 * iRecordSet.Fields("FGJ").Value / 100)
					
					
					' Scoring and Handling use row 1 (offensive) multipliers, like the shooting
					' fields.
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetScoring(1) * (tScout(1, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Scoring").Value = tmp
					' Must follow the Scoring assignment, because the FGI blend reads the scouted
					' Scoring and the raw scouted FGI from the buffer.
					iRecordSet.Fields("FGI").Value = Int((PlayerList.Item(iPID).GetPrefDunk(1) + PlayerList.Item(iPID).GetPrefPost(1) + PlayerList.Item(iPID).GetPrefDrive(1) / 2) * iRecordSet.Fields("Scoring").Value / 100 + PlayerList.Item(iPID).GetPrefPost(1) * (iRecordSet.Fields("FGI").Value - 45) / 100 + iRecordSet.Fields("Scoring").Value / 10)
					
					
					' Passing is computed again from the same multipliers and overwrites the value
					' stored above with an identical result.
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetPassing(1) * (tScout(1, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Passing").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetHandling(1) * (tScout(1, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Handling").Value = tmp
					
					' Rebounding, blocking, steals, defence, discipline, drawing fouls and IQ use
					' row 2 (defensive) multipliers.
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetOReb(1) * (tScout(2, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("OReb").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetDReb(1) * (tScout(2, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("DReb").Value = tmp
					
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetBlock(1) * (tScout(2, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Block").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetSteal(1) * (tScout(2, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Steal").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetDefender(1) * (tScout(2, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Defender").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetDiscipline(1) * (tScout(2, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Discipline").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetDrawFoul(1) * (tScout(2, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("DrawFoul").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetBballIQ(1) * (tScout(2, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("BballIQ").Value = tmp
					
					' Every potential field uses row 3 multipliers applied to the getter's
					' argument-2 value.
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetPassing(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Passing_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetFGD(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("FGD_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetFGI(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("FGI_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetFGJ(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("FGJ_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetFT(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("FT_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetFG3(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("FG3_POT").Value = tmp
					
					' Needs FGJ_POT and FG3_POT already in the buffer; it uses current shot
					' preferences as in the exact branch.
					iRecordSet.Fields("FGJ_POT").Value = Int(PlayerList.Item(iPID).GetPrefJumper(1) * iRecordSet.Fields("FGJ_POT").Value / 100 + PlayerList.Item(iPID).GetPrefPerim(1) * iRecordSet.Fields("FG3_POT").Value / 100 + PlayerList.Item(iPID).GetPrefDrive(1) / 2 * iRecordSet.Fields("FGJ_POT").Value / 100)
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetScoring(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Scoring_POT").Value = tmp
					' Depends on Scoring_POT being written on the line above.
					iRecordSet.Fields("FGI_POT").Value = Int((PlayerList.Item(iPID).GetPrefDunk(1) + PlayerList.Item(iPID).GetPrefPost(1) + PlayerList.Item(iPID).GetPrefDrive(1) / 2) * iRecordSet.Fields("Scoring_POT").Value / 100 + PlayerList.Item(iPID).GetPrefPost(1) * (iRecordSet.Fields("FGI_POT").Value - 45) / 100 + iRecordSet.Fields("Scoring_POT").Value / 10)
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetPassing(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Passing_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetHandling(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Handling_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetOReb(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("OReb_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetDReb(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("DReb_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetBlock(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Block_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetSteal(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Steal_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetDefender(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Defender_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetDiscipline(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("Discipline_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetDrawFoul(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("DrawFoul_POT").Value = tmp
					
					For loop2 = 1 To 5
						tp(loop2) = Int(PlayerList.Item(iPID).GetBballIQ(2) * (tScout(3, loop2) / 100))
						
					Next 
					tmp = Int(tp(1) * 0.35 + tp(2) * 0.15 + tp(3) * 0.1 + tp(4) * 0.1 + tp(5) * 0.3)
					iRecordSet.Fields("BballIQ_POT").Value = tmp
				Else
					' Unscouted players still get a row, with every rating and potential field set
					' to 0.
					iRecordSet.Fields("Passing").Value = 0
					iRecordSet.Fields("FGD").Value = 0
					iRecordSet.Fields("FGI").Value = 0
					iRecordSet.Fields("FGJ").Value = 0
					iRecordSet.Fields("FT").Value = 0
					iRecordSet.Fields("FG3").Value = 0
					
					iRecordSet.Fields("Scoring").Value = 0
					iRecordSet.Fields("Passing").Value = 0
					iRecordSet.Fields("Handling").Value = 0
					iRecordSet.Fields("OReb").Value = 0
					iRecordSet.Fields("DReb").Value = 0
					iRecordSet.Fields("Block").Value = 0
					iRecordSet.Fields("Steal").Value = 0
					iRecordSet.Fields("Defender").Value = 0
					iRecordSet.Fields("Discipline").Value = 0
					iRecordSet.Fields("DrawFoul").Value = 0
					iRecordSet.Fields("BballIQ").Value = 0
					
					iRecordSet.Fields("Passing_POT").Value = 0
					iRecordSet.Fields("FGD_POT").Value = 0
					iRecordSet.Fields("FGI_POT").Value = 0
					iRecordSet.Fields("FGJ_POT").Value = 0
					iRecordSet.Fields("FT_POT").Value = 0
					iRecordSet.Fields("FG3_POT").Value = 0
					
					iRecordSet.Fields("Scoring_POT").Value = 0
					
					iRecordSet.Fields("Passing_POT").Value = 0
					iRecordSet.Fields("Handling_POT").Value = 0
					iRecordSet.Fields("OReb_POT").Value = 0
					iRecordSet.Fields("DReb_POT").Value = 0
					iRecordSet.Fields("Block_POT").Value = 0
					iRecordSet.Fields("Steal_POT").Value = 0
					iRecordSet.Fields("Defender_POT").Value = 0
					iRecordSet.Fields("Discipline_POT").Value = 0
					iRecordSet.Fields("DrawFoul_POT").Value = 0
					iRecordSet.Fields("BballIQ_POT").Value = 0
					
				End If
				
			End If
			' Commits the row added by AddNew; each player's fields must all be set before this
			' point.
			iRecordSet.Update()
		Next 
		
		iRecordSet.Close()
		
		
		System.Runtime.InteropServices.Marshal.ReleaseComObject(iRecordSet)
		' Second pass over the whole table, run after all rows are committed.
		iRecordSet = MyDB.OpenRecordset("SELECT * FROM Ratings")
		Do While iRecordSet.EOF = False
			' Raises any potential field that is below its current field to match it, so each _POT
			' ends up at least equal to its current rating. Each fix is its own Edit/Update.
			' All-zero rows are equal and are left unchanged.
			If iRecordSet.Fields("Passing").Value > iRecordSet.Fields("Passing_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("Passing_POT").Value = iRecordSet.Fields("Passing").Value
				iRecordSet.Update()
			End If
			
			
			
			If iRecordSet.Fields("FGD").Value > iRecordSet.Fields("FGD_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("FGD_POT").Value = iRecordSet.Fields("FGD").Value
				iRecordSet.Update()
			End If
			
			If iRecordSet.Fields("FGI").Value > iRecordSet.Fields("FGI_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("FGI_POT").Value = iRecordSet.Fields("FGI").Value
				iRecordSet.Update()
			End If
			
			If iRecordSet.Fields("FGJ").Value > iRecordSet.Fields("FGJ_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("FGJ_POT").Value = iRecordSet.Fields("FGJ").Value
				iRecordSet.Update()
			End If
			
			If iRecordSet.Fields("FT").Value > iRecordSet.Fields("FT_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("FT_POT").Value = iRecordSet.Fields("FT").Value
				iRecordSet.Update()
			End If
			
			If iRecordSet.Fields("FG3").Value > iRecordSet.Fields("FG3_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("FG3_POT").Value = iRecordSet.Fields("FG3").Value
				iRecordSet.Update()
			End If
			
			If iRecordSet.Fields("Scoring").Value > iRecordSet.Fields("Scoring_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("Scoring_POT").Value = iRecordSet.Fields("Scoring").Value
				iRecordSet.Update()
			End If
			
			
			
			
			' Passing is checked twice; the second check finds it already raised.
			If iRecordSet.Fields("Passing").Value > iRecordSet.Fields("Passing_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("Passing_POT").Value = iRecordSet.Fields("Passing").Value
				iRecordSet.Update()
			End If
			If iRecordSet.Fields("Handling").Value > iRecordSet.Fields("Handling_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("Handling_POT").Value = iRecordSet.Fields("Handling").Value
				iRecordSet.Update()
			End If
			If iRecordSet.Fields("OReb").Value > iRecordSet.Fields("OReb_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("OReb_POT").Value = iRecordSet.Fields("OReb").Value
				iRecordSet.Update()
			End If
			If iRecordSet.Fields("DReb").Value > iRecordSet.Fields("DReb_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("DReb_POT").Value = iRecordSet.Fields("DReb").Value
				iRecordSet.Update()
			End If
			If iRecordSet.Fields("Block").Value > iRecordSet.Fields("Block_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("Block_POT").Value = iRecordSet.Fields("Block").Value
				iRecordSet.Update()
			End If
			If iRecordSet.Fields("Steal").Value > iRecordSet.Fields("Steal_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("Steal_POT").Value = iRecordSet.Fields("Steal").Value
				iRecordSet.Update()
			End If
			If iRecordSet.Fields("Defender").Value > iRecordSet.Fields("Defender_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("Defender_POT").Value = iRecordSet.Fields("Defender").Value
				iRecordSet.Update()
			End If
			
			If iRecordSet.Fields("Discipline").Value > iRecordSet.Fields("Discipline_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("Discipline_POT").Value = iRecordSet.Fields("Discipline").Value
				iRecordSet.Update()
			End If
			If iRecordSet.Fields("DrawFoul").Value > iRecordSet.Fields("DrawFoul_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("DrawFoul_POT").Value = iRecordSet.Fields("DrawFoul").Value
				iRecordSet.Update()
			End If
			If iRecordSet.Fields("BballIQ").Value > iRecordSet.Fields("BballIQ_POT").Value Then
				iRecordSet.Edit()
				iRecordSet.Fields("BballIQ_POT").Value = iRecordSet.Fields("BballIQ").Value
				iRecordSet.Update()
			End If
			
			' Advances only after all field checks on the current record are done.
			iRecordSet.MoveNext()
		Loop 
		iRecordSet.Close()
		
		
		System.Runtime.InteropServices.Marshal.ReleaseComObject(iRecordSet)
		' The database is closed only after the recordset is released. Any exception earlier in
		' the method skips this cleanup.
		MyDB.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(MyDB)
	End Sub
End Module
