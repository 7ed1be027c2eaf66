' Handles the player side of the roster form: choosing a row in any of the four grids stores its
' player ID in the shared selected-player field and calls SetPlayerOptions. SetPlayerOptions shows
' that player's matrix minutes and sets the roster action buttons from League.GameDate, the loaded
' team's ID range, the loaded user and the player's contract data. In three grids a repeated press
' at the same point opens the player card, a right press opens an editor, and any other press
' starts a drag. Tab image clicks record the season, stat group and stat type choices, then redraw
' through ShowRosterOption. GetSeriesScores ranks one division's teams by the usual games-behind
' measure into shared arrays.
Option Strict Off
Option Explicit On
Partial Public Class frmRoster
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' TeamRosterPlayer and RightClickPlayer both read and write iSelectedPID, so setting either
    ''' one changes what the other returns; SetPlayerOptions assigns both to the same ID.
    ''' </summary>
    Private Property TeamRosterPlayer As Short
        Get
            Return iSelectedPID
        End Get
        Set(ByVal value As Short)
            iSelectedPID = value
        End Set
    End Property
    Private Property RightClickPlayer As Short
        Get
            Return iSelectedPID
        End Get
        Set(ByVal value As Short)
            iSelectedPID = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the iRosterPIDs array itself, since arrays are reference types, so writes through
    ''' SchedulePlayer(i) would change that array; the MouseDown handlers read its slots 1 to 20.
    ''' </summary>
    Private ReadOnly Property SchedulePlayer As Short()
        Get
            Return iRosterPIDs
        End Get
    End Property
    ''' <summary>
    ''' statsTab, statsTypeTab and statsType hold the tab choices that the click handlers store
    ''' before calling ShowRosterOption; each keeps its value in its own field (err, ers, ert).
    ''' </summary>
    Private Property statsTab As Short
        Get
            Return err
        End Get
        Set(ByVal value As Short)
            err = value
        End Set
    End Property
    Private Property statsTypeTab As Short
        Get
            Return ers
        End Get
        Set(ByVal value As Short)
            ers = value
        End Set
    End Property
    Private Property statsType As Short
        Get
            Return ert
        End Get
        Set(ByVal value As Short)
            ert = value
        End Set
    End Property
    ''' <summary>
    ''' TeamID and SeriesPoints are read-only properties but return the esi and esm arrays
    ''' themselves, so GetSeriesScores fills and reorders their elements through them.
    ''' </summary>
    Private ReadOnly Property TeamID As Short()
        Get
            Return esi
        End Get
    End Property
    Private ReadOnly Property SeriesPoints As Double()
        Get
            Return esm
        End Get
    End Property
    ''' <summary>
    ''' Working columns for GetSeriesScores, indexed 1 to 32 beside TeamID and SeriesPoints; slot 31
    ''' is also the scratch slot every swap passes through, and slot 0 is never used.
    ''' </summary>
    Private TeamWins(32) As Short
    Private TeamLosses(32) As Short
    Private WinPrcntg(32) As Short

	''' <summary>
	''' Builds a ranked table for one division: it gathers the division's teams into slots 1 onward,
	''' scores each by games behind the slot-1 team, sorts, then rescores against the new top team.
	''' NumGames sets how many slots are scored and sorted; it is passed ByRef but never changed.
	''' Results stay in the shared arrays for the caller to read.
	''' </summary>
	Private Sub GetSeriesScores(ByRef NumGames As Short, ByRef DivisionID As Short)
		Dim i As Short
		Dim TeamCount As Short
		Dim x As Short
		Dim y As Short
		
		' Clear all 32 slots first so that slots past the division's team count hold zeros instead
		' of values from an earlier call.
		For i = 1 To 32
			TeamID(i) = 0
			TeamWins(i) = 0
			TeamLosses(i) = 0
			WinPrcntg(i) = 0
			SeriesPoints(i) = 0
		Next 

		' League.LeagueLoaded picks the TeamList range: 1 scans teams 1 to NumTeams, 2 scans teams
		' 33 to 48, 3 scans an eight-team block, and any other value collects no teams. Matches
		' are packed into consecutive slots in TeamList order, so TeamCount ends at the number
		' found.
		If League.LeagueLoaded = 1 Then
			For i = 1 To League.NumTeams
				If TeamList.Item(i).DivisionID = DivisionID Then
					TeamCount = TeamCount + 1
					TeamID(TeamCount) = TeamList.Item(i).TeamID
					TeamWins(TeamCount) = TeamList.Item(i).Wins
					TeamLosses(TeamCount) = TeamList.Item(i).Losses
					WinPrcntg(TeamCount) = TeamList.Item(i).WinPct
				End If
			Next 
		ElseIf League.LeagueLoaded = 2 Then 
			For i = 33 To 48
				If TeamList.Item(i).DivisionID = DivisionID Then
					TeamCount = TeamCount + 1
					TeamID(TeamCount) = TeamList.Item(i).TeamID
					TeamWins(TeamCount) = TeamList.Item(i).Wins
					TeamLosses(TeamCount) = TeamList.Item(i).Losses
					WinPrcntg(TeamCount) = TeamList.Item(i).WinPct
				End If
			Next 
		ElseIf League.LeagueLoaded = 3 Then 
			' Worked example: a GetEuroDivision result of 12 gives x = 0 * 8 + 49 = 49 and y = 56,
			' and 13 gives 57 to 64. The block comes from the loaded team's division, and
			' DivisionID still filters the teams inside it.
			x = ((GetEuroDivision(League.TeamLoaded) - 12) * 8) + 49
			y = x + 7
			For i = x To y
				If TeamList.Item(i).DivisionID = DivisionID Then
					TeamCount = TeamCount + 1
					TeamID(TeamCount) = TeamList.Item(i).TeamID
					TeamWins(TeamCount) = TeamList.Item(i).Wins
					TeamLosses(TeamCount) = TeamList.Item(i).Losses
					WinPrcntg(TeamCount) = TeamList.Item(i).WinPct
				End If
			Next 
		End If
		
		' Points are games behind the team in slot 1, which at this point is only the first team
		' found. Example: slot 1 at 10-5 and slot 3 at 8-7 gives (10 - 8) / 2 + (7 - 5) / 2 = 2,
		' and a team ahead of slot 1 gets a negative value. The / operator yields a Double, so
		' half games such as 0.5 are kept.
		SeriesPoints(1) = 0
		For i = 2 To NumGames
			SeriesPoints(i) = ((TeamWins(1) - TeamWins(i)) / 2) + ((TeamLosses(i) - TeamLosses(1)) / 2)
		Next 
		
		'ORDERS THE TEAMS BASED ON THE NUMBER OF SERIES POINTS
		For i = 1 To NumGames
			' Bubble sort: NumGames full passes over adjacent pairs, ascending by points, with the
			' higher WinPrcntg first on equal points. Every swap moves all five arrays through
			' slot 31 so each team's values stay on one row, which needs NumGames to stay at 30 or
			' below so slot 31 is never a sorted position.
			For x = 1 To NumGames - 1
				If SeriesPoints(x) > SeriesPoints(x + 1) Then
					SeriesPoints(31) = SeriesPoints(x)
					SeriesPoints(x) = SeriesPoints(x + 1)
					SeriesPoints(x + 1) = SeriesPoints(31)
					WinPrcntg(31) = WinPrcntg(x)
					WinPrcntg(x) = WinPrcntg(x + 1)
					WinPrcntg(x + 1) = WinPrcntg(31)
					TeamID(31) = TeamID(x)
					TeamID(x) = TeamID(x + 1)
					TeamID(x + 1) = TeamID(31)
					TeamLosses(31) = TeamLosses(x)
					TeamLosses(x) = TeamLosses(x + 1)
					TeamLosses(x + 1) = TeamLosses(31)
					TeamWins(31) = TeamWins(x)
					TeamWins(x) = TeamWins(x + 1)
					TeamWins(x + 1) = TeamWins(31)
				ElseIf (SeriesPoints(x) = SeriesPoints(x + 1)) AndAlso (WinPrcntg(x) < WinPrcntg(x + 1)) Then 
					SeriesPoints(31) = SeriesPoints(x)
					SeriesPoints(x) = SeriesPoints(x + 1)
					SeriesPoints(x + 1) = SeriesPoints(31)
					WinPrcntg(31) = WinPrcntg(x)
					WinPrcntg(x) = WinPrcntg(x + 1)
					WinPrcntg(x + 1) = WinPrcntg(31)
					TeamID(31) = TeamID(x)
					TeamID(x) = TeamID(x + 1)
					TeamID(x + 1) = TeamID(31)
					TeamLosses(31) = TeamLosses(x)
					TeamLosses(x) = TeamLosses(x + 1)
					TeamLosses(x + 1) = TeamLosses(31)
					TeamWins(31) = TeamWins(x)
					TeamWins(x) = TeamWins(x + 1)
					TeamWins(x + 1) = TeamWins(31)
				End If
				' These two checks apply only when series points and win percentage are both equal,
				' and run on the pair as it stands after any swap above. With equal percentages,
				' more wins moves a team up, then more losses moves it down.
				If (SeriesPoints(x) = SeriesPoints(x + 1)) AndAlso (WinPrcntg(x) = WinPrcntg(x + 1)) AndAlso (TeamWins(x) < TeamWins(x + 1)) Then
					SeriesPoints(31) = SeriesPoints(x)
					SeriesPoints(x) = SeriesPoints(x + 1)
					SeriesPoints(x + 1) = SeriesPoints(31)
					WinPrcntg(31) = WinPrcntg(x)
					WinPrcntg(x) = WinPrcntg(x + 1)
					WinPrcntg(x + 1) = WinPrcntg(31)
					TeamID(31) = TeamID(x)
					TeamID(x) = TeamID(x + 1)
					TeamID(x + 1) = TeamID(31)
					TeamLosses(31) = TeamLosses(x)
					TeamLosses(x) = TeamLosses(x + 1)
					TeamLosses(x + 1) = TeamLosses(31)
					TeamWins(31) = TeamWins(x)
					TeamWins(x) = TeamWins(x + 1)
					TeamWins(x + 1) = TeamWins(31)
				End If
				If (SeriesPoints(x) = SeriesPoints(x + 1)) AndAlso (WinPrcntg(x) = WinPrcntg(x + 1)) AndAlso (TeamLosses(x) > TeamLosses(x + 1)) Then
					SeriesPoints(31) = SeriesPoints(x)
					SeriesPoints(x) = SeriesPoints(x + 1)
					SeriesPoints(x + 1) = SeriesPoints(31)
					WinPrcntg(31) = WinPrcntg(x)
					WinPrcntg(x) = WinPrcntg(x + 1)
					WinPrcntg(x + 1) = WinPrcntg(31)
					TeamID(31) = TeamID(x)
					TeamID(x) = TeamID(x + 1)
					TeamID(x + 1) = TeamID(31)
					TeamLosses(31) = TeamLosses(x)
					TeamLosses(x) = TeamLosses(x + 1)
					TeamLosses(x + 1) = TeamLosses(31)
					TeamWins(31) = TeamWins(x)
					TeamWins(x) = TeamWins(x + 1)
					TeamWins(x + 1) = TeamWins(31)
				End If
			Next 
		Next 
		' Rescoring from the sorted slot 1 makes the top team 0 and the others games behind it.
		' Example: 5-5 in slot 1 and 7-3 in slot 2 first score 0 and -2; after sorting, 7-3 leads
		' and the 5-5 team becomes (7 - 5) / 2 + (5 - 3) / 2 = 2. The loop starts at 1, so slot 1
		' is set to 0 here as well.
		SeriesPoints(1) = 0
		For i = 1 To NumGames
			SeriesPoints(i) = ((TeamWins(1) - TeamWins(i)) / 2) + ((TeamLosses(i) - TeamLosses(1)) / 2)
		Next 

    End Sub
    ''' <summary>
    ''' Sets the minutes label and the text, enabled state and visibility of the roster action
    ''' buttons for one player. It is called from every grid selection handler, and each call sets
    ''' the buttons again from the current date, team, user and player. An ID of 0 or less takes the
    ''' reset branch at the end.
    ''' </summary>
    Private Sub SetPlayerOptions(ByVal PlayerID As Short)
        TeamRosterPlayer = PlayerID
        RightClickPlayer = PlayerID
        If PlayerID > 0 Then

            ' Display player name
            If chkSummer.CheckState = CheckState.Checked Then
                ' Minutes come from the loaded team's 5 by 24 substitution matrix, the summer one
                ' when chkSummer is checked, and each cell holding the player counts as two
                ' minutes. Example: a player in 12 cells shows "(24 min)", and a player in all 24
                ' cells for one y value shows 48.
                Dim eq As Short = 0
                For x As Short = 1 To 24
                    For y As Short = 1 To 5
                        If SummerTeamList.Item(League.TeamLoaded).GetSubMatrix(y, x) = TeamRosterPlayer Then
                            eq = eq + 1
                        End If
                    Next
                Next
                labMatrixPlayer.Text = PlayerList.Item(TeamRosterPlayer).GetFirstName() & " " & PlayerList.Item(TeamRosterPlayer).GetLastName() & " (" & CStr(eq * 2) & " min)"
            Else
                Dim eq As Short = 0
                For x As Short = 1 To 24
                    For y As Short = 1 To 5
                        If TeamList.Item(League.TeamLoaded).GetSubMatrix(y, x) = TeamRosterPlayer Then
                            eq = eq + 1
                        End If
                    Next
                Next
                labMatrixPlayer.Text = PlayerList.Item(TeamRosterPlayer).GetFirstName() & " " & PlayerList.Item(TeamRosterPlayer).GetLastName() & " (" & CStr(eq * 2) & " min)"
            End If

            ' Actions are updated only with no user loaded or when the user is GM of the shown
            ' team. Otherwise every action is disabled.
            If (UserLoaded = 0) Or (TeamList.Item(League.TeamLoaded).GMID = UserLoaded) Then
                ' Visible roster so enable roster functions
                If League.TeamLoaded <= 32 Then
                    ' Team IDs 1 to 32 take the full contract branch, and higher IDs are handled
                    ' further down. Cut starts enabled here, and a later branch or the check after
                    ' all branches may turn it off again.
                    butCutPlayer.Enabled = True
                    ' Before date 11 or from date 134 on, extension and rookie option follow the
                    ' player's two flags, and signing and renounce are off. If CanBeExtended and
                    ' RookieOptionAvailable are both True, none of the three cases matches and
                    ' both buttons keep their earlier state.
                    If (League.GameDate < 11) Or (League.GameDate >= 134) Then
                        If PlayerList.Item(TeamRosterPlayer).CanBeExtended = False And PlayerList.Item(TeamRosterPlayer).RookieOptionAvailable = False Then
                            butExtension.Enabled = False
                            butRookieOption.Text = "Exercise Option"
                            butRookieOption.Enabled = False
                        ElseIf PlayerList.Item(TeamRosterPlayer).CanBeExtended = True And PlayerList.Item(TeamRosterPlayer).RookieOptionAvailable = False Then
                            butExtension.Enabled = True
                            butRookieOption.Text = "Exercise Option"
                            butRookieOption.Enabled = False
                        ElseIf PlayerList.Item(TeamRosterPlayer).CanBeExtended = False And PlayerList.Item(TeamRosterPlayer).RookieOptionAvailable = True Then
                            butExtension.Enabled = False
                            butRookieOption.Text = "Rookie Option"
                            butRookieOption.Enabled = True
                        End If
                        butRenounce.Enabled = False
                        butSignDraftPick.Text = "Contract Offer"
                        butSignDraftPick.Enabled = False
                    ElseIf PlayerList.Item(TeamRosterPlayer).TeamID = League.TeamLoaded Then
                        If PlayerList.Item(TeamRosterPlayer).GetOptionType(1) = 2 And League.GameDate = 11 Then
                            butExtension.Enabled = False
                            butRookieOption.Text = "Team Option"
                            butRookieOption.Enabled = True
                            butSignDraftPick.Text = "Contract Offer"
                            butSignDraftPick.Enabled = False
                        ElseIf PlayerList.Item(TeamRosterPlayer).CanBeExtended = False And PlayerList.Item(TeamRosterPlayer).RookieOptionAvailable = False Then
                            ' Not eligible for Contract Extension or Rookie Option
                            If (PlayerList.Item(TeamRosterPlayer).GetExperience(1) > 0) Or (PlayerList.Item(TeamRosterPlayer).GetContractYear(1) > 0) Then
                                butExtension.Enabled = False
                                butRookieOption.Text = "Exercise Option"
                                butRookieOption.Enabled = False
                                butSignDraftPick.Text = "Contract Offer"
                                butSignDraftPick.Enabled = False
                            Else
                                ' With experience and contract year both at 0 or below, the player
                                ' is offered Sign Rookie instead of a contract offer.
                                butExtension.Enabled = False
                                butRookieOption.Text = "Exercise Option"
                                butRookieOption.Enabled = False
                                butSignDraftPick.Text = "Sign Rookie"
                                butSignDraftPick.Enabled = True
                            End If
                        ElseIf PlayerList.Item(TeamRosterPlayer).CanBeExtended = True And PlayerList.Item(TeamRosterPlayer).RookieOptionAvailable = False Then
                            butExtension.Enabled = True
                            butRookieOption.Text = "Exercise Option"
                            butRookieOption.Enabled = False
                            butSignDraftPick.Text = "Contract Offer"
                            butSignDraftPick.Enabled = False
                        ElseIf PlayerList.Item(TeamRosterPlayer).CanBeExtended = False And PlayerList.Item(TeamRosterPlayer).RookieOptionAvailable = True Then
                            butExtension.Enabled = False
                            butRookieOption.Text = "Rookie Option"
                            butRookieOption.Enabled = True
                            butSignDraftPick.Text = "Contract Offer"
                            butSignDraftPick.Enabled = False
                        End If
                        butRenounce.Enabled = False
                    Else
                        ' A qualifying offer needs all of: date 11, no current team, last team
                        ' equal to the loaded team, and either BirdYears 4, experience 4 and round
                        ' 1, or BirdYears 2, experience 2 and round 2. Example: a round-2 player
                        ' with 2 Bird years and 2 seasons qualifies, but the same player with 3
                        ' seasons does not.
                        If (League.GameDate = 11) And (PlayerList.Item(TeamRosterPlayer).TeamID = 0) And (PlayerList.Item(TeamRosterPlayer).LastTeamID = League.TeamLoaded) And (((PlayerList.Item(TeamRosterPlayer).BirdYears = 4) And (PlayerList.Item(TeamRosterPlayer).GetExperience(1) = 4) And (PlayerList.Item(TeamRosterPlayer).DraftRound = 1)) Or ((PlayerList.Item(TeamRosterPlayer).BirdYears = 2) And (PlayerList.Item(TeamRosterPlayer).GetExperience(1) = 2) And (PlayerList.Item(TeamRosterPlayer).DraftRound = 2))) Then
                            butExtension.Enabled = False
                            butRookieOption.Text = "Exercise Option"
                            butRookieOption.Enabled = False
                            butSignDraftPick.Text = "Qualifying Offer"
                            ' Once IsRFA is True the offer and renounce are both off. Cut is off
                            ' on this path whatever IsRFA is, since the player has no team.
                            If PlayerList.Item(TeamRosterPlayer).IsRFA = False Then
                                butSignDraftPick.Enabled = True
                                butRenounce.Enabled = True
                            Else
                                butSignDraftPick.Enabled = False
                                butRenounce.Enabled = False
                            End If
                            butCutPlayer.Enabled = False
                        Else
                            ' For any other player not on the loaded team every action is off
                            ' except renounce, which is on for a free agent whose last team is the
                            ' loaded team and who is not IsRFA.
                            butExtension.Enabled = False
                            butRookieOption.Text = "Exercise Option"
                            butRookieOption.Enabled = False
                            butSignDraftPick.Text = "Contract Offer"
                            butSignDraftPick.Enabled = False
                            butCutPlayer.Enabled = False
                            If (PlayerList.Item(TeamRosterPlayer).TeamID = 0) And (PlayerList.Item(TeamRosterPlayer).LastTeamID = League.TeamLoaded) And (PlayerList.Item(TeamRosterPlayer).IsRFA = False) Then
                                butRenounce.Enabled = True
                            Else
                                butRenounce.Enabled = False
                            End If
                        End If
                    End If

                    ' Show or hide Assign or Recall button
                    If League.GameDate = 13 Then
                        butAssign.Text = "Summer Invite"
                    Else
                        butAssign.Text = "Assign to D-League"
                    End If
                    ' Assign and Recall are off except on date 13, date 107 and dates 134 to 299.
                    ' For example, date 120 or date 300 disables both and shows only Assign.
                    If ((League.GameDate <> 13) And (League.GameDate <> 107) And (League.GameDate < 134)) Or (League.GameDate > 299) Then
                        butAssign.Enabled = False
                        butRecall.Enabled = False
                        butAssign.Visible = True
                        butRecall.Visible = False
                    ElseIf League.GameDate = 13 Then
                        butRecall.Enabled = False
                        ' Summer invite needs age 27 or under, experience 3 or under, credits
                        ' under 1750 or no experience, and either contract years left or a draft
                        ' year equal to the current season. Example: a 24-year-old with 2 seasons,
                        ' 1800 credits and a contract fails on credits. The summer roster scan
                        ' then keeps a player already on it from being invited again.
                        If (PlayerList.Item(TeamRosterPlayer).Age <= 27) And (PlayerList.Item(TeamRosterPlayer).GetExperience(1) <= 3) And ((PlayerList.Item(TeamRosterPlayer).Credits < 1750) Or (PlayerList.Item(TeamRosterPlayer).GetExperience(1) = 0)) And ((PlayerList.Item(TeamRosterPlayer).ContractYearsLeft > 0) Or (PlayerList.Item(TeamRosterPlayer).DraftYear = League.SeasonID)) Then
                            Dim OnSummerTeam As Boolean = False
                            For x As Short = 1 To SummerTeamList.Item(League.TeamLoaded).NumPlayers
                                If SummerTeamList.Item(League.TeamLoaded).GetCurrentPlayers(x) = TeamRosterPlayer Then
                                    OnSummerTeam = True
                                End If
                            Next
                            If OnSummerTeam = False Then
                                butAssign.Enabled = True
                            Else
                                butAssign.Enabled = False
                            End If
                        Else
                            butAssign.Enabled = False
                        End If
                        butAssign.Visible = True
                        butRecall.Visible = False
                    Else
                        ' On date 107 or 134 to 299 only players with fewer than 2 seasons can be
                        ' assigned. One pass over the affiliate's roster (TeamList entry AffilID)
                        ' checks both whether the player is already there and how many of its
                        ' players still have TeamID equal to the loaded team.
                        If PlayerList.Item(TeamRosterPlayer).GetExperience(1) < 2 Then
                            Dim OnAffiliate As Boolean = False
                            Dim AssignedCount As Short = 0
                            For x As Short = 1 To TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).NumPlayers
                                If TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GetCurrentPlayers(x) = TeamRosterPlayer Then
                                    OnAffiliate = True
                                End If
                                If PlayerList.Item(TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GetCurrentPlayers(x)).TeamID = League.TeamLoaded Then
                                    AssignedCount = AssignedCount + 1
                                End If
                            Next

                            ' A player already on the affiliate gets the Recall button instead of
                            ' Assign; otherwise Assign is shown and enabled only while fewer than
                            ' 2 players are counted.
                            If OnAffiliate = True Then
                                butAssign.Enabled = False
                                butRecall.Enabled = True
                                butAssign.Visible = False
                                butRecall.Visible = True
                            Else
                                ' Maximum of 2 players in the D-League
                                If AssignedCount >= 2 Then
                                    butAssign.Enabled = False
                                Else
                                    butAssign.Enabled = True
                                End If
                                butRecall.Enabled = False
                                butAssign.Visible = True
                                butRecall.Visible = False
                            End If
                        Else
                            butAssign.Enabled = False
                            butAssign.Visible = True
                            butRecall.Visible = False
                        End If
                    End If
                ElseIf League.TeamLoaded <= 48 Then
                    ' For team IDs 33 to 48 only cut can be enabled, and only for a player whose
                    ' TeamID is above 32; every other action is off.
                    If PlayerList.Item(TeamRosterPlayer).TeamID <= 32 Then
                        butCutPlayer.Enabled = False
                    Else
                        butCutPlayer.Enabled = True
                    End If

                    butExtension.Enabled = False
                    butRenounce.Enabled = False
                    butRookieOption.Text = "Exercise Option"
                    butRookieOption.Enabled = False
                    butSignDraftPick.Text = "Contract Offer"
                    butSignDraftPick.Enabled = False
                    butAssign.Enabled = False
                    butRecall.Enabled = False
                    butAssign.Visible = True
                    butRecall.Visible = False
                Else
                    ' Visible is a euro team, so can possibly add or cut player
                    butCutPlayer.Enabled = True
                    butExtension.Enabled = False
                    butRenounce.Enabled = False
                    ' Above ID 48, Sign Rookie is offered only on date 11 to a player with
                    ' ContractYears 0; extension, renounce, option, assign and recall are all off.
                    If (League.GameDate = 11) And (League.TeamLoaded > 48) And (PlayerList.Item(TeamRosterPlayer).ContractYears = 0) Then ' Offseason
                        butSignDraftPick.Text = "Sign Rookie"
                        butSignDraftPick.Enabled = True
                    Else
                        butSignDraftPick.Text = "Contract Offer"
                        butSignDraftPick.Enabled = False
                    End If
                    butRookieOption.Text = "Exercise Option"
                    butRookieOption.Enabled = False
                    butAssign.Enabled = False
                    butRecall.Enabled = False
                    butAssign.Visible = True
                    butRecall.Visible = False
                End If
            Else
                ' When a user is loaded but is not GM of the loaded team, every action is disabled
                ' and Assign stays visible.
                butCutPlayer.Enabled = False
                butExtension.Enabled = False
                butRenounce.Enabled = False
                butSignDraftPick.Text = "Contract Offer"
                butSignDraftPick.Enabled = False
                butRookieOption.Text = "Exercise Option"
                butRookieOption.Enabled = False
                butAssign.Enabled = False
                butRecall.Enabled = False
                butAssign.Visible = True
                butRecall.Visible = False
            End If

            ' Runs after every branch above, so it can only turn cut off, never on: before date 9,
            ' after date 304, for a player with no team, or for an option type 2 player up to date
            ' 11. Example: on date 10 an option type 2 player cannot be cut even on a team 1 to
            ' 32.
            If (League.GameDate < 9) Or (League.GameDate > 304) Or (PlayerList.Item(TeamRosterPlayer).TeamID = 0) Or ((PlayerList.Item(TeamRosterPlayer).GetOptionType(1) = 2) And (League.GameDate <= 11)) Then
                ' Can't cut a player that's not on a team
                butCutPlayer.Enabled = False
            End If
        Else
            ' An ID of 0 or less disables every action and leaves labMatrixPlayer showing its
            ' earlier text.
            butCutPlayer.Enabled = False
            butExtension.Enabled = False
            butRenounce.Enabled = False
            butSignDraftPick.Text = "Contract Offer"
            butSignDraftPick.Enabled = False
            butRookieOption.Text = "Exercise Option"
            butRookieOption.Enabled = False
            butAssign.Enabled = False
            butRecall.Enabled = False
            butAssign.Visible = True
            butRecall.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Each tab handler hides the clicked Tab1 image, shows its Tab2 image and restores the other
    ''' images in its group. It then stores the choice before calling ShowRosterOption, so the
    ''' redraw uses the new value; here statsType is 1 for season and 2 for postseason.
    ''' </summary>
    Private Sub imgStatsSeasonTab1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgStatsSeasonTab1.Click

        imgStatsSeasonTab1.Visible = False
        imgStatsSeasonTab2.Visible = True
        imgStatsPostSeasonTab1.Visible = True
        imgStatsPostSeasonTab2.Visible = False
        statsType = 1
        ShowRosterOption()

    End Sub
    Private Sub imgStatsPostSeasonTab1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgStatsPostSeasonTab1.Click

        imgStatsSeasonTab1.Visible = True
        imgStatsSeasonTab2.Visible = False
        imgStatsPostSeasonTab1.Visible = False
        imgStatsPostSeasonTab2.Visible = True
        statsType = 2
        ShowRosterOption()

    End Sub
    ''' <summary>
    ''' The three stat group handlers follow the same pattern and set statsTab to 1, 2 or 3.
    ''' </summary>
    Private Sub imgStats1Tab1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgStats1Tab1.Click

        imgStats1Tab1.Visible = False
        imgStats1Tab2.Visible = True
        imgStats2Tab1.Visible = True
        imgStats2Tab2.Visible = False
        imgStats3Tab1.Visible = True
        imgStats3Tab2.Visible = False
        statsTab = 1
        ShowRosterOption()

    End Sub
    Private Sub imgStats2Tab1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgStats2Tab1.Click

        imgStats1Tab1.Visible = True
        imgStats1Tab2.Visible = False
        imgStats2Tab1.Visible = False
        imgStats2Tab2.Visible = True
        imgStats3Tab1.Visible = True
        imgStats3Tab2.Visible = False
        statsTab = 2
        ShowRosterOption()

    End Sub
    Private Sub imgStats3Tab1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgStats3Tab1.Click

        imgStats1Tab1.Visible = True
        imgStats1Tab2.Visible = False
        imgStats2Tab1.Visible = True
        imgStats2Tab2.Visible = False
        imgStats3Tab1.Visible = False
        imgStats3Tab2.Visible = True
        statsTab = 3
        ShowRosterOption()

    End Sub
    ''' <summary>
    ''' The stat type handlers keep their own choice in statsTypeTab, 1 to 3, apart from statsTab,
    ''' so the two groups are chosen independently.
    ''' </summary>
    Private Sub imgStatsType1Tab1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgStatsType1Tab1.Click

        imgStatsType1Tab1.Visible = False
        imgStatsType1Tab2.Visible = True
        imgStatsType2Tab1.Visible = True
        imgStatsType2Tab2.Visible = False
        imgStatsType3Tab1.Visible = True
        imgStatsType3Tab2.Visible = False
        statsTypeTab = 1
        ShowRosterOption()

    End Sub
    Private Sub imgStatsType2Tab1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgStatsType2Tab1.Click

        imgStatsType1Tab1.Visible = True
        imgStatsType1Tab2.Visible = False
        imgStatsType2Tab1.Visible = False
        imgStatsType2Tab2.Visible = True
        imgStatsType3Tab1.Visible = True
        imgStatsType3Tab2.Visible = False
        statsTypeTab = 2
        ShowRosterOption()

    End Sub
    Private Sub imgStatsType3Tab1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgStatsType3Tab1.Click

        imgStatsType1Tab1.Visible = True
        imgStatsType1Tab2.Visible = False
        imgStatsType2Tab1.Visible = True
        imgStatsType2Tab2.Visible = False
        imgStatsType3Tab1.Visible = False
        imgStatsType3Tab2.Visible = True
        statsTypeTab = 3
        ShowRosterOption()

    End Sub
    ''' <summary>
    ''' CellEnter fires whenever the current cell changes, including from the keyboard. The player
    ''' ID is read from column 8 of the row, and row index -1, the header, is ignored.
    ''' </summary>
    Private Sub GeneralGrid_CellEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles GeneralGrid.CellEnter
        Dim RowIndex As Integer = eventArgs.RowIndex

        If RowIndex > -1 Then
            TeamRosterPlayer = CShort(GeneralGrid.Item(8, RowIndex).Value)
            SetPlayerOptions(TeamRosterPlayer)
        End If

    End Sub
    ''' <summary>
    ''' The first press stores its point in MouseDownX and MouseDownY. A later press at exactly that
    ''' point is treated as a repeat and opens the player card. Any other press selects the player,
    ''' then opens an editor on the right button or starts a drag otherwise. MouseDownX and
    ''' MouseDownY are shared by all three MouseDown handlers.
    ''' </summary>
    Private Sub GeneralGrid_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles GeneralGrid.MouseDown

        If GeneralGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex > -1 Then
            Dim row As Short
            Dim RowIndex As Short
            If (MouseDownX = eventArgs.X) And (MouseDownY = eventArgs.Y) Then
                For row = 1 To 20
                    ' PlayerOrder receives slots 1 to 20 of iRosterPIDs before the card opens.
                    PlayerOrder(row) = SchedulePlayer(row)
                Next
                If GeneralGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex > -1 Then
                    PlayNonLoopSound(True, "\audio\interface\beep.wav")
                    ' Only a positive ID opens the card. The card is hidden before FormatCard, and
                    ' ShowCard gets the one-based row number, the row index plus 1.
                    If GeneralGrid.Item(8, GeneralGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex).Value > 0 Then
                        TeamRosterPlayer = CShort(GeneralGrid.Item(8, GeneralGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex).Value)
                        RowIndex = CShort(GeneralGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex + 1)
                        frmPlayerCard.txtPID.Text = CStr(GeneralGrid.Item(8, GeneralGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex).Value)
                        frmPlayerCard.Visible = False
                        frmPlayerCard.FormatCard()
                        frmPlayerCard.ShowCard(RowIndex, True)
                    End If
                End If
            Else
                MouseDownX = CShort(eventArgs.X)
                MouseDownY = CShort(eventArgs.Y)
                TeamRosterPlayer = CShort(GeneralGrid.Item(8, GeneralGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex).Value)
                SetPlayerOptions(TeamRosterPlayer)
                ' A right press opens frmEditorCommish when no user is loaded and frmEditor
                ' otherwise, each hidden before SetupPage. Any other button drags the zero-based
                ' row index with the Move effect, and DoDragDrop does not return until the drag
                ' ends.
                If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                    If UserLoaded = 0 Then
                        frmEditorCommish.Visible = False
                        frmEditorCommish.SetupPage(TeamRosterPlayer)
                    Else
                        frmEditor.Visible = False
                        frmEditor.SetupPage(TeamRosterPlayer)
                    End If
                Else
                    GeneralGrid.DoDragDrop(GeneralGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex, DragDropEffects.Move)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' RatingsGrid keeps the player ID in column 17; otherwise it works like GeneralGrid_CellEnter.
    ''' </summary>
    Private Sub RatingsGrid_CellEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles RatingsGrid.CellEnter
        Dim RowIndex As Integer = eventArgs.RowIndex

        If RowIndex > -1 Then
            TeamRosterPlayer = CShort(RatingsGrid.Item(17, RowIndex).Value)
            SetPlayerOptions(TeamRosterPlayer)
        End If

    End Sub
    ''' <summary>
    ''' Uses the same repeat-press, editor and drag logic as GeneralGrid_MouseDown, reading the
    ''' player ID from column 17.
    ''' </summary>
    Private Sub RatingsGrid_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles RatingsGrid.MouseDown

        If RatingsGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex > -1 Then
            Dim row As Short
            Dim RowIndex As Short
            If (MouseDownX = eventArgs.X) And (MouseDownY = eventArgs.Y) Then
                For row = 1 To 20
                    PlayerOrder(row) = SchedulePlayer(row)
                Next
                If RatingsGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex > -1 Then
                    PlayNonLoopSound(True, "\audio\interface\beep.wav")
                    If RatingsGrid.Item(17, RatingsGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex).Value > 0 Then
                        TeamRosterPlayer = CShort(RatingsGrid.Item(17, RatingsGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex).Value)
                        RowIndex = CShort(RatingsGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex + 1)
                        frmPlayerCard.txtPID.Text = CStr(RatingsGrid.Item(17, RatingsGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex).Value)
                        frmPlayerCard.Visible = False
                        frmPlayerCard.FormatCard()
                        frmPlayerCard.ShowCard(RowIndex, True)
                    End If
                End If
            Else
                MouseDownX = CShort(eventArgs.X)
                MouseDownY = CShort(eventArgs.Y)
                TeamRosterPlayer = CShort(RatingsGrid.Item(17, RatingsGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex).Value)
                SetPlayerOptions(TeamRosterPlayer)
                If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                    If UserLoaded = 0 Then
                        frmEditorCommish.Visible = False
                        frmEditorCommish.SetupPage(TeamRosterPlayer)
                    Else
                        frmEditor.Visible = False
                        frmEditor.SetupPage(TeamRosterPlayer)
                    End If
                Else
                    RatingsGrid.DoDragDrop(RatingsGrid.HitTest(eventArgs.X, eventArgs.Y).RowIndex, DragDropEffects.Move)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' StatsGrid1 and StatsGrid2 both keep the player ID in column 16.
    ''' </summary>
    Private Sub StatsGrid1_CellEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles StatsGrid1.CellEnter
        Dim RowIndex As Integer = eventArgs.RowIndex

        If RowIndex > -1 Then
            TeamRosterPlayer = CShort(StatsGrid1.Item(16, RowIndex).Value)
            SetPlayerOptions(TeamRosterPlayer)
        End If

    End Sub
    ''' <summary>
    ''' Uses the same repeat-press, editor and drag logic as GeneralGrid_MouseDown, reading the
    ''' player ID from column 16.
    ''' </summary>
    Private Sub StatsGrid1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles StatsGrid1.MouseDown

        If StatsGrid1.HitTest(eventArgs.X, eventArgs.Y).RowIndex > -1 Then
            Dim row As Short
            Dim RowIndex As Short
            If (MouseDownX = eventArgs.X) And (MouseDownY = eventArgs.Y) Then
                For row = 1 To 20
                    PlayerOrder(row) = SchedulePlayer(row)
                Next
                If StatsGrid1.HitTest(eventArgs.X, eventArgs.Y).RowIndex > -1 Then
                    PlayNonLoopSound(True, "\audio\interface\beep.wav")
                    If StatsGrid1.Item(16, StatsGrid1.HitTest(eventArgs.X, eventArgs.Y).RowIndex).Value > 0 Then
                        TeamRosterPlayer = CShort(StatsGrid1.Item(16, StatsGrid1.HitTest(eventArgs.X, eventArgs.Y).RowIndex).Value)
                        RowIndex = CShort(StatsGrid1.HitTest(eventArgs.X, eventArgs.Y).RowIndex + 1)
                        frmPlayerCard.txtPID.Text = CStr(StatsGrid1.Item(16, StatsGrid1.HitTest(eventArgs.X, eventArgs.Y).RowIndex).Value)
                        frmPlayerCard.Visible = False
                        frmPlayerCard.FormatCard()
                        frmPlayerCard.ShowCard(RowIndex, True)
                    End If
                End If
            Else
                MouseDownX = CShort(eventArgs.X)
                MouseDownY = CShort(eventArgs.Y)
                TeamRosterPlayer = CShort(StatsGrid1.Item(16, StatsGrid1.HitTest(eventArgs.X, eventArgs.Y).RowIndex).Value)
                SetPlayerOptions(TeamRosterPlayer)
                If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                    If UserLoaded = 0 Then
                        frmEditorCommish.Visible = False
                        frmEditorCommish.SetupPage(TeamRosterPlayer)
                    Else
                        frmEditor.Visible = False
                        frmEditor.SetupPage(TeamRosterPlayer)
                    End If
                Else
                    StatsGrid1.DoDragDrop(StatsGrid1.HitTest(eventArgs.X, eventArgs.Y).RowIndex, DragDropEffects.Move)
                End If
            End If
        End If

    End Sub
    Private Sub StatsGrid2_CellEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles StatsGrid2.CellEnter
        Dim RowIndex As Integer = eventArgs.RowIndex

        If RowIndex > -1 Then
            TeamRosterPlayer = CShort(StatsGrid2.Item(16, RowIndex).Value)
            SetPlayerOptions(TeamRosterPlayer)
        End If

    End Sub

End Class
