' Fills the playoff bracket labels on the day-schedule form from the in-memory league state and,
' for rounds already finished, from the PlayoffRounds table of the working save file. Set1Arrays
' first blanks every bracket label. It then chooses a layout by avw and, when avw is 1, by
' League.NumTeams, giving eight, four or two seeds per conference. Each later round is drawn only
' once League.GameDate has passed that round's first schedule day, and a team is placed in that
' round by finding it among the games on that day's ScheduleList. The DAO database is opened after
' the early date check and closed at the end, and each recordset is closed and released right
' after its scan.
Option Strict Off
Option Explicit On

Imports ESELLERATECONTROL365Lib
Partial Public Class frmDaySchedule
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Rebuilds the whole bracket from scratch on each call. Each label's seed-and-city text is
	''' assigned fresh before any win count is appended, so calling it twice on the same day gives
	''' the same text. Columns fill left to right as later rounds begin: a team appears in a round's
	''' column only once GameDate is past that round's first day.
	''' </summary>
	Private Sub Set1Arrays()
		' q walks team indexes and 1-based first-round slots; QM walks 0-based later-round slots
		' and, further down, 1-based game indexes within a schedule day.
		Dim q As Short
		Dim QM As Short
		
		' First-round arrays are indexed directly by seed, 1 to 8. The later-round arrays below
		' start at 0, so these loops use different ranges.
		For q = 1 To 8
			awm(q).Text = " "
			awp(q).Text = " "
		Next q
		' Second-round columns hold four slots per side, one for each pair of first-round seeds.
		For QM = 0 To 3
			awn(QM).Text = " "
			awq(QM).Text = " "
		Next QM
		' Third-round columns hold two slots per side.
		For QM = 0 To 1
			awo(QM).Text = " "
			awr(QM).Text = " "
		Next QM
		
		' The final and champion labels are blanked as well, so a champion shown earlier does not
		' linger when this runs before a final is decided.
		labEastR4.Text = " "
		labWestR4.Text = " "
		labChamp.Text = " "
		' Up to day 305 there is nothing to draw. Leaving here, before OpenDatabase, means this
		' path opens no DAO object.
		If League.GameDate <= 305 Then Exit Sub
		
		Dim currDB2 As DAO.Database
		' In DAO the two True arguments request exclusive and read-only access. currDB2 stays open
		' through every branch below, including the avw values that never query it, and is closed
		' only at the end of the method.
		currDB2 = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
		Dim p As Short
		Dim currSet2 As DAO.Recordset
		
		' avw chooses which bracket is drawn. 1 is the league-wide bracket sized by NumTeams, 2
		' uses team indexes 33 to 48, and 3 to 11 each use a block of eight indexes. Any other
		' value leaves every label blank.
		If avw = 1 Then
			' p is the round now in progress, derived from the date: 306 to 317 is round 1, 318 to
			' 329 round 2, 330 to 341 round 3, and 342 on round 4. For example, GameDate 325 gives
			' p = 2, so round 1 results come from the table and round 2 shows live PlayoffWins.
			If League.GameDate <= 317 Then 
				p = 1
			ElseIf League.GameDate > 317 And League.GameDate <= 329 Then 
				p = 2
			ElseIf League.GameDate > 329 And League.GameDate <= 341 Then 
				p = 3
			ElseIf League.GameDate > 341 Then 
				' p is set only inside this avw = 1 branch. The avw 2 and 3 to 11 layouts never
				' read it.
				p = 4
			End If
			
			' Eight seeds per conference. Round 1 uses awm for conference 1 and awp for the other
			' side, round 2 uses awn/awq, round 3 uses awo/awr, and the final uses
			' labEastR4/labWestR4.
			If League.NumTeams >= 22 Then
				' TeamList is read 1-based over all NumTeams teams. Teams with PlayoffSeed 0 are
				' skipped, so only seeded teams reach the labels.
				For q = 1 To League.NumTeams
					If TeamList.Item(q).PlayoffSeed > 0 Then
						' ConferenceID 1 goes to the left-hand arrays. Any other ID goes to the
						' right-hand arrays, and on that side the table lookup matches conference
						' 2.
						If TeamList.Item(q).ConferenceID = 1 Then
							' Builds the text "(seed) City"; for example, seed 3 gives "(3) "
							' followed by the city name. The win count is appended after a single
							' space below.
							awm(TeamList.Item(q).PlayoffSeed).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
							' While round 1 is current, the live PlayoffWins counter is shown.
							' Once p is past 1, the round 1 result is read from this season's
							' saved PlayoffRounds rows instead.
							If p = 1 Then
								awm(TeamList.Item(q).PlayoffSeed).Text = awm(TeamList.Item(q).PlayoffSeed).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
							Else 
								' Every round 1 row of the current season is fetched, and the team
								' is matched in code rather than in SQL. SeasonID is concatenated
								' into the query text, so it must be a plain number for the SQL to
								' parse.
								currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
								' Scans every row. A team matching as home takes HomeWins and as
								' away takes AwayWins, and the row's conference column must also
								' agree. A team found in no row gets no win count, and one found
								' in two rows would get two numbers appended.
								While Not (currSet2.EOF)
									' Field values are Object. With Option Strict Off, this
									' comparison with TeamID and the concatenation below are
									' resolved at run time.
									If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
										awm(TeamList.Item(q).PlayoffSeed).Text = awm(TeamList.Item(q).PlayoffSeed).Text & " " & currSet2.Fields("HomeWins").Value
									ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
										awm(TeamList.Item(q).PlayoffSeed).Text = awm(TeamList.Item(q).PlayoffSeed).Text & " " & currSet2.Fields("AwayWins").Value
									End If
									' MoveNext must run on every pass, match or not, or the EOF
									' loop never ends.
									currSet2.MoveNext()
								End While 
								' The recordset is closed right away because this block runs once
								' for each seeded team. Without the close, one open recordset per
								' team would accumulate until the method ends.
								currSet2.Close()
								' Releasing the runtime wrapper frees the DAO recordset now rather
								' than whenever garbage collection runs.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
							End If
						Else 
							' Mirror of the conference 1 branch, writing to awp and matching rows
							' whose conference column is 2.
							awp(TeamList.Item(q).PlayoffSeed).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
							If p = 1 Then
								awp(TeamList.Item(q).PlayoffSeed).Text = awp(TeamList.Item(q).PlayoffSeed).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
							Else 
								' Same round 1 lookup as above, but on the conference 2 side of
								' each row.
								currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
								While Not (currSet2.EOF)
									If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
										awp(TeamList.Item(q).PlayoffSeed).Text = awp(TeamList.Item(q).PlayoffSeed).Text & " " & currSet2.Fields("HomeWins").Value
									ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
										awp(TeamList.Item(q).PlayoffSeed).Text = awp(TeamList.Item(q).PlayoffSeed).Text & " " & currSet2.Fields("AwayWins").Value
									End If
									currSet2.MoveNext()
								End While 
								currSet2.Close()
								System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
							End If
						End If
					End If
				Next q
				
				' Round 2 is drawn once day 318 has passed. A team counts as being in round 2 if
				' it plays in any game scheduled on day 318, the round's first day.
				If League.GameDate > 317 Then 
					' Every team is tested, not only seeded ones. The schedule lookup is what
					' filters them to round 2 participants.
					For q = 1 To League.NumTeams
						' Every game on day 318 is checked. A team listed in more than one game is
						' handled more than once, with the same resulting text.
						For QM = 1 To ScheduleList(318).Count
							' A match as either home or visitor counts.
							If ScheduleList(318).Item(QM).Home = TeamList.Item(q).TeamID Or ScheduleList(318).Item(QM).Visitor = TeamList.Item(q).TeamID Then 
								If TeamList.Item(q).ConferenceID = 1 Then 
									' Seed pairs share a slot: 1/8 go to slot 0, 4/5 to slot 1,
									' 3/6 to slot 2 and 2/7 to slot 3. For example, if seed 5 won
									' its first round, it appears in awn(1).
									If TeamList.Item(q).PlayoffSeed = 1 Or TeamList.Item(q).PlayoffSeed = 8 Then 
										awn(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										' p = 2 means round 2 is in progress, so live wins are
										' shown. With p at 3 or 4, the finished round 2 row is
										' read instead.
										If p = 2 Then 
											awn(0).Text = awn(0).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											' Same scan as round 1, but on Round 2 rows for the
											' conference 1 side.
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 2 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
													awn(0).Text = awn(0).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
													awn(0).Text = awn(0).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									ElseIf TeamList.Item(q).PlayoffSeed = 4 Or TeamList.Item(q).PlayoffSeed = 5 Then 
										' Slot 1 of the second-round column takes whichever of
										' seeds 4 and 5 plays on day 318.
										awn(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 2 Then 
											awn(1).Text = awn(1).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 2 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
													awn(1).Text = awn(1).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
													awn(1).Text = awn(1).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									ElseIf TeamList.Item(q).PlayoffSeed = 3 Or TeamList.Item(q).PlayoffSeed = 6 Then 
										awn(2).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 2 Then 
											awn(2).Text = awn(2).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 2 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
													awn(2).Text = awn(2).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
													awn(2).Text = awn(2).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									ElseIf TeamList.Item(q).PlayoffSeed = 2 Or TeamList.Item(q).PlayoffSeed = 7 Then 
										awn(3).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 2 Then 
											awn(3).Text = awn(3).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 2 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
													awn(3).Text = awn(3).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
													awn(3).Text = awn(3).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									End If
								Else 
									' The other conference uses the same seed-to-slot mapping on
									' awq and looks up Round 2 rows with conference 2.
									If TeamList.Item(q).PlayoffSeed = 1 Or TeamList.Item(q).PlayoffSeed = 8 Then 
										awq(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 2 Then 
											awq(0).Text = awq(0).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 2 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
													awq(0).Text = awq(0).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
													awq(0).Text = awq(0).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									ElseIf TeamList.Item(q).PlayoffSeed = 4 Or TeamList.Item(q).PlayoffSeed = 5 Then 
										awq(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 2 Then 
											awq(1).Text = awq(1).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 2 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
													awq(1).Text = awq(1).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
													awq(1).Text = awq(1).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									ElseIf TeamList.Item(q).PlayoffSeed = 3 Or TeamList.Item(q).PlayoffSeed = 6 Then 
										awq(2).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 2 Then 
											awq(2).Text = awq(2).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 2 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
													awq(2).Text = awq(2).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
													awq(2).Text = awq(2).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									ElseIf TeamList.Item(q).PlayoffSeed = 2 Or TeamList.Item(q).PlayoffSeed = 7 Then 
										awq(3).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 2 Then 
											awq(3).Text = awq(3).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 2 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
													awq(3).Text = awq(3).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
													awq(3).Text = awq(3).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									End If
								End If
							End If
						Next QM
					Next q
				End If
				
				' Round 3 begins on day 330.
				If League.GameDate > 329 Then 
					For q = 1 To League.NumTeams
						' Only the first two games of day 330 are examined, so only teams in those
						' two games are placed.
						For QM = 1 To 2
							' Same membership test as round 2, against day 330's games.
							If ScheduleList(330).Item(QM).Home = TeamList.Item(q).TeamID Or ScheduleList(330).Item(QM).Visitor = TeamList.Item(q).TeamID Then 
								If TeamList.Item(q).ConferenceID = 1 Then 
									' The top half of the bracket (seeds 1, 8, 4, 5) goes to slot
									' 0 and the bottom half (2, 7, 3, 6) to slot 1, so the two
									' teams left from each half land in separate slots.
									If TeamList.Item(q).PlayoffSeed = 1 Or TeamList.Item(q).PlayoffSeed = 8 Or TeamList.Item(q).PlayoffSeed = 4 Or TeamList.Item(q).PlayoffSeed = 5 Then 
										awo(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										' Live wins are shown only while round 3 is current.
										' Afterwards the Round 3 row supplies them.
										If p = 3 Then 
											awo(0).Text = awo(0).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											' Round 3 rows are matched on the conference 1 side.
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 3 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
													awo(0).Text = awo(0).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
													awo(0).Text = awo(0).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									ElseIf TeamList.Item(q).PlayoffSeed = 2 Or TeamList.Item(q).PlayoffSeed = 7 Or TeamList.Item(q).PlayoffSeed = 3 Or TeamList.Item(q).PlayoffSeed = 6 Then 
										awo(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 3 Then 
											awo(1).Text = awo(1).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 3 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
													awo(1).Text = awo(1).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
													awo(1).Text = awo(1).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									End If
								Else 
									' The other conference follows the same half-bracket split on
									' awr and matches Round 3 rows with conference 2.
									If TeamList.Item(q).PlayoffSeed = 1 Or TeamList.Item(q).PlayoffSeed = 8 Or TeamList.Item(q).PlayoffSeed = 4 Or TeamList.Item(q).PlayoffSeed = 5 Then 
										awr(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 3 Then 
											awr(0).Text = awr(0).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 3 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
													awr(0).Text = awr(0).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
													awr(0).Text = awr(0).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									ElseIf TeamList.Item(q).PlayoffSeed = 2 Or TeamList.Item(q).PlayoffSeed = 7 Or TeamList.Item(q).PlayoffSeed = 3 Or TeamList.Item(q).PlayoffSeed = 6 Then 
										awr(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 3 Then 
											awr(1).Text = awr(1).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 3 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
													awr(1).Text = awr(1).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
													awr(1).Text = awr(1).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									End If
								End If
							End If
						Next QM
					Next q
				End If
				
				' The final begins on day 342.
				If League.GameDate > 341 Then 
					For q = 1 To League.NumTeams
						' Only the first game of day 342 is examined, giving one team from each
						' conference.
						For QM = 1 To 1
							If ScheduleList(342).Item(QM).Home = TeamList.Item(q).TeamID Or ScheduleList(342).Item(QM).Visitor = TeamList.Item(q).TeamID Then 
								If TeamList.Item(q).ConferenceID = 1 Then 
									' The final label shows seed and city but, unlike earlier
									' rounds, never reads the PlayoffRounds table.
									labEastR4.Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
									' GameDate above 341 already made p equal 4, so whenever this
									' block runs the live win count is appended.
									If p = 4 Then 
										labEastR4.Text = labEastR4.Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										' Four PlayoffWins marks the champion. The champion label
										' uses city plus team name rather than the seed form.
										If TeamList.Item(q).PlayoffWins >= 4 Then 
											labChamp.Text = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
										End If
									End If
								Else 
									' The non-conference-1 finalist goes on the west label under
									' the same rules.
									labWestR4.Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
									If p = 4 Then 
										labWestR4.Text = labWestR4.Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										If TeamList.Item(q).PlayoffWins >= 4 Then 
											labChamp.Text = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
										End If
									End If
								End If
							End If
						Next QM
					Next q
				End If
			ElseIf League.NumTeams >= 16 Then 
				' Four seeds per conference. Round 1 is drawn one column to the right, in awn/awq,
				' with seed 1 in slot 0, 4 in slot 1, 3 in slot 2 and 2 in slot 3, so the pairs
				' 1/4 and 3/2 that meet next sit side by side.
				For q = 1 To 8
					awm(q).Text = " "
					awp(q).Text = " "
				Next q
				
				' Every seeded team is tested, but only seeds 1 to 4 match a branch below.
				For q = 1 To League.NumTeams
					If TeamList.Item(q).PlayoffSeed > 0 Then
						If TeamList.Item(q).ConferenceID = 1 Then 
							' Seeds above 4 fall through every branch and are not shown in this
							' layout.
							If TeamList.Item(q).PlayoffSeed = 1 Then 
								awn(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
								' In this layout round 1 is still the first round, so p = 1 shows
								' live wins and later dates read the Round 1 row.
								If p = 1 Then 
									awn(0).Text = awn(0).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
								Else 
									' Round 1 rows are matched on the conference 1 side.
									currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
									While Not (currSet2.EOF)
										If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
											awn(0).Text = awn(0).Text & " " & currSet2.Fields("HomeWins").Value
										ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
											awn(0).Text = awn(0).Text & " " & currSet2.Fields("AwayWins").Value
										End If
										currSet2.MoveNext()
									End While 
									currSet2.Close()
									System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
								End If
							ElseIf TeamList.Item(q).PlayoffSeed = 4 Then 
								awn(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
								If p = 1 Then 
									awn(1).Text = awn(1).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
								Else 
									currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
									While Not (currSet2.EOF)
										If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
											awn(1).Text = awn(1).Text & " " & currSet2.Fields("HomeWins").Value
										ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
											awn(1).Text = awn(1).Text & " " & currSet2.Fields("AwayWins").Value
										End If
										currSet2.MoveNext()
									End While 
									currSet2.Close()
									System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
								End If
							ElseIf TeamList.Item(q).PlayoffSeed = 3 Then 
								awn(2).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
								If p = 1 Then 
									awn(2).Text = awn(2).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
								Else 
									currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
									While Not (currSet2.EOF)
										If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
											awn(2).Text = awn(2).Text & " " & currSet2.Fields("HomeWins").Value
										ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
											awn(2).Text = awn(2).Text & " " & currSet2.Fields("AwayWins").Value
										End If
										currSet2.MoveNext()
									End While 
									currSet2.Close()
									System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
								End If
							ElseIf TeamList.Item(q).PlayoffSeed = 2 Then 
								awn(3).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
								If p = 1 Then 
									awn(3).Text = awn(3).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
								Else 
									currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
									While Not (currSet2.EOF)
										If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
											awn(3).Text = awn(3).Text & " " & currSet2.Fields("HomeWins").Value
										ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
											awn(3).Text = awn(3).Text & " " & currSet2.Fields("AwayWins").Value
										End If
										currSet2.MoveNext()
									End While 
									currSet2.Close()
									System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
								End If
							End If
						Else 
							' The other conference uses the same mapping on awq and matches Round
							' 1 rows with conference 2.
							If TeamList.Item(q).PlayoffSeed = 1 Then 
								awq(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
								If p = 1 Then 
									awq(0).Text = awq(0).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
								Else 
									currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
									While Not (currSet2.EOF)
										If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
											awq(0).Text = awq(0).Text & " " & currSet2.Fields("HomeWins").Value
										ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
											awq(0).Text = awq(0).Text & " " & currSet2.Fields("AwayWins").Value
										End If
										currSet2.MoveNext()
									End While 
									currSet2.Close()
									System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
								End If
							ElseIf TeamList.Item(q).PlayoffSeed = 4 Then 
								awq(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
								If p = 1 Then 
									awq(1).Text = awq(1).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
								Else 
									currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
									While Not (currSet2.EOF)
										If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
											awq(1).Text = awq(1).Text & " " & currSet2.Fields("HomeWins").Value
										ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
											awq(1).Text = awq(1).Text & " " & currSet2.Fields("AwayWins").Value
										End If
										currSet2.MoveNext()
									End While 
									currSet2.Close()
									System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
								End If
							ElseIf TeamList.Item(q).PlayoffSeed = 3 Then 
								awq(2).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
								If p = 1 Then 
									awq(2).Text = awq(2).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
								Else 
									currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
									While Not (currSet2.EOF)
										If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
											awq(2).Text = awq(2).Text & " " & currSet2.Fields("HomeWins").Value
										ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
											awq(2).Text = awq(2).Text & " " & currSet2.Fields("AwayWins").Value
										End If
										currSet2.MoveNext()
									End While 
									currSet2.Close()
									System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
								End If
							ElseIf TeamList.Item(q).PlayoffSeed = 2 Then 
								awq(3).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
								If p = 1 Then 
									awq(3).Text = awq(3).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
								Else 
									currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
									While Not (currSet2.EOF)
										If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
											awq(3).Text = awq(3).Text & " " & currSet2.Fields("HomeWins").Value
										ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
											awq(3).Text = awq(3).Text & " " & currSet2.Fields("AwayWins").Value
										End If
										currSet2.MoveNext()
									End While 
									currSet2.Close()
									System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
								End If
							End If
						End If
					End If
				Next q
				
				' Round 2 of the four-seed layout starts on day 318 and occupies the third column.
				If League.GameDate > 317 Then 
					For q = 1 To League.NumTeams
						' Only the first two games of day 318 are examined.
						For QM = 1 To 2
							If ScheduleList(318).Item(QM).Home = TeamList.Item(q).TeamID Or ScheduleList(318).Item(QM).Visitor = TeamList.Item(q).TeamID Then 
								If TeamList.Item(q).ConferenceID = 1 Then 
									' Seeds 1 and 4 go to slot 0 and seeds 2 and 3 to slot 1,
									' matching the adjacent pairs placed in round 1.
									If TeamList.Item(q).PlayoffSeed = 1 Or TeamList.Item(q).PlayoffSeed = 4 Then 
										awo(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 2 Then 
											awo(0).Text = awo(0).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 2 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
													awo(0).Text = awo(0).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
													awo(0).Text = awo(0).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									ElseIf TeamList.Item(q).PlayoffSeed = 2 Or TeamList.Item(q).PlayoffSeed = 3 Then 
										awo(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 2 Then 
											awo(1).Text = awo(1).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 2 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
													awo(1).Text = awo(1).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
													awo(1).Text = awo(1).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									End If
								Else 
									If TeamList.Item(q).PlayoffSeed = 1 Or TeamList.Item(q).PlayoffSeed = 4 Then 
										awr(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 2 Then 
											awr(0).Text = awr(0).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 2 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
													awr(0).Text = awr(0).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
													awr(0).Text = awr(0).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									ElseIf TeamList.Item(q).PlayoffSeed = 2 Or TeamList.Item(q).PlayoffSeed = 3 Then 
										awr(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
										If p = 2 Then 
											awr(1).Text = awr(1).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										Else 
											currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 2 ORDER BY Season Desc")
											While Not (currSet2.EOF)
												If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
													awr(1).Text = awr(1).Text & " " & currSet2.Fields("HomeWins").Value
												ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
													awr(1).Text = awr(1).Text & " " & currSet2.Fields("AwayWins").Value
												End If
												currSet2.MoveNext()
											End While 
											currSet2.Close()
											System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
										End If
									End If
								End If
							End If
						Next QM
					Next q
				End If
				
				' With four seeds, the final is round 3 and starts on day 330.
				If League.GameDate > 329 Then 
					For q = 1 To League.NumTeams
						' Only the first game of day 330 is examined, giving one team per
						' conference.
						For QM = 1 To 1
							If ScheduleList(330).Item(QM).Home = TeamList.Item(q).TeamID Or ScheduleList(330).Item(QM).Visitor = TeamList.Item(q).TeamID Then 
								If TeamList.Item(q).ConferenceID = 1 Then 
									' The finalist's seed and city go on the east label for
									' conference 1.
									labEastR4.Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
									' GameDate above 329 makes p at least 3, so win counts are
									' always appended here.
									If p >= 3 Then 
										labEastR4.Text = labEastR4.Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										' The champion still needs four wins.
										If TeamList.Item(q).PlayoffWins >= 4 Then 
											labChamp.Text = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
										End If
									End If
								Else 
									labWestR4.Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
									If p >= 3 Then 
										labWestR4.Text = labWestR4.Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										If TeamList.Item(q).PlayoffWins >= 4 Then 
											labChamp.Text = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
										End If
									End If
								End If
							End If
						Next QM
					Next q
				End If
			Else 
				' Fewer than 16 teams: two seeds per conference, drawn directly into the awo/awr
				' column.
				For q = 1 To 8
					awm(q).Text = " "
					awp(q).Text = " "
				Next q
				For QM = 0 To 3
					awn(QM).Text = " "
					awq(QM).Text = " "
				Next QM
				
				' Teams with PlayoffSeed 0 are skipped, and only seeds 1 and 2 match a branch
				' below.
				For q = 1 To League.NumTeams
					If TeamList.Item(q).PlayoffSeed > 0 Then
						If TeamList.Item(q).ConferenceID = 1 Then 
							' Seed 1 goes to slot 0 and seed 2 to slot 1. p = 1 shows live wins,
							' and later dates read the Round 1 row.
							If TeamList.Item(q).PlayoffSeed = 1 Then 
								awo(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
								If p = 1 Then 
									awo(0).Text = awo(0).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
								Else 
									currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
									While Not (currSet2.EOF)
										If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
											awo(0).Text = awo(0).Text & " " & currSet2.Fields("HomeWins").Value
										ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
											awo(0).Text = awo(0).Text & " " & currSet2.Fields("AwayWins").Value
										End If
										currSet2.MoveNext()
									End While 
									currSet2.Close()
									System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
								End If
							ElseIf TeamList.Item(q).PlayoffSeed = 2 Then 
								awo(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
								If p = 1 Then 
									awo(1).Text = awo(1).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
								Else 
									currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
									While Not (currSet2.EOF)
										If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 1 Then 
											awo(1).Text = awo(1).Text & " " & currSet2.Fields("HomeWins").Value
										ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 1 Then 
											awo(1).Text = awo(1).Text & " " & currSet2.Fields("AwayWins").Value
										End If
										currSet2.MoveNext()
									End While 
									currSet2.Close()
									System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
								End If
							End If
						Else 
							' The other conference follows the same mapping on awr and matches
							' Round 1 rows with conference 2.
							If TeamList.Item(q).PlayoffSeed = 1 Then 
								awr(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
								If p = 1 Then 
									awr(0).Text = awr(0).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
								Else 
									currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
									While Not (currSet2.EOF)
										If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
											awr(0).Text = awr(0).Text & " " & currSet2.Fields("HomeWins").Value
										ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
											awr(0).Text = awr(0).Text & " " & currSet2.Fields("AwayWins").Value
										End If
										currSet2.MoveNext()
									End While 
									currSet2.Close()
									System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
								End If
							ElseIf TeamList.Item(q).PlayoffSeed = 2 Then 
								awr(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
								If p = 1 Then 
									awr(1).Text = awr(1).Text & " " & CStr(TeamList.Item(q).PlayoffWins)
								Else 
									currSet2 = currDB2.OpenRecordset("SELECT * FROM PlayoffRounds WHERE Season = " & League.SeasonID & " AND Round = 1 ORDER BY Season Desc")
									While Not (currSet2.EOF)
										If currSet2.Fields("HomeID").Value = TeamList.Item(q).TeamID And currSet2.Fields("HomeConf").Value = 2 Then 
											awr(1).Text = awr(1).Text & " " & currSet2.Fields("HomeWins").Value
										ElseIf currSet2.Fields("AwayID").Value = TeamList.Item(q).TeamID And currSet2.Fields("AwayConf").Value = 2 Then 
											awr(1).Text = awr(1).Text & " " & currSet2.Fields("AwayWins").Value
										End If
										currSet2.MoveNext()
									End While 
									currSet2.Close()
									System.Runtime.InteropServices.Marshal.ReleaseComObject(currSet2)
								End If
							End If
						End If
					End If
				Next q
				
				' In this layout the final is round 2 and starts on day 318.
				If League.GameDate > 317 Then 
					For q = 1 To League.NumTeams
						' Only the first game of day 318 is examined.
						For QM = 1 To 1
							If ScheduleList(318).Item(QM).Home = TeamList.Item(q).TeamID Or ScheduleList(318).Item(QM).Visitor = TeamList.Item(q).TeamID Then 
								If TeamList.Item(q).ConferenceID = 1 Then 
									labEastR4.Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
									' GameDate above 317 makes p at least 2, so the win count is
									' always appended.
									If p >= 2 Then 
										labEastR4.Text = labEastR4.Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										' Four wins marks the champion here too.
										If TeamList.Item(q).PlayoffWins >= 4 Then 
											labChamp.Text = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
										End If
									End If
								Else 
									labWestR4.Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
									If p >= 2 Then 
										labWestR4.Text = labWestR4.Text & " " & CStr(TeamList.Item(q).PlayoffWins)
										If TeamList.Item(q).PlayoffWins >= 4 Then 
											labChamp.Text = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
										End If
									End If
								End If
							End If
						Next QM
					Next q
				End If
			End If
		ElseIf avw = 2 Then 
			' Bracket for team indexes 33 to 48. Only the left-hand columns get text. The
			' right-hand columns and the west final label are blanked again here.
			For q = 1 To 8
				awp(q).Text = " "
			Next q
			awm(2).Text = " "
			awm(8).Text = " "
			For QM = 0 To 3
				awq(QM).Text = " "
			Next QM
			For QM = 0 To 1
				awr(QM).Text = " "
			Next QM
			labWestR4.Text = " "
			
			' These team indexes are fixed and do not depend on NumTeams.
			For q = 33 To 48
				If TeamList.Item(q).PlayoffSeed > 0 Then
					' Seed 2 is placed in awm(7) instead of awm(2), and awm(2) and awm(8) were
					' blanked above. Seeds 1 and 3 to 6 use their own slot. No win counts are
					' shown in this column.
					If TeamList.Item(q).PlayoffSeed <> 2 Then 
						awm(TeamList.Item(q).PlayoffSeed).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
					Else 
						' Seeds above 6 would go to their own awm slot, because only seed 2 is
						' redirected.
						awm(7).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
					End If
				End If
			Next q
			
			' The second column is drawn once day 307 has passed, from the first two games of day
			' 308.
			If League.GameDate > 307 Then 
				For q = 33 To 48
					For QM = 1 To 2
						' Only teams in one of those two games are placed.
						If ScheduleList(308).Item(QM).Home = TeamList.Item(q).TeamID Or ScheduleList(308).Item(QM).Visitor = TeamList.Item(q).TeamID Then 
							' Seed 1 goes to slot 0, seeds 4/5 to slot 1, seeds 3/6 to slot 2 and
							' seed 2 to slot 3.
							If TeamList.Item(q).PlayoffSeed = 1 Then 
								awn(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
							ElseIf TeamList.Item(q).PlayoffSeed = 4 Or TeamList.Item(q).PlayoffSeed = 5 Then 
								awn(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
							ElseIf TeamList.Item(q).PlayoffSeed = 3 Or TeamList.Item(q).PlayoffSeed = 6 Then 
								awn(2).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
							ElseIf TeamList.Item(q).PlayoffSeed = 2 Then 
								awn(3).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
							End If
						End If
					Next QM
				Next q
			End If
			
			' The last round of this bracket is read from the single first game of day 311.
			If League.GameDate > 310 Then 
				For q = 33 To 48
					For QM = 1 To 1
						If ScheduleList(311).Item(QM).Home = TeamList.Item(q).TeamID Or ScheduleList(311).Item(QM).Visitor = TeamList.Item(q).TeamID Then 
							' Seeds 1, 4 and 5 go to slot 0 and seeds 2, 3 and 6 to slot 1, each
							' followed by the live win count.
							If TeamList.Item(q).PlayoffSeed = 1 Or TeamList.Item(q).PlayoffSeed = 4 Or TeamList.Item(q).PlayoffSeed = 5 Then 
								awo(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName & " " & TeamList.Item(q).PlayoffWins
								' Two wins end this bracket, and the winner is copied to labEastR4
								' and labChamp. If neither team has two wins, both labels keep the
								' blank set at the top.
								If TeamList.Item(q).PlayoffWins >= 2 Then 
									labEastR4.Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
									labChamp.Text = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
								End If
							ElseIf TeamList.Item(q).PlayoffSeed = 2 Or TeamList.Item(q).PlayoffSeed = 3 Or TeamList.Item(q).PlayoffSeed = 6 Then 
								awo(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName & " " & TeamList.Item(q).PlayoffWins
								If TeamList.Item(q).PlayoffWins >= 2 Then 
									labEastR4.Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
									labChamp.Text = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
								End If
							End If
						End If
					Next QM
				Next q
			End If
		ElseIf avw > 2 And avw <= 11 Then 
			' Brackets for avw 3 to 11, each covering eight consecutive team indexes. Only awn,
			' awo and the east final and champion labels get text.
			For q = 1 To 8
				awm(q).Text = " "
				awp(q).Text = " "
			Next q
			For QM = 0 To 3
				awq(QM).Text = " "
			Next QM
			For QM = 0 To 1
				awr(QM).Text = " "
			Next QM
			labWestR4.Text = " "
			
			' Nothing is drawn for these brackets until day 334 has passed.
			If League.GameDate > 334 Then 
				' The team block runs from (avw - 3) * 8 + 49 to (avw - 2) * 8 + 48. For example,
				' avw 3 gives 49 to 56, avw 4 gives 57 to 64, and avw 11 gives 113 to 120.
				For q = (avw - 3) * 8 + 49 To (avw - 2) * 8 + 48
					' Games 1 to 18 of day 335 are searched, so a team in any of them is placed.
					For QM = 1 To 18
						If ScheduleList(335).Item(QM).Home = TeamList.Item(q).TeamID Or ScheduleList(335).Item(QM).Visitor = TeamList.Item(q).TeamID Then 
							' Seeds 1, 4, 3 and 2 take awn slots 0 to 3 in that order. Other seeds
							' are ignored.
							If TeamList.Item(q).PlayoffSeed = 1 Then 
								awn(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
							ElseIf TeamList.Item(q).PlayoffSeed = 4 Then 
								awn(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
							ElseIf TeamList.Item(q).PlayoffSeed = 3 Then 
								awn(2).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
							ElseIf TeamList.Item(q).PlayoffSeed = 2 Then 
								awn(3).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
							End If
						End If
					Next QM
				Next q
			End If
			
			' The next column is drawn once day 341 has passed.
			If League.GameDate > 341 Then 
				For q = (avw - 3) * 8 + 49 To (avw - 2) * 8 + 48
					' Games 1 to 10 of day 342 are searched for the block's teams.
					For QM = 1 To 10
						If ScheduleList(342).Item(QM).Home = TeamList.Item(q).TeamID Or ScheduleList(342).Item(QM).Visitor = TeamList.Item(q).TeamID Then 
							' Seeds 1 and 4 go to awo(0) and seeds 2 and 3 to awo(1), each with
							' the live win count appended.
							If TeamList.Item(q).PlayoffSeed = 1 Or TeamList.Item(q).PlayoffSeed = 4 Then 
								awo(0).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName & " " & TeamList.Item(q).PlayoffWins
								' Three wins finishes this bracket and sets labEastR4 and labChamp
								' to the winner.
								If TeamList.Item(q).PlayoffWins >= 3 Then 
									labEastR4.Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
									labChamp.Text = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
								End If
							ElseIf TeamList.Item(q).PlayoffSeed = 2 Or TeamList.Item(q).PlayoffSeed = 3 Then 
								awo(1).Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName & " " & TeamList.Item(q).PlayoffWins
								If TeamList.Item(q).PlayoffWins >= 3 Then 
									labEastR4.Text = "(" & TeamList.Item(q).PlayoffSeed & ") " & TeamList.Item(q).GetCityName
									labChamp.Text = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
								End If
							End If
						End If
					Next QM
				Next q
			End If
		End If
		' Every path past the early exit reaches this point, so the database opened above is
		' closed once per call.
		currDB2.Close()
		' Releasing the wrapper frees the DAO database object now rather than at a later garbage
		' collection.
		System.Runtime.InteropServices.Marshal.ReleaseComObject(currDB2)
	End Sub
End Class
