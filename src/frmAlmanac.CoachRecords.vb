' Fills the almanac form's coach records and Hall of Fame tables from global league data and the
' working save database, and responds to the standings league and year selectors.
' ChangeCoachRecordsCategory lists active coaches from the in-memory list and adds rows from an
' optional RetiredCoaches table. It then sorts the grid by stat and renumbers the ranks.
' ChangeHallOfFame reads flagged players from the HallOfFame table. Both use the form-level
' HOFPlayersSet recordset, opening and releasing it within one call. The league selector sets the
' global LeagueLoaded, which the coach records code reads to choose which league's figures to
' show.
Option Strict Off
Option Explicit On

Partial Public Class frmAlmanac
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Database handle used by ChangeHallOfFame, which opens, closes and releases it within one
	''' call.
	''' </summary>
	Dim cnHOFPlayers As DAO.Database
	''' <summary>
	''' Recordset shared by ChangeCoachRecordsCategory and ChangeHallOfFame; each call reassigns,
	''' closes and releases it, so neither may run while the other is still reading it.
	''' </summary>
	Dim HOFPlayersSet As DAO.Recordset
	''' <summary>
	''' Rows.Add is positional, so this table's columns must follow the order rank text, name, team,
	''' display stat, numeric stat.
	''' </summary>
	Dim CoachDataTable1 As New DataTable
	''' <summary>
	''' Rows go in as name, season, games, points, assists, rebounds, blocks, steals; Rows.Add is
	''' positional, so the columns must follow this order rather than the SELECT order.
	''' </summary>
	Dim HOFDataTable1 As New DataTable

	''' <summary>
	''' Rebuilds the coach leaderboard for the category in cmbCoachRecordsCategory (0 wins, 1
	''' losses, 2 winning percentage, 3 playoffs, 4 titles) in the league given by LeagueLoaded,
	''' listing only coaches with at least one win or loss there.
	''' </summary>
	Private Sub ChangeCoachRecordsCategory()
		
		' Clearing first keeps rows from the previous category out of the new list.
		CoachDataTable1.Clear()
		
		Dim CollegiateCoach As Boolean
		Dim CollegiateLeagueYear As Boolean
		Dim db As DAO.Database
		Dim TestStat As Double
		Dim GamesPlayed1 As Short
		Dim ActualStat1 As String
		Dim i As Short
		Dim TeamName As String
		
		ActualStat1 = " "
		
		CollegiateCoach = False
		
		' The save file is opened here only to learn whether a RetiredCoaches table exists; that
		' flag decides whether the retired-coach pass below runs.
		db = modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
		
		Dim d As Integer
		For d = 0 To db.TableDefs.Count - 1
			If db.TableDefs(d).Name = "RetiredCoaches" Then
				CollegiateCoach = True
			End If
		Next d
		
		db.Close()
		
		
		GamesPlayed1 = 0
		' NonPlayerList is indexed from 1. GamesPlayed1 numbers rows provisionally and keeps
		' counting through the retired coaches; the final ranks are written after sorting.
		For i = 1 To modGlobal.NonPlayerList.Count
			If modGlobal.NonPlayerList.Item(i).GetWins(modGlobal.League.LeagueLoaded) + modGlobal.NonPlayerList.Item(i).GetLosses(modGlobal.League.LeagueLoaded) > 0 Then
				GamesPlayed1 = GamesPlayed1 + 1
				' A TeamID of 0 or less skips the team lookup and leaves a single space in the
				' team cell.
				If modGlobal.NonPlayerList.Item(i).TeamID > 0 Then
					TeamName = modGlobal.TeamList.Item(modGlobal.NonPlayerList.Item(i).TeamID).GetTeamName
				Else
					TeamName = " "
				End If
				' ActualStat1 holds the text shown and TestStat the number kept beside it; Option
				' Strict Off lets integer stats be assigned to the string directly.
				If cmbCoachRecordsCategory.SelectedIndex = 0 Then
					ActualStat1 = modGlobal.NonPlayerList.Item(i).GetWins(modGlobal.League.LeagueLoaded)
					
					TestStat = modGlobal.NonPlayerList.Item(i).GetWins(modGlobal.League.LeagueLoaded)
					
				ElseIf cmbCoachRecordsCategory.SelectedIndex = 1 Then 
					ActualStat1 = modGlobal.NonPlayerList.Item(i).GetLosses(modGlobal.League.LeagueLoaded)
					
					TestStat = modGlobal.NonPlayerList.Item(i).GetLosses(modGlobal.League.LeagueLoaded)
					
				ElseIf cmbCoachRecordsCategory.SelectedIndex = 2 Then 
					' Example: 45 wins and 37 losses give 45 / 82 = 0.5488..., shown as "0.549",
					' while TestStat keeps the unrounded value.
					If modGlobal.NonPlayerList.Item(i).GetWins(modGlobal.League.LeagueLoaded) + modGlobal.NonPlayerList.Item(i).GetLosses(modGlobal.League.LeagueLoaded) > 0 Then
						ActualStat1 = Format(CDbl(modGlobal.NonPlayerList.Item(i).GetWins(modGlobal.League.LeagueLoaded) / (modGlobal.NonPlayerList.Item(i).GetWins(modGlobal.League.LeagueLoaded) + modGlobal.NonPlayerList.Item(i).GetLosses(modGlobal.League.LeagueLoaded))), "0.000")
						TestStat = modGlobal.NonPlayerList.Item(i).GetWins(modGlobal.League.LeagueLoaded) / (modGlobal.NonPlayerList.Item(i).GetWins(modGlobal.League.LeagueLoaded) + modGlobal.NonPlayerList.Item(i).GetLosses(modGlobal.League.LeagueLoaded))
					Else
						ActualStat1 = ".000"
						TestStat = 0
					End If
				ElseIf cmbCoachRecordsCategory.SelectedIndex = 3 Then 
					ActualStat1 = modGlobal.NonPlayerList.Item(i).GetPlayoffs(modGlobal.League.LeagueLoaded)
					TestStat = modGlobal.NonPlayerList.Item(i).GetPlayoffs(modGlobal.League.LeagueLoaded)
				ElseIf cmbCoachRecordsCategory.SelectedIndex = 4 Then 
					ActualStat1 = modGlobal.NonPlayerList.Item(i).GetTitles(modGlobal.League.LeagueLoaded)
					TestStat = modGlobal.NonPlayerList.Item(i).GetTitles(modGlobal.League.LeagueLoaded)
				End If
				
				CoachDataTable1.Rows.Add(CStr(GamesPlayed1) & ".", modGlobal.NonPlayerList.Item(i).GetFirstName & " " & modGlobal.NonPlayerList.Item(i).GetLastName, TeamName, ActualStat1, TestStat)
				
			End If
		Next 
		
		If CollegiateCoach = True Then
			
			db = modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
			
			HOFPlayersSet = db.OpenRecordset("RetiredCoaches")
			
			' Each retired coach row has separate column sets per league, suffixed 1 to 3; the
			' branch matching LeagueLoaded picks one set and needs at least one win or loss in it.
			Do Until HOFPlayersSet.EOF
				
				CollegiateLeagueYear = False
				
				' And does not short-circuit, so the Wins and Losses fields in each tested
				' condition are read even when LeagueLoaded differs; with LeagueLoaded 3 all three
				' column sets are read, so the table must contain them all.
				If modGlobal.League.LeagueLoaded = 1 And HOFPlayersSet.Fields("Wins1").Value + HOFPlayersSet.Fields("Losses1").Value > 0 Then
					
					CollegiateLeagueYear = True
					
					If cmbCoachRecordsCategory.SelectedIndex = 0 Then
						ActualStat1 = HOFPlayersSet.Fields("Wins1").Value
						TestStat = HOFPlayersSet.Fields("Wins1").Value
						
					ElseIf cmbCoachRecordsCategory.SelectedIndex = 1 Then 
						ActualStat1 = HOFPlayersSet.Fields("Losses1").Value
						TestStat = HOFPlayersSet.Fields("Losses1").Value
						
					ElseIf cmbCoachRecordsCategory.SelectedIndex = 2 Then 
						If HOFPlayersSet.Fields("Wins1").Value + HOFPlayersSet.Fields("Losses1").Value > 0 Then
							ActualStat1 = Format(HOFPlayersSet.Fields("Wins1").Value / (HOFPlayersSet.Fields("Wins1").Value + HOFPlayersSet.Fields("Losses1").Value), "0.000")
							TestStat = HOFPlayersSet.Fields("Wins1").Value / (HOFPlayersSet.Fields("Wins1").Value + HOFPlayersSet.Fields("Losses1").Value)
						Else
							ActualStat1 = ".000"
							TestStat = 0
						End If
					ElseIf cmbCoachRecordsCategory.SelectedIndex = 3 Then 
						ActualStat1 = HOFPlayersSet.Fields("Playoffs1").Value
						TestStat = HOFPlayersSet.Fields("Playoffs1").Value
					ElseIf cmbCoachRecordsCategory.SelectedIndex = 4 Then 
						ActualStat1 = HOFPlayersSet.Fields("Titles1").Value
						TestStat = HOFPlayersSet.Fields("Titles1").Value
					End If
				ElseIf modGlobal.League.LeagueLoaded = 2 And HOFPlayersSet.Fields("Wins2").Value + HOFPlayersSet.Fields("Losses2").Value > 0 Then
					
					CollegiateLeagueYear = True
					
					If cmbCoachRecordsCategory.SelectedIndex = 0 Then
						ActualStat1 = HOFPlayersSet.Fields("Wins2").Value
						TestStat = HOFPlayersSet.Fields("Wins2").Value
					ElseIf cmbCoachRecordsCategory.SelectedIndex = 1 Then 
						ActualStat1 = HOFPlayersSet.Fields("Losses2").Value
						TestStat = HOFPlayersSet.Fields("Losses2").Value
					ElseIf cmbCoachRecordsCategory.SelectedIndex = 2 Then 
						If HOFPlayersSet.Fields("Wins2").Value + HOFPlayersSet.Fields("Losses2").Value > 0 Then
							ActualStat1 = Format(HOFPlayersSet.Fields("Wins2").Value / (HOFPlayersSet.Fields("Wins2").Value + HOFPlayersSet.Fields("Losses2").Value), "0.000")
							TestStat = HOFPlayersSet.Fields("Wins2").Value / (HOFPlayersSet.Fields("Wins2").Value + HOFPlayersSet.Fields("Losses2").Value)
						Else
							ActualStat1 = ".000"
							TestStat = 0
						End If
					ElseIf cmbCoachRecordsCategory.SelectedIndex = 3 Then 
						ActualStat1 = HOFPlayersSet.Fields("Playoffs2").Value
						TestStat = HOFPlayersSet.Fields("Playoffs2").Value
					ElseIf cmbCoachRecordsCategory.SelectedIndex = 4 Then 
						ActualStat1 = HOFPlayersSet.Fields("Titles2").Value
						TestStat = HOFPlayersSet.Fields("Titles2").Value
					End If
				ElseIf modGlobal.League.LeagueLoaded = 3 And HOFPlayersSet.Fields("Wins3").Value + HOFPlayersSet.Fields("Losses3").Value > 0 Then
					
					CollegiateLeagueYear = True
					
					If cmbCoachRecordsCategory.SelectedIndex = 0 Then
						ActualStat1 = HOFPlayersSet.Fields("Wins3").Value
						TestStat = HOFPlayersSet.Fields("Wins3").Value
					ElseIf cmbCoachRecordsCategory.SelectedIndex = 1 Then 
						ActualStat1 = HOFPlayersSet.Fields("Losses3").Value
						TestStat = HOFPlayersSet.Fields("Losses3").Value
					ElseIf cmbCoachRecordsCategory.SelectedIndex = 2 Then 
						If HOFPlayersSet.Fields("Wins3").Value + HOFPlayersSet.Fields("Losses3").Value > 0 Then
							ActualStat1 = Format(HOFPlayersSet.Fields("Wins3").Value / (HOFPlayersSet.Fields("Wins3").Value + HOFPlayersSet.Fields("Losses3").Value), "0.000")
							TestStat = HOFPlayersSet.Fields("Wins3").Value / (HOFPlayersSet.Fields("Wins3").Value + HOFPlayersSet.Fields("Losses3").Value)
						Else
							ActualStat1 = ".000"
							TestStat = 0
						End If
					ElseIf cmbCoachRecordsCategory.SelectedIndex = 3 Then 
						ActualStat1 = HOFPlayersSet.Fields("Playoffs3").Value
						TestStat = HOFPlayersSet.Fields("Playoffs3").Value
					ElseIf cmbCoachRecordsCategory.SelectedIndex = 4 Then 
						ActualStat1 = HOFPlayersSet.Fields("Titles3").Value
						TestStat = HOFPlayersSet.Fields("Titles3").Value
					End If
				End If
				
				' Retired coaches with no games in the loaded league are skipped; added ones get
				' an asterisk after the name and a blank team.
				If CollegiateLeagueYear = True Then
					GamesPlayed1 = GamesPlayed1 + 1
					
					CoachDataTable1.Rows.Add(CStr(GamesPlayed1) & ".", HOFPlayersSet.Fields("FirstName").Value & " " & HOFPlayersSet.Fields("LastName").Value & "*", " ", ActualStat1, TestStat)
					
				End If
				
				HOFPlayersSet.MoveNext()
			Loop 
			' Closing and releasing both COM objects here leaves the shared HOFPlayersSet free for
			' the next call.
			HOFPlayersSet.Close()
			System.Runtime.InteropServices.Marshal.ReleaseComObject(HOFPlayersSet)
			
			db.Close()
			System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
			
		End If

		' Descending order puts the largest value first in every category, so under losses the
		' coach with the most losses ranks first.
		CoachRecordsGrid.Sort(CoachRecordsGrid.Columns("dStat"), System.ComponentModel.ListSortDirection.Descending)

		' After sorting, the provisional numbers no longer follow row order, so the first column
		' is rewritten 1., 2., 3. from the top down.
		For i = 1 To CoachRecordsGrid.RowCount
			CoachRecordsGrid.Item(0, i - 1).Value = CStr(i) & "."
		Next


	End Sub

	''' <summary>
	''' Shows the first league's logo and name and lists every HallOfFame row flagged HOF.
	''' </summary>
	Private Sub ChangeHallOfFame()
		
		' League 1 is used here whatever LeagueLoaded holds; a missing logo file clears the image
		' rather than letting Image.FromFile fail.
		If fileExists(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(1)) = True Then
			imgLeagueLogo3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(1))
		Else
			imgLeagueLogo3.Image = Nothing
		End If
		labLeagueName.Text = modGlobal.League.GetLeagueName(1) & " Hall of Fame"
		
		HOFDataTable1.Clear()
		
		cnHOFPlayers = modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
		
		' ORDER BY SeasonID makes rows enter the table in season order.
		HOFPlayersSet = cnHOFPlayers.OpenRecordset("SELECT SeasonID, PlayerName, G, Points, Assists, Rebounds, Steals, Blocks FROM HallOfFame WHERE HOF = True ORDER BY SeasonID")
		
		Do Until HOFPlayersSet.EOF
			
			HOFDataTable1.Rows.Add(HOFPlayersSet.Fields("PlayerName").Value, HOFPlayersSet.Fields("SeasonID").Value, HOFPlayersSet.Fields("G").Value, HOFPlayersSet.Fields("Points").Value, HOFPlayersSet.Fields("Assists").Value, HOFPlayersSet.Fields("Rebounds").Value, HOFPlayersSet.Fields("Blocks").Value, HOFPlayersSet.Fields("Steals").Value)
			
			HOFPlayersSet.MoveNext()
		Loop 
		HOFPlayersSet.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(HOFPlayersSet)
		
		cnHOFPlayers.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(cnHOFPlayers)
		
	End Sub
	
	''' <summary>
	''' Maps the selector index to a league number: 0 to 1, 1 to 2, any other index to 3. It then
	''' refreshes the logo and standings.
	''' </summary>
	Private Sub cmbStandingsLeagues_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbStandingsLeagues.SelectedIndexChanged

		If cmbStandingsLeagues.SelectedIndex = 0 Then
			' LeagueLoaded is global state. It is set before the logo lookup and showStandings
			' because both read it.
			modGlobal.League.LeagueLoaded = 1
		ElseIf cmbStandingsLeagues.SelectedIndex = 1 Then 
			modGlobal.League.LeagueLoaded = 2
		Else
			modGlobal.League.LeagueLoaded = 3
		End If
		
		' The new LeagueLoaded also decides which league ChangeCoachRecordsCategory reports the
		' next time it runs.
		If fileExists(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(modGlobal.League.LeagueLoaded)) = True Then
			imgLeagueLogo4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(modGlobal.League.LeagueLoaded))
		Else
			imgLeagueLogo4.Image = Nothing
		End If
		
		showStandings()
		
	End Sub
	Private Sub cmbStandingsYear_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbStandingsYear.SelectedIndexChanged
		' Standings are redrawn only when the selected value compares above zero; Option Strict
		' Off lets the Object value be compared with a number at run time.
		If cmbStandingsYear.SelectedValue > 0 Then
			showStandings()
		End If
		
	End Sub

End Class
