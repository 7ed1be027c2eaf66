' Checks every rostered player's box-score line against the team and league single-game record
' tables and writes any qualifying entry into slot 0 of the matching table before calling
' CascadeRecords with the rank it beat. It also exposes the clock state held in m_GameStatus and
' supplies random helpers for the jump ball, time taken off the clock, the defensive set and the
' defensive pressure. The record code reads HomeID, m_Teams, m_Roster and m_RosterStats and writes
' into the global record lists. The defensive-set helper keeps state between calls through each
' team's LastDefense.
Option Strict Off
Option Explicit On

Partial Public Class CSimEngine


	'Check each player's game stats against the team and league single-game records
	Private Sub RecordHighGameStats()
		Dim i, z, recordGroup As Short
        Dim statValue As Double

		' The league table key comes from HomeID ranges: 1 to 32 gives group 1, 33 to 48 gives
		' group 2, and 49 to 120 gives group 3. A HomeID above 120 leaves recordGroup at its
		' default of 0. SetHighRec repeats the same mapping, so the two must be changed together.
		If HomeID <= 32 Then
			recordGroup = 1
		ElseIf HomeID <= 48 Then 
			recordGroup = 2
		ElseIf HomeID <= 120 Then 
			recordGroup = 3
		End If

		' i selects the side, 0 or 1, in m_Teams and the roster arrays. z walks roster slots 1 to
		' 12, so slot 0 of each roster is never checked.
		For i = 0 To 1
            For z = 1 To 12
                statValue = m_RosterStats(i, z).FGM
                ' Rank 30 is the lowest listed entry, and a value must be strictly greater than it
                ' to qualify, so tying the last entry adds nothing. The team table, keyed by team
                ' ID, and the league table, keyed by recordGroup, are tested separately, so one
                ' stat line can enter both.
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("FGM") Then
                    SetHighRec("FGM", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("FGM") Then
                    ' The conference ID is passed as the teamID argument, but the league branch of
                    ' SetHighRec never reads that argument.
                    SetHighRec("FGM", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                statValue = m_RosterStats(i, z).FGA
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("FGA") Then
                    SetHighRec("FGA", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("FGA") Then
                    SetHighRec("FGA", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                statValue = m_RosterStats(i, z).FTM
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("FTM") Then
                    SetHighRec("FTM", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("FTM") Then
                    SetHighRec("FTM", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                statValue = m_RosterStats(i, z).FTA
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("FTA") Then
                    SetHighRec("FTA", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("FTA") Then
                    SetHighRec("FTA", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                statValue = m_RosterStats(i, z).FGM3
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("3PM") Then
                    SetHighRec("3PM", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("3PM") Then
                    SetHighRec("3PM", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                statValue = m_RosterStats(i, z).FGA3
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("3PA") Then
                    SetHighRec("3PA", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("3PA") Then
                    SetHighRec("3PA", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                ' Each percentage needs a minimum number of attempts: more than 10 field-goal
                ' tries here, and more than 5 free throws or threes below. Under that minimum the
                ' value is 0, which cannot beat a non-negative record. For example, 8 of 11 gives
                ' 0.727, while 10 of 10 gives 0.
                If m_RosterStats(i, z).FGA > 10 Then
                    statValue = m_RosterStats(i, z).FGM / m_RosterStats(i, z).FGA
                Else
                    statValue = 0
                End If
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("FG%") Then
                    SetHighRec("FG%", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("FG%") Then
                    SetHighRec("FG%", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                If m_RosterStats(i, z).FTA > 5 Then
                    statValue = m_RosterStats(i, z).FTM / m_RosterStats(i, z).FTA
                Else
                    statValue = 0
                End If
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("FT%") Then
                    SetHighRec("FT%", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("FT%") Then
                    SetHighRec("FT%", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                If m_RosterStats(i, z).FGA3 > 5 Then
                    statValue = m_RosterStats(i, z).FGM3 / m_RosterStats(i, z).FGA3
                Else
                    statValue = 0
                End If
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("3P%") Then
                    SetHighRec("3P%", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("3P%") Then
                    SetHighRec("3P%", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                statValue = m_RosterStats(i, z).Points
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("Points") Then
                    SetHighRec("Points", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("Points") Then
                    SetHighRec("Points", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                statValue = m_RosterStats(i, z).Assists
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("Assists") Then
                    SetHighRec("Assists", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("Assists") Then
                    SetHighRec("Assists", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                ' The rebound record uses offensive plus defensive rebounds, so 4 offensive and 9
                ' defensive are compared as 13.
                statValue = m_RosterStats(i, z).DRebs + m_RosterStats(i, z).ORebs
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("Rebounds") Then
                    SetHighRec("Rebounds", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("Rebounds") Then
                    SetHighRec("Rebounds", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                statValue = m_RosterStats(i, z).Steals
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("Steals") Then
                    SetHighRec("Steals", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("Steals") Then
                    SetHighRec("Steals", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If
                statValue = m_RosterStats(i, z).Blocks
                If statValue > modGlobal.TeamGameRecordList.Item(CStr(m_Teams(i).TeamID)).Item(30).GetRecordValue("Blocks") Then
                    SetHighRec("Blocks", m_Roster(i, z).PlayerID, m_Teams(i).TeamID, statValue, "game", "team")
                End If
                If statValue > modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(30).GetRecordValue("Blocks") Then
                    SetHighRec("Blocks", m_Roster(i, z).PlayerID, CShort(modGlobal.TeamList.Item(m_Teams(i).TeamID).ConferenceID), statValue, "game", "league")
                End If

            Next z
        Next i

	End Sub

	''' <summary>
	''' Searches ranks 1 to 30 for the first stored value below statValue and writes the full entry
	''' (names, home, opponent, team, value, year) into slot 0 of the chosen table. It then passes
	''' the found rank to CascadeRecords. A recordType other than "game", or a scope other than
	''' "team" or "league", writes nothing.
	''' </summary>
	Private Sub SetHighRec(ByRef statName As String, ByRef playerID As Short, ByRef teamID As Short, ByRef statValue As Double, ByRef recordType As String, ByRef scope As String)
		Dim recordValue As Double
		Dim rank, homeTeam As Short
		Dim cascadeFrom, oppTeam As Short
        Dim recordGroup As Short

		' This is the same HomeID-to-group mapping as in RecordHighGameStats. Only the league
		' branch uses it.
		If HomeID <= 32 Then
			recordGroup = 1
		ElseIf HomeID <= 48 Then 
			recordGroup = 2
		ElseIf HomeID <= 120 Then 
			recordGroup = 3
		End If

		' recordValue is a copy of statValue and is read only by the rank searches.
		recordValue = statValue

		If scope = "team" Then
			If recordType = "game" Then
				cascadeFrom = 0
                ' Example: ranks 1 to 3 hold 40, 38 and 35, and the new value is 37. Rank 3 is the
                ' first that is lower, so cascadeFrom becomes 3. If no rank is lower, cascadeFrom
                ' stays 0 and CascadeRecords is skipped, but slot 0 is still overwritten.
                For rank = 1 To 30
                    If modGlobal.TeamGameRecordList.Item(CStr(teamID)).Item(rank).GetRecordValue(statName) < recordValue Then
                        cascadeFrom = rank
                        Exit For
                    End If
                Next rank

				' Both branches record m_Teams(0) as the home team. The opponent is whichever side
				' does not match teamID.
				If m_Teams(0).TeamID = teamID Then
					oppTeam = m_Teams(1).TeamID
					homeTeam = m_Teams(0).TeamID
				Else
					oppTeam = m_Teams(0).TeamID
					homeTeam = m_Teams(0).TeamID
				End If

                With modGlobal.PlayerList.Item(CStr(playerID))
                    modGlobal.TeamGameRecordList.Item(CStr(teamID)).Item(0).SetRecordFirstName(statName, .GetFirstName())
                    modGlobal.TeamGameRecordList.Item(CStr(teamID)).Item(0).SetRecordLastName(statName, .GetLastName())
                    modGlobal.TeamGameRecordList.Item(CStr(teamID)).Item(0).SetRecordHome(statName, homeTeam)
                    modGlobal.TeamGameRecordList.Item(CStr(teamID)).Item(0).SetRecordOpp(statName, oppTeam)
                    modGlobal.TeamGameRecordList.Item(CStr(teamID)).Item(0).SetRecordTeam(statName, teamID)
                    modGlobal.TeamGameRecordList.Item(CStr(teamID)).Item(0).SetRecordValue(statName, statValue)
                End With

                ' The season comes from League.SeasonID and is set after the With block. Every
                ' slot 0 field is filled before CascadeRecords receives the rank.
                modGlobal.TeamGameRecordList.Item(CStr(teamID)).Item(0).SetRecordYear(statName, modGlobal.League.SeasonID)
                If cascadeFrom > 0 Then
                    modGlobal.TeamGameRecordList.Item(CStr(teamID)).CascadeRecords(statName, cascadeFrom)
                End If
            End If
		ElseIf scope = "league" Then 
			' The league branch takes the player's team from PlayerList rather than from the
			' teamID argument. It compares that team with m_Teams(0) to pick the opponent, and
			' stores it as the record's team.
			If recordType = "game" Then
				cascadeFrom = 0

                For rank = 1 To 30
                    If modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(rank).GetRecordValue(statName) < recordValue Then
                        cascadeFrom = rank
                        Exit For
                    End If
                Next rank

				If m_Teams(0).TeamID = modGlobal.PlayerList.Item(CStr(playerID)).TeamID Then
					oppTeam = m_Teams(1).TeamID
					homeTeam = m_Teams(0).TeamID
				Else
					oppTeam = m_Teams(0).TeamID
					homeTeam = m_Teams(0).TeamID
				End If

                With modGlobal.PlayerList.Item(CStr(playerID))
                    modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(0).SetRecordFirstName(statName, .GetFirstName())
                    modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(0).SetRecordLastName(statName, .GetLastName())
                    modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(0).SetRecordHome(statName, homeTeam)
                    modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(0).SetRecordOpp(statName, oppTeam)
                    modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(0).SetRecordTeam(statName, modGlobal.PlayerList.Item(CStr(playerID)).TeamID)
                    modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(0).SetRecordValue(statName, statValue)
                End With

                modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).Item(0).SetRecordYear(statName, modGlobal.League.SeasonID)
                If cascadeFrom > 0 Then
                    modGlobal.LeagueGameRecordList.Item(CStr(recordGroup)).CascadeRecords(statName, cascadeFrom)
                End If
            End If
		End If
	End Sub

    ''' <summary>
    ''' These properties only pass through the clock state held in m_GameStatus.
    ''' </summary>
    Public ReadOnly Property IsEndOfGame() As Boolean
        Get
            IsEndOfGame = m_GameStatus.IsEndOfGame
        End Get
    End Property
    Public ReadOnly Property IsStartOfGame() As Boolean
        Get
            IsStartOfGame = m_GameStatus.IsStartOfGame
        End Get
    End Property
    Public ReadOnly Property IsDeadball() As Boolean
        Get
            IsDeadball = m_GameStatus.IsDeadball
        End Get
    End Property
    Public ReadOnly Property Minutes() As Short
        Get
            Minutes = m_GameStatus.Minutes
        End Get
    End Property
    Public ReadOnly Property Quarter() As Short
        Get
            Quarter = m_GameStatus.Quarter
        End Get
    End Property
    Public ReadOnly Property HomeTimeOuts() As Short
        Get
            HomeTimeOuts = m_GameStatus.HomeTimeOuts
        End Get
    End Property
    Public ReadOnly Property AwayTimeOuts() As Short
        Get
            AwayTimeOuts = m_GameStatus.AwayTimeOuts
        End Get
    End Property

	''' <summary>
	''' Compares the heights of on-court slot 5 on each side. A gap of more than 6 gives the win to
	''' the taller side outright: 0 for side 0, 1 for side 1. A gap of 4 to 6 lets the taller side
	''' win when k is 0 or 1, so two chances in three. Smaller gaps fall through to the random
	''' branch.
	''' </summary>
	Public Function GetJumpBall(ByVal low As Short, ByVal high As Short) As Short
		Dim k As Short
		Dim actionnum As Short

		'Determine winner of jump ball, IF USING CENTERS ratings
		If CShort(m_OnCourt(0, 5).Height - m_OnCourt(1, 5).Height) > 6 Then
			actionnum = 0
		ElseIf CShort(m_OnCourt(1, 5).Height - m_OnCourt(0, 5).Height) > 6 Then 
			actionnum = 1
		ElseIf CShort(m_OnCourt(0, 5).Height - m_OnCourt(1, 5).Height) > 3 And CShort(m_OnCourt(0, 5).Height - m_OnCourt(1, 5).Height) <= 6 Then 
			'B home team jumper has size advantage
			k = CShort(Int(3 * Rnd()))
			If k = 2 Then actionnum = 1 Else actionnum = CShort(0)
		ElseIf CShort(m_OnCourt(1, 5).Height - m_OnCourt(0, 5).Height) > 3 And CShort(m_OnCourt(1, 5).Height - m_OnCourt(0, 5).Height) <= 6 Then 
			'B home team jumper has size disadvantage
			k = CShort(Int(3 * Rnd()))
			If k = 2 Then actionnum = 0 Else actionnum = CShort(1)
		Else
			'No change
			actionnum = CShort(Int((high - low + 1) * Rnd()))
		End If

        GetJumpBall = actionnum
	End Function
	''' <summary>
	''' Returns a uniform whole number from low to high inclusive, boxed as Object. For example,
	''' with low 5 and high 10, Int(6 * Rnd()) gives 0 to 5, and adding 5 gives 5 to 10.
	''' </summary>
	Public Function GetTimeOffClock(ByRef low As Short, ByRef high As Short) As Object
		Dim k As Object
		k = Int((high - low + 1) * Rnd()) + low
        GetTimeOffClock = k
	End Function

	Public Function GetDefenseSet() As Short
		Dim FullCountVal, ZoneVal As Short
		Dim actionnum As Short
		Dim prob2 As Short
		Dim probreversion As Short

        ' Can happen at home/away defender's option
        Const CAN_CHANGE As Boolean = True

        ' CAN_CHANGE is a True constant, so this block always runs. Without it, actionnum would
        ' stay 0.
        If CAN_CHANGE Then
            ' A fullcourt chance exists only when BallPosition is 0 and no inbound is pending. A
            ' FullCtD rating above 10 matches no case and leaves FullCountVal at 0.
            If m_GameStatus.BallPosition = 0 And Not m_GameStatus.IsInbounds Then
                'Determine whether AI should make a defensive change, according to settings vs. opponent's ratings
                Select Case m_Coaches(m_GameStatus.Defenders).FullCtD
                    Case 10
                        FullCountVal = 90
                    Case 9
                        FullCountVal = 75
                    Case 8
                        FullCountVal = 50
                    Case 7
                        FullCountVal = 30
                    Case 6
                        FullCountVal = 20
                    Case 5
                        FullCountVal = 15
                    Case 4
                        FullCountVal = 10
                    Case 3
                        FullCountVal = 5
                    Case 2
                        FullCountVal = 3
                    Case Is <= 1
                        FullCountVal = 0
                End Select
            Else
                'Fullcourt pressure only on/move ball
                FullCountVal = 0
            End If

            ' Maps the coach's ZoneD rating to a percentage. A rating above 10 matches no case and
            ' leaves ZoneVal at 0.
            Select Case m_Coaches(m_GameStatus.Defenders).ZoneD
                Case 10
                    ZoneVal = 90
                Case 9
                    ZoneVal = 75
                Case 8
                    ZoneVal = 60
                Case 7
                    ZoneVal = 50
                Case 6
                    ZoneVal = 35
                Case 5
                    ZoneVal = 25
                Case 4
                    ZoneVal = 15
                Case 3
                    ZoneVal = 10
                Case 2
                    ZoneVal = 5
                Case Is <= 1
                    ZoneVal = 0
            End Select

            probreversion = CShort(Int(100 * Rnd()) + 1)

            ' One roll from 1 to 100 serves both tests. The zone test reuses this roll, which has
            ' already failed the fullcourt test, so zone only wins on rolls between FullCountVal
            ' and ZoneVal. For example, with FullCountVal 30 and ZoneVal 50, zone is chosen on
            ' rolls 31 to 50, and only when the re-pick branch is taken.
            If probreversion <= FullCountVal Then
                actionnum = eDefenseSetNum.FullCourt
            Else
                ' A second roll re-picks the set 20 percent of the time, or always when
                ' LastDefense is 0. Otherwise the last set is kept, except that a stored 3 turns
                ' into man-to-man instead of repeating.
                prob2 = CShort(Int(100 * Rnd()) + 1)
                'Consider reversion to type
                If prob2 <= 20 Or m_Teams(m_GameStatus.Defenders).LastDefense = 0 Then
                    'Base Percentage: 20
                    If probreversion <= ZoneVal Then
                        actionnum = eDefenseSetNum.Zone23
                    Else
                        actionnum = eDefenseSetNum.ManToMan
                    End If
                Else
                    If m_Teams(m_GameStatus.Defenders).LastDefense = 3 Then
                        actionnum = eDefenseSetNum.ManToMan
                    Else
                        actionnum = m_Teams(m_GameStatus.Defenders).LastDefense
                    End If
                End If
            End If
        End If


		' Value 3 overrides the set under these conditions: the defenders' IntFoul is 1, the ball
		' position is 0, no inbound is pending, and the defending side's control flag is 0. That
		' flag is HomeControl for side 0 and VisitorControl for side 1.
		If actionnum < 3 And m_Teams(m_GameStatus.Defenders).IntFoul = 1 And m_GameStatus.BallPosition = 0 And Not m_GameStatus.IsInbounds Then
			If m_GameStatus.Defenders = 0 And HomeControl = 0 Then
				actionnum = 3
			ElseIf m_GameStatus.Defenders = 1 And VisitorControl = 0 Then 
				actionnum = 3
			End If
		End If

		' The result is stored as LastDefense, which the next call reads to decide whether to keep
		' the set. A stored 3 therefore becomes man-to-man on the next call unless this override
		' applies again.
		m_Teams(m_GameStatus.Defenders).LastDefense = actionnum
		GetDefenseSet = actionnum

	End Function

	Public Function GetDefensePressure() As Short
		Dim actionnum, prob100 As Short

        ' Can happen at home/away defender's option
        Const CAN_CHANGE As Boolean = True
		Dim Soft, Normal, Tight As Short

        If CAN_CHANGE Then
            ' Each intensity case splits 100 percent among Soft, Normal and Tight. Case Is <= 10
            ' is reached only by 10. A rating above 10 matches no case and leaves all three at 0,
            ' so the roll always lands in Tight.
            Select Case m_Coaches(m_GameStatus.Defenders).DefIntensity
                Case Is <= 1
                    Soft = 80
                    Normal = 20
                    Tight = 0
                Case 2
                    Soft = 60
                    Normal = 30
                    Tight = 10
                Case 3
                    Soft = 40
                    Normal = 40
                    Tight = 20
                Case 4
                    Soft = 30
                    Normal = 50
                    Tight = 20
                Case 5
                    Soft = 25
                    Normal = 55
                    Tight = 20
                Case 6
                    Soft = 20
                    Normal = 55
                    Tight = 25
                Case 7
                    Soft = 20
                    Normal = 40
                    Tight = 40
                Case 8
                    Soft = 20
                    Normal = 50
                    Tight = 30
                Case 9
                    Soft = 10
                    Normal = 30
                    Tight = 60
                Case Is <= 10
                    Soft = 0
                    Normal = 20
                    Tight = 80
            End Select


            ' The roll from 1 to 100 is tested against cumulative bands. For intensity 5, rolls 1
            ' to 25 give Soft, 26 to 80 give Normal, and 81 to 100 give Tight.
            prob100 = CShort(Int(100 * Rnd()) + 1)
            If prob100 <= Soft Then
                actionnum = eDefenseIntoxNum.Soft
            ElseIf prob100 > Soft And prob100 <= Soft + Normal Then 
                actionnum = eDefenseIntoxNum.Normal
            Else
                actionnum = eDefenseIntoxNum.Tight
            End If

        End If

		GetDefensePressure = actionnum
	End Function
End Class
