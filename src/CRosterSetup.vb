' Builds a team's lineup: it values the current roster, sorts it, picks starters and a bench
' order, writes the team's depth chart and then its position-by-slot substitution matrix.
' Initialize drives the process by loading up to 20 players into the private uRoster array. For
' CPU-run teams inside certain GameDate windows, it first calls FillRoster to recall, assign or
' sign players, then reloads the roster. RosterCap adjusts and sorts the credits, RatingMatrix
' turns the sorted array into the working chart sDepth, SetStarters publishes it, and
' UpdateSubMatrix builds the matrix through SetSubRating and SetSubCredits. Each step reads what
' the previous one left behind, so the calls must keep this order.
Option Strict Off
Option Explicit On

Imports DAO
Imports System.Runtime.InteropServices

''' <summary>
''' Instance fields are scratch state for one team at a time. Initialize clears uRoster and sDepth
''' before using them, so an instance can be reused for another team as long as each run starts with
''' Initialize.
''' </summary>
Public Class CRosterSetup

    ''' <summary>
    ''' Snapshot of League.GameDate taken in Initialize; it is only compared against the date
    ''' windows that decide whether FillRoster runs.
    ''' </summary>
    Private yCurrentDate As Short
    ''' <summary>
    ''' Working depth chart of PlayerIDs for indexes 1 to 20. RatingMatrix puts one starter per
    ''' position in 1–5, following the DepthPG, DepthSG, DepthSF, DepthPF, DepthC order, and the
    ''' bench from 6 upward; 0 marks an empty slot. SetStarters copies only entries 1–15 to the
    ''' team.
    ''' </summary>
    Private sDepth(20) As Short
    ''' <summary>
    ''' Set twice in Initialize. The first value (human GM while AutoOffseason is off) decides
    ''' whether FillRoster may run; the second uses the head coach and LocalMode rules instead.
    ''' </summary>
    Private bHuman As Boolean
    ''' <summary>
    ''' One record per roster slot 1–20; index 0 is never filled. After RosterCap the array is
    ''' sorted by Credits, highest first, and RatingMatrix and the bench reordering depend on that
    ''' order.
    ''' </summary>
    Private uRoster(20) As Player
    ''' <summary>
    ''' Temporary record for swapping two uRoster entries during RosterCap's sort. Player is a
    ''' structure, so the assignment copies every field rather than sharing one record.
    ''' </summary>
    Private uRosterHold As Player

    ''' <summary>
    ''' intTeam is a 1-based TeamList index, and its range also selects rules throughout the class:
    ''' IDs 1–32, 33–48 and above 48 are treated differently. Initialize must run before the private
    ''' steps because it fills uRoster and clears sDepth.
    ''' </summary>
    Public Sub Initialize(ByRef intTeam As Short, ByRef bStart As Boolean)
        Dim bCap As Boolean
        Dim fltSubValue As Double
        Dim s As Short
        Dim j As Short
        ' Sets default values for the uRoster array -- the uRoster array is used to
        ' determine who should start and who should be the top subs on the team
        For s = 1 To 20
            ' All 20 slots are reset because the load below only overwrites 1..NumPlayers.
            ' Leftover slots keep PlayerID 0, which RosterCap later turns into Credits -100 so
            ' they sort to the bottom.
            sDepth(s) = 0
            uRoster(s).Position = 0
            uRoster(s).PlayerID = 0
            uRoster(s).DepthPG = False
            uRoster(s).DepthSG = False
            uRoster(s).DepthSF = False
            uRoster(s).DepthPF = False
            uRoster(s).DepthC = False
            uRoster(s).Credits = -2000
            uRoster(s).Attitude = 0
            uRoster(s).Rhythm = 0
            uRoster(s).Inactive = False
            uRoster(s).InjurySeverity = 0
            uRoster(s).InjuryID = 0
            ' Used starts False so every player is available when RatingMatrix assigns slots.
            uRoster(s).Used = False
        Next s
        '
        'get the current roster
        yCurrentDate = League.GameDate
        ' Assumes NumPlayers is at most 20, the last index uRoster has.
        For s = 1 To TeamList.Item(intTeam).NumPlayers
            'fill array with ID and position information
            uRoster(s).PlayerID = TeamList.Item(intTeam).GetCurrentPlayers(s)
            ' Position is read as 1–5; RatingMatrix uses it directly as the sDepth index of a
            ' player's starting slot.
            uRoster(s).Position = PlayerList.Item(uRoster(s).PlayerID).Position
            uRoster(s).DepthPG = PlayerList.Item(uRoster(s).PlayerID).DepthPG
            uRoster(s).DepthSG = PlayerList.Item(uRoster(s).PlayerID).DepthSG
            uRoster(s).DepthSF = PlayerList.Item(uRoster(s).PlayerID).DepthSF
            uRoster(s).DepthPF = PlayerList.Item(uRoster(s).PlayerID).DepthPF
            uRoster(s).DepthC = PlayerList.Item(uRoster(s).PlayerID).DepthC
            uRoster(s).Credits = PlayerList.Item(uRoster(s).PlayerID).Credits
            ' Weighted blend of three attitude values at 65, 25 and 10 percent, rounded by CShort.
            ' For example, AttitudeT 80, AttitudeC 60 and AttitudeO 50 give 52 + 15 + 5 = 72.
            uRoster(s).Attitude = CShort((PlayerList.Item(uRoster(s).PlayerID).AttitudeT * 0.65) + (PlayerList.Item(uRoster(s).PlayerID).AttitudeC * 0.25) + (PlayerList.Item(uRoster(s).PlayerID).AttitudeO * 0.1))
            uRoster(s).Rhythm = PlayerList.Item(uRoster(s).PlayerID).Rhythm
            uRoster(s).Inactive = PlayerList.Item(uRoster(s).PlayerID).Inactive
            ' InjurySeverity copies TimeInjured; RosterCap reads TimeInjured from PlayerList
            ' directly rather than from this copy.
            uRoster(s).InjurySeverity = PlayerList.Item(uRoster(s).PlayerID).TimeInjured
            uRoster(s).InjuryID = PlayerList.Item(uRoster(s).PlayerID).InjuryID
            'add player value and on the court performance in
            If CurrentStatsList.Item(uRoster(s).PlayerID).G > 20 Then
                'can compare to the rest of the league now
                uRoster(s).Credits = CInt(PlayerList.Item(uRoster(s).PlayerID).Credits + Int((CurrentStatsList.Item(uRoster(s).PlayerID).PPG + CurrentStatsList.Item(uRoster(s).PlayerID).APG + CurrentStatsList.Item(uRoster(s).PlayerID).RPG + CurrentStatsList.Item(uRoster(s).PlayerID).BPG + CurrentStatsList.Item(uRoster(s).PlayerID).SPG - CurrentStatsList.Item(uRoster(s).PlayerID).TOPG - ((CurrentStatsList.Item(uRoster(s).PlayerID).FGA - CurrentStatsList.Item(uRoster(s).PlayerID).FGM) / CurrentStatsList.Item(uRoster(s).PlayerID).G) - ((CurrentStatsList.Item(uRoster(s).PlayerID).FTA - CurrentStatsList.Item(uRoster(s).PlayerID).FTM) / CurrentStatsList.Item(uRoster(s).PlayerID).G)) * 82))
                'add big boost to guys with great defensive rating
                If PlayerList.Item(uRoster(s).PlayerID).GetDefender(1) >= 85 Then
                    ' After more than 20 games, the base Credits has gained 82 times a per-game
                    ' net. That net is points, assists, rebounds, blocks and steals, minus
                    ' turnovers, missed field goals per game and missed free throws per game. A
                    ' defender rating of 85 or more then adds a flat 150.
                    uRoster(s).Credits = uRoster(s).Credits + 150
                End If
                ' The value is floored at 1 and then halved, so it ends at 0 or more (Int of 0.5
                ' is 0). Worked example: base 1000, net per game 20+5+6+1+1-3-8-1 = 21, times 82 =
                ' 1722, total 2722, plus 150 for defense = 2872, halved to 1436.
                If uRoster(s).Credits < 1 Then
                    uRoster(s).Credits = 1
                End If
                uRoster(s).Credits = Int(uRoster(s).Credits * 0.5)
            End If
        Next s
        ' First human check: only a human GM counts.
        If TeamList.Item(intTeam).GMID > 0 Then
            ' While League.AutoOffseason is on, even a human GM's team is treated as CPU-run for
            ' the FillRoster decision.
            If NonPlayerList.Item(TeamList.Item(intTeam).GMID).IsHuman And Not League.AutoOffseason Then
                bHuman = True
            Else
                bHuman = False
            End If
        Else
            bHuman = False
        End If

        bCap = False

        ' Only CPU teams, by the rule above, get automatic roster moves, and only inside the
        ' GameDate windows below.
        If Not bHuman Then
            If intTeam <= 32 Then
                ' Team IDs 1–32 and 33–48 share the same window: GameDate 109 through 303, except
                ' 242, 243 and 244.
                If yCurrentDate >= 109 And yCurrentDate <= 303 And yCurrentDate <> 242 And yCurrentDate <> 243 And yCurrentDate <> 244 Then
                    bCap = True
                End If
            ElseIf intTeam <= 48 Then
                If yCurrentDate >= 109 And yCurrentDate <= 303 And yCurrentDate <> 242 And yCurrentDate <> 243 And yCurrentDate <> 244 Then
                    bCap = True
                End If
            Else
                ' Team IDs above 48 use the wider window of 109 through 330, with no excluded
                ' days.
                If yCurrentDate >= 109 And yCurrentDate <= 330 Then
                    bCap = True
                End If
            End If
        End If

        ' FillRoster reads the uRoster just loaded to count injuries and positions, then changes
        ' the team's player list. The arrays are therefore cleared and loaded again afterwards.
        If bCap = True Then
            'fill the roster up to the minimum number of players
            FillRoster(intTeam)
            ' Same reset as at the top. It is needed because FillRoster may have added players or
            ' changed Inactive flags, so the array must match the new roster.
            For s = 1 To 20
                sDepth(s) = 0
                uRoster(s).Position = 0
                uRoster(s).PlayerID = 0
                uRoster(s).DepthPG = False
                uRoster(s).DepthSG = False
                uRoster(s).DepthSF = False
                uRoster(s).DepthPF = False
                uRoster(s).DepthC = False
                uRoster(s).Credits = -2000
                uRoster(s).Attitude = 0
                uRoster(s).Rhythm = 0
                uRoster(s).Inactive = False
                uRoster(s).InjurySeverity = 0
                uRoster(s).InjuryID = 0
                uRoster(s).Used = False
            Next s
            '
            'get the roster again after the moves
            For s = 1 To TeamList.Item(intTeam).NumPlayers
                'fill array with ID and position information
                uRoster(s).PlayerID = TeamList.Item(intTeam).GetCurrentPlayers(s)
                uRoster(s).Position = PlayerList.Item(uRoster(s).PlayerID).Position
                uRoster(s).DepthPG = PlayerList.Item(uRoster(s).PlayerID).DepthPG
                uRoster(s).DepthSG = PlayerList.Item(uRoster(s).PlayerID).DepthSG
                uRoster(s).DepthSF = PlayerList.Item(uRoster(s).PlayerID).DepthSF
                uRoster(s).DepthPF = PlayerList.Item(uRoster(s).PlayerID).DepthPF
                uRoster(s).DepthC = PlayerList.Item(uRoster(s).PlayerID).DepthC
                ' In this reload, Credits stays at this base value unless the team is in IDs 1–32
                ' and has played more than 20 games. The first load rescored any player with more
                ' than 20 games, regardless of team.
                uRoster(s).Credits = PlayerList.Item(uRoster(s).PlayerID).Credits
                uRoster(s).Attitude = CShort((PlayerList.Item(uRoster(s).PlayerID).AttitudeT * 0.65) + (PlayerList.Item(uRoster(s).PlayerID).AttitudeC * 0.25) + (PlayerList.Item(uRoster(s).PlayerID).AttitudeO * 0.1))
                uRoster(s).Rhythm = PlayerList.Item(uRoster(s).PlayerID).Rhythm
                uRoster(s).Inactive = PlayerList.Item(uRoster(s).PlayerID).Inactive
                uRoster(s).InjurySeverity = PlayerList.Item(uRoster(s).PlayerID).TimeInjured
                uRoster(s).InjuryID = PlayerList.Item(uRoster(s).PlayerID).InjuryID
                'add player value and on the court performance in
                If TeamList.Item(intTeam).GamesPlayed > 20 And intTeam <= 32 Then
                    ' A team WinPct of 500 or more, or three or more years of experience, values
                    ' the player from current stats; otherwise he is valued from history and
                    ' potential.
                    If TeamList.Item(intTeam).WinPct >= 500 Or PlayerList.Item(uRoster(s).PlayerID).GetExperience(1) >= 3 Then
                        ' A player with fewer than 21 games keeps the base Credits in this path.
                        If CurrentStatsList.Item(uRoster(s).PlayerID).G > 20 Then
                            'can compare to the rest of the league now
                            uRoster(s).Credits = CInt(PlayerList.Item(uRoster(s).PlayerID).Credits + Int((CurrentStatsList.Item(uRoster(s).PlayerID).PPG + CurrentStatsList.Item(uRoster(s).PlayerID).APG + CurrentStatsList.Item(uRoster(s).PlayerID).RPG + CurrentStatsList.Item(uRoster(s).PlayerID).BPG + CurrentStatsList.Item(uRoster(s).PlayerID).SPG - CurrentStatsList.Item(uRoster(s).PlayerID).TOPG - ((CurrentStatsList.Item(uRoster(s).PlayerID).FGA - CurrentStatsList.Item(uRoster(s).PlayerID).FGM) / CurrentStatsList.Item(uRoster(s).PlayerID).G) - ((CurrentStatsList.Item(uRoster(s).PlayerID).FTA - CurrentStatsList.Item(uRoster(s).PlayerID).FTM) / CurrentStatsList.Item(uRoster(s).PlayerID).G)) * 82))
                            'add big boost to guys with great defensive rating
                            If PlayerList.Item(uRoster(s).PlayerID).GetDefender(1) >= 85 Then
                                ' Same defense bonus, floor at 1 and halving as the first load,
                                ' applied to the recomputed total.
                                uRoster(s).Credits = uRoster(s).Credits + 150
                            End If
                            If uRoster(s).Credits < 1 Then
                                uRoster(s).Credits = 1
                            End If
                            uRoster(s).Credits = Int(uRoster(s).Credits * 0.5)
                        End If
                    Else
                        'have to use history and potential in year 1
                        j = 0
                        fltSubValue = 0
                        ' j adds the history and potential credit values, and half of j replaces
                        ' the base Credits instead of being added to it. j is declared Short.
                        j = CalcCredits(CShort(uRoster(s).PlayerID)) + CalcPOTCredits(CShort(uRoster(s).PlayerID))

                        ' With at least one game played, the stats term is added; the G > 0 test
                        ' also keeps the per-game divisions away from zero. Worked example: j =
                        ' 1200 gives 600, and a net of 10 per game adds 820, making 1420 before
                        ' the bonus and halving (710 with no bonus).
                        If CurrentStatsList.Item(uRoster(s).PlayerID).G > 0 Then
                            uRoster(s).Credits = CInt(Int(j / 2) + Int((CurrentStatsList.Item(uRoster(s).PlayerID).PPG + CurrentStatsList.Item(uRoster(s).PlayerID).APG + CurrentStatsList.Item(uRoster(s).PlayerID).RPG + CurrentStatsList.Item(uRoster(s).PlayerID).BPG + CurrentStatsList.Item(uRoster(s).PlayerID).SPG - CurrentStatsList.Item(uRoster(s).PlayerID).TOPG - ((CurrentStatsList.Item(uRoster(s).PlayerID).FGA - CurrentStatsList.Item(uRoster(s).PlayerID).FGM) / CurrentStatsList.Item(uRoster(s).PlayerID).G) - ((CurrentStatsList.Item(uRoster(s).PlayerID).FTA - CurrentStatsList.Item(uRoster(s).PlayerID).FTM) / CurrentStatsList.Item(uRoster(s).PlayerID).G)) * 82))
                        Else
                            ' With no games played, only half of j counts.
                            uRoster(s).Credits = Int(j / 2)
                        End If
                        'add big boost to guys with great defensive rating
                        If PlayerList.Item(uRoster(s).PlayerID).GetDefender(1) >= 85 Then
                            uRoster(s).Credits = uRoster(s).Credits + 150
                        End If
                        If uRoster(s).Credits < 1 Then
                            uRoster(s).Credits = 1
                        End If
                        uRoster(s).Credits = Int(uRoster(s).Credits * 0.5)
                    End If
                End If
            Next s
        End If

        ' Recomputed with different rules: a human head coach counts in any mode, while a human GM
        ' counts only when League.LocalMode is off.
        bHuman = False
        If TeamList.Item(intTeam).GetCoachID(1) > 0 Then
            If NonPlayerList.Item(TeamList.Item(intTeam).GetCoachID(1)).IsHuman Then
                bHuman = True
            ElseIf TeamList.Item(intTeam).GMID > 0 Then
                If NonPlayerList.Item(TeamList.Item(intTeam).GMID).IsHuman And Not League.LocalMode Then
                    bHuman = True
                End If
            End If
        Else
            bHuman = False
        End If
        '
        RosterCap(intTeam)
        ' The order is required. RosterCap sorts uRoster, RatingMatrix fills sDepth from that
        ' order and sets Used, SetStarters writes sDepth to the team, and UpdateSubMatrix reads
        ' the team's depth chart.
        RatingMatrix()
        SetStarters(intTeam)
        UpdateSubMatrix(intTeam)
    End Sub

    ''' <summary>
    ''' Turns each uRoster entry's Credits into the value used for selection. It applies coach
    ''' preference by experience, then active suggestions, injury state and rhythm, then floors and
    ''' marker values. Finally it sorts uRoster by Credits, highest first.
    ''' </summary>
    Private Sub RosterCap(ByRef Team As Short)
        Dim FaCoach As Short
        Dim s As Short
        Dim j As Short
        Dim y As Short
        Dim rateCredits() As Short
        ' rateCredits is indexed by years of experience, 0–30. ReDim gives 31 zeros, so a team
        ' with no head coach, or a preference with no table here, adds nothing.
        ReDim rateCredits(30)
        '
        FaCoach = TeamList.Item(Team).GetCoachID(1)
        '
        For s = 1 To 30
            rateCredits(s) = 0
        Next s
        'have to switch it based on the coach preference
        If FaCoach > 0 Then
            ' PlayerPref 1 to 4 reward low experience and penalize veterans, with sizes shrinking
            ' from ±200 to ±50. Preferences 7 to 10 mirror that in favor of veterans, growing from
            ' ±50 to ±200. Years 4–6 are always neutral. Example: PlayerPref 2 and 8 years of
            ' experience add -75.
            If NonPlayerList.Item(FaCoach).PlayerPref = 1 Then
                For s = 0 To 1
                    rateCredits(s) = 200
                Next s
                For s = 2 To 3
                    rateCredits(s) = 100
                Next s
                For s = 4 To 6
                    rateCredits(s) = 0
                Next s
                For s = 7 To 9
                    rateCredits(s) = -100
                Next s
                For s = 10 To 30
                    rateCredits(s) = -200
                Next s
            ElseIf NonPlayerList.Item(FaCoach).PlayerPref = 2 Then
                For s = 0 To 1
                    rateCredits(s) = 150
                Next s
                For s = 2 To 3
                    rateCredits(s) = 75
                Next s
                For s = 4 To 6
                    rateCredits(s) = 0
                Next s
                For s = 7 To 9
                    rateCredits(s) = -75
                Next s
                For s = 10 To 30
                    rateCredits(s) = -150
                Next s
            ElseIf NonPlayerList.Item(FaCoach).PlayerPref = 3 Then
                For s = 0 To 1
                    rateCredits(s) = 100
                Next s
                For s = 2 To 3
                    rateCredits(s) = 50
                Next s
                For s = 4 To 6
                    rateCredits(s) = 0
                Next s
                For s = 7 To 9
                    rateCredits(s) = -50
                Next s
                For s = 10 To 30
                    rateCredits(s) = -100
                Next s
            ElseIf NonPlayerList.Item(FaCoach).PlayerPref = 4 Then
                For s = 0 To 1
                    rateCredits(s) = 50
                Next s
                For s = 2 To 3
                    rateCredits(s) = 25
                Next s
                For s = 4 To 6
                    rateCredits(s) = 0
                Next s
                For s = 7 To 9
                    rateCredits(s) = -25
                Next s
                For s = 10 To 30
                    rateCredits(s) = -50
                Next s
                '
            ElseIf NonPlayerList.Item(FaCoach).PlayerPref = 7 Then
                For s = 0 To 1
                    rateCredits(s) = -50
                Next s
                For s = 2 To 3
                    rateCredits(s) = -25
                Next s
                For s = 4 To 6
                    rateCredits(s) = 0
                Next s
                For s = 7 To 9
                    rateCredits(s) = 25
                Next s
                For s = 10 To 30
                    rateCredits(s) = 50
                Next s
            ElseIf NonPlayerList.Item(FaCoach).PlayerPref = 8 Then
                For s = 0 To 1
                    rateCredits(s) = -100
                Next s
                For s = 2 To 3
                    rateCredits(s) = -50
                Next s
                For s = 4 To 6
                    rateCredits(s) = 0
                Next s
                For s = 7 To 9
                    rateCredits(s) = 50
                Next s
                For s = 10 To 30
                    rateCredits(s) = 100
                Next s
            ElseIf NonPlayerList.Item(FaCoach).PlayerPref = 9 Then
                For s = 0 To 1
                    rateCredits(s) = -150
                Next s
                For s = 2 To 3
                    rateCredits(s) = -75
                Next s
                For s = 4 To 6
                    rateCredits(s) = 0
                Next s
                For s = 7 To 9
                    rateCredits(s) = 75
                Next s
                For s = 10 To 30
                    rateCredits(s) = 150
                Next s
            ElseIf NonPlayerList.Item(FaCoach).PlayerPref = 10 Then
                For s = 0 To 1
                    rateCredits(s) = -200
                Next s
                For s = 2 To 3
                    rateCredits(s) = -100
                Next s
                For s = 4 To 6
                    rateCredits(s) = 0
                Next s
                For s = 7 To 9
                    rateCredits(s) = 100
                Next s
                For s = 10 To 30
                    rateCredits(s) = 200
                Next s
            End If
        End If
        '
        For s = 1 To 20
            If uRoster(s).PlayerID <> 0 Then
                ' Only players valued under 1420 get the preference adjustment. For teams up to
                ' 48, the limit of 20 years also keeps the lookup inside the 0–30 table.
                If uRoster(s).Credits < 1420 And PlayerList.Item(uRoster(s).PlayerID).GetExperience(1) <= 20 Then
                    'apply coach preferences
                    If Team <= 32 Then
                        ' Teams 1–32 and 33–48 look up GetExperience(1); teams above 48 look up
                        ' GetExperience(2), while the test above still checks GetExperience(1).
                        uRoster(s).Credits = uRoster(s).Credits + rateCredits(PlayerList.Item(uRoster(s).PlayerID).GetExperience(1))
                    ElseIf Team <= 48 Then
                        uRoster(s).Credits = uRoster(s).Credits + rateCredits(PlayerList.Item(uRoster(s).PlayerID).GetExperience(1))
                    Else
                        uRoster(s).Credits = uRoster(s).Credits + rateCredits(PlayerList.Item(uRoster(s).PlayerID).GetExperience(2))
                    End If
                End If
                'active suggestions change the player's value
                For y = 1 To SuggestionList.Count
                    ' A suggestion counts while TimeExpired is below Length and its SuggestionID
                    ' is above 100. IDs 101–106 add 800, 500, 200, -200, -500 or -800, and several
                    ' active suggestions for one player all apply.
                    If SuggestionList.Item(y).Player = uRoster(s).PlayerID And SuggestionList.Item(y).TimeExpired < SuggestionList.Item(y).Length And SuggestionList.Item(y).SuggestionID > 100 Then
                        If SuggestionList.Item(y).SuggestionID = 101 Then
                            uRoster(s).Credits = uRoster(s).Credits + 800
                        ElseIf SuggestionList.Item(y).SuggestionID = 102 Then
                            uRoster(s).Credits = uRoster(s).Credits + 500
                        ElseIf SuggestionList.Item(y).SuggestionID = 103 Then
                            uRoster(s).Credits = uRoster(s).Credits + 200
                        ElseIf SuggestionList.Item(y).SuggestionID = 104 Then
                            uRoster(s).Credits = uRoster(s).Credits - 200
                        ElseIf SuggestionList.Item(y).SuggestionID = 105 Then
                            uRoster(s).Credits = uRoster(s).Credits - 500
                        ElseIf SuggestionList.Item(y).SuggestionID = 106 Then
                            uRoster(s).Credits = uRoster(s).Credits - 800
                        End If
                    End If
                Next y
                ' Any injury replaces the value built so far rather than adjusting it. The
                ' branches are tried in order, so the first matching rule wins.
                If uRoster(s).InjuryID > 0 Then
                    ' InjuryID 55 zeroes Credits here and is set to -49 at the end, after the
                    ' rhythm scaling and floors.
                    If uRoster(s).InjuryID = 55 Then
                        uRoster(s).Credits = 0
                    ElseIf InjuryList.Item(uRoster(s).InjuryID).EffShooting = 0 And (PlayerList.Item(uRoster(s).PlayerID).TimeInjured / PlayerList.Item(uRoster(s).PlayerID).InjuryLength) >= 0.15 Then
                        uRoster(s).Credits = -10
                    ElseIf (PlayerList.Item(uRoster(s).PlayerID).TimeInjured / PlayerList.Item(uRoster(s).PlayerID).InjuryLength) >= 0.5 Or PlayerList.Item(uRoster(s).PlayerID).TimeInjured > 30 Then
                        j = 0
                        j = CalcINJCredits(CShort(uRoster(s).PlayerID), 1)

                        uRoster(s).Credits = j
                        uRoster(s).Credits = Int(uRoster(s).Credits * (InjuryList.Item(uRoster(s).InjuryID).EffEndurance / 100))
                    Else
                        'this will heavily depend on the players endurance.
                        j = 0
                        ' Lighter cases use CalcINJCredits mode 2 and scale between EffEndurance
                        ' percent and 100 percent by how far TimeInjured is below half the injury
                        ' length.
                        j = CalcINJCredits(CShort(uRoster(s).PlayerID), 2)

                        uRoster(s).Credits = j
                        y = Int(PlayerList.Item(uRoster(s).PlayerID).InjuryLength / 2)

                        If y > 0 Then
                            ' The factor is (E + (100 - E) × (y - T) / y) / 100, where y is half
                            ' the length. Worked example: length 20 gives y = 10; with T = 4 and E
                            ' = 60 the factor is 60 + 40 × 6 / 10 = 84 percent, so j = 1000
                            ' becomes 840. When y is 0 (length 0 or 1), Credits stays at j.
                            uRoster(s).Credits = Int(uRoster(s).Credits * (InjuryList.Item(uRoster(s).InjuryID).EffEndurance + ((100 - InjuryList.Item(uRoster(s).InjuryID).EffEndurance) * (y - PlayerList.Item(uRoster(s).PlayerID).TimeInjured)) / y) / 100)
                        End If
                    End If
                End If
                ' Rhythm scales the value by 1 + Rhythm/90, and CInt rounds the result. Rhythm 9
                ' multiplies by 1.1 (840 becomes 924); Rhythm -45 halves the value.
                uRoster(s).Credits = CInt(uRoster(s).Credits * (1 + (uRoster(s).Rhythm / 90)))
                ' Healthy players end at 1 or more and injured players at -10 or more. With the
                ' overrides below, every listed player ends at -50 or above. RatingMatrix relies
                ' on this to tell listed players apart from empty slots at -100.
                If uRoster(s).Credits <= 0 And uRoster(s).InjuryID = 0 Then
                    uRoster(s).Credits = 1
                ElseIf uRoster(s).Credits < -10 And uRoster(s).InjuryID > 0 Then
                    uRoster(s).Credits = -10
                End If
                ' Inactive players on teams 1–32 are placed below every active player with -50.
                If uRoster(s).Inactive = True And Team <= 32 Then
                    uRoster(s).Credits = -50
                End If
                If uRoster(s).InjuryID = 55 Then
                    uRoster(s).Credits = -49
                End If
            Else
                'empty slot, so mark it
                uRoster(s).Credits = -100
            End If
        Next s
        '
        'resort creditworth
        For j = 1 To 20
            ' Bubble sort: 20 passes over the 19 adjacent pairs, descending by Credits. The strict
            ' < keeps equal values in their original roster order.
            For s = 1 To 19
                If uRoster(s).Credits < uRoster(s + 1).Credits Then
                    uRosterHold = uRoster(s + 1)
                    uRoster(s + 1) = uRoster(s)
                    uRoster(s) = uRosterHold
                End If
            Next s
        Next j
    End Sub

    ''' <summary>
    ''' Fills sDepth from the sorted uRoster: one starter per position in slots 1–5, then bench
    ''' players from slot 6 upward. Each chosen entry is marked Used so no player is placed twice.
    ''' Finally, slots 6–12 are reordered by Credits.
    ''' </summary>
    Private Sub RatingMatrix()
        Dim Repeats As Boolean
        Dim Multiples() As Boolean
        ' Collects bench IDs in credit order for the final reorder; it is local, so it starts at
        ' zeros on each call.
        Dim SortMatrix(20) As Short
        ' Multiples(1..5) records whether a position already has a backup on the bench.
        ReDim Multiples(5)
        Dim NumStarters As Short
        ' X and Y are untyped loop variables under Option Strict Off. Assigning 20 to one of them
        ' inside its loop ends that loop after the current pass.
        Dim X, Y
        Dim K As Short
        '
        'set initial starters
        For Y = 1 To 20
            ' Walking in credit order, the first player met at each Position becomes that
            ' position's starter. A low or negative value still starts if nobody ranked above him
            ' plays that position. Example: point guards valued 1500 and 900 put the 1500 in slot
            ' 1.
            If sDepth(uRoster(Y).Position) = 0 Then
                'first guy in to that slot is the starter
                sDepth(uRoster(Y).Position) = CShort(uRoster(Y).PlayerID)
                uRoster(Y).Used = True
            Else
                '
                For K = 1 To 5
                    If sDepth(K) = 0 Then
                        'starting slot k is open, is the current player a choice for that slot
                        If K = 1 Then
                            If uRoster(Y).DepthPG = True And uRoster(Y).Used = False Then
                                sDepth(K) = CShort(uRoster(Y).PlayerID)
                                uRoster(Y).Used = True
                            End If
                        ElseIf K = 2 Then
                            If uRoster(Y).DepthSG = True And uRoster(Y).Used = False Then
                                sDepth(K) = CShort(uRoster(Y).PlayerID)
                                uRoster(Y).Used = True
                            End If
                        ElseIf K = 3 Then
                            If uRoster(Y).DepthSF = True And uRoster(Y).Used = False Then
                                sDepth(K) = CShort(uRoster(Y).PlayerID)
                                uRoster(Y).Used = True
                            End If
                            '
                        ElseIf K = 4 Then
                            If uRoster(Y).DepthPF = True And uRoster(Y).Used = False Then
                                sDepth(K) = CShort(uRoster(Y).PlayerID)
                                uRoster(Y).Used = True
                            End If
                        ElseIf K = 5 Then
                            If uRoster(Y).DepthC = True And uRoster(Y).Used = False Then
                                sDepth(K) = CShort(uRoster(Y).PlayerID)
                                uRoster(Y).Used = True
                            End If
                        End If
                    End If
                Next K
            End If
        Next Y
        '
        'make sure every position is filled
        For X = 1 To 5
            ' A position still empty takes the best unused player among the top 15 with a nearby
            ' Position. Slot 1 takes positions up to 2, slot 2 up to 3, slot 3 2–4, slot 4 3–5 and
            ' slot 5 4 or higher. Setting K to 15 ends the search after the first match.
            If sDepth(X) = 0 Then
                If X = 1 Then
                    'guard
                    For K = 1 To 15
                        If uRoster(K).Position <= 2 And uRoster(K).Used = False Then
                            sDepth(X) = CShort(uRoster(K).PlayerID)
                            uRoster(K).Used = True
                            K = 15
                        End If
                    Next K
                ElseIf X = 2 Then
                    For K = 1 To 15
                        If uRoster(K).Position <= 3 And uRoster(K).Used = False Then
                            sDepth(X) = CShort(uRoster(K).PlayerID)
                            uRoster(K).Used = True
                            K = 15
                        End If
                    Next K
                    '
                ElseIf X = 3 Then
                    For K = 1 To 15
                        If uRoster(K).Position > 1 And uRoster(K).Position <= 4 And uRoster(K).Used = False Then
                            sDepth(X) = CShort(uRoster(K).PlayerID)
                            uRoster(K).Used = True
                            K = 15
                        End If
                    Next K
                ElseIf X = 4 Then
                    For K = 1 To 15
                        If uRoster(K).Position > 2 And uRoster(K).Position <= 5 And uRoster(K).Used = False Then
                            sDepth(X) = CShort(uRoster(K).PlayerID)
                            uRoster(K).Used = True
                            K = 15
                        End If
                    Next K
                Else
                    For K = 1 To 15
                        If uRoster(K).Position >= 4 And uRoster(K).Used = False Then
                            sDepth(X) = CShort(uRoster(K).PlayerID)
                            uRoster(K).Used = True
                            K = 15
                        End If
                    Next K
                End If
            End If
        Next X
        'repeat for subs
        For X = 1 To 5
            Multiples(X) = False
        Next X
        '
        'set initial subs
        NumStarters = 6
        For X = 1 To 5
            For Y = 1 To 20
                ' Takes one backup per natural position, best value first, and only players with
                ' Credits of 0 or more. Injured and inactive players, valued below 0 by RosterCap,
                ' are held back here.
                If uRoster(Y).Used = False And uRoster(Y).Position = X And uRoster(Y).Credits >= 0 Then
                    sDepth(NumStarters) = CShort(uRoster(Y).PlayerID)
                    uRoster(Y).Used = True
                    Multiples(X) = True
                    NumStarters = NumStarters + 1
                    Y = 20
                End If
            Next Y
        Next X
        '
        'make sure we have a sub for every position
        If Not Multiples(1) Then
            ' A position with no natural backup takes the first unused player with non-negative
            ' Credits who is flagged for it.
            For X = 1 To 20
                If uRoster(X).Used = False And uRoster(X).DepthPG = True And uRoster(X).Credits >= 0 Then
                    sDepth(NumStarters) = CShort(uRoster(X).PlayerID)
                    uRoster(X).Used = True
                    Multiples(1) = True
                    NumStarters = NumStarters + 1
                    X = 20
                End If
            Next X
        End If
        If Not Multiples(2) Then
            For X = 1 To 20
                If uRoster(X).Used = False And uRoster(X).DepthSG = True And uRoster(X).Credits >= 0 Then
                    sDepth(NumStarters) = CShort(uRoster(X).PlayerID)
                    uRoster(X).Used = True
                    Multiples(2) = True
                    NumStarters = NumStarters + 1
                    X = 20
                End If
            Next X
        End If
        If Not Multiples(3) Then
            For X = 1 To 20
                If uRoster(X).Used = False And uRoster(X).DepthSF = True And uRoster(X).Credits >= 0 Then
                    sDepth(NumStarters) = CShort(uRoster(X).PlayerID)
                    uRoster(X).Used = True
                    Multiples(3) = True
                    NumStarters = NumStarters + 1
                    X = 20
                End If
            Next X
        End If
        If Not Multiples(4) Then
            For X = 1 To 20
                If uRoster(X).Used = False And uRoster(X).DepthPF = True And uRoster(X).Credits >= 0 Then
                    sDepth(NumStarters) = CShort(uRoster(X).PlayerID)
                    uRoster(X).Used = True
                    Multiples(4) = True
                    NumStarters = NumStarters + 1
                    X = 20
                End If
            Next X
        End If
        If Not Multiples(5) Then
            For X = 1 To 20
                If uRoster(X).Used = False And uRoster(X).DepthC = True And uRoster(X).Credits >= 0 Then
                    sDepth(NumStarters) = CShort(uRoster(X).PlayerID)
                    uRoster(X).Used = True
                    Multiples(5) = True
                    NumStarters = NumStarters + 1
                    X = 20
                End If
            Next X
        End If
        ' Everyone else with non-negative Credits follows, in credit order.
        For X = 1 To 20
            If uRoster(X).Used = False And uRoster(X).Credits >= 0 Then
                sDepth(NumStarters) = CShort(uRoster(X).PlayerID)
                uRoster(X).Used = True
                NumStarters = NumStarters + 1
            End If
        Next X
        'filled any gaps of subs based on credits
        For X = 1 To 20
            ' Players between -99 and -1 (injured or inactive) come next. Since RosterCap left
            ' every listed player at -50 or above, only empty entries at -100 remain unused after
            ' this pass.
            If uRoster(X).Used = False And uRoster(X).Credits > -100 Then
                sDepth(NumStarters) = CShort(uRoster(X).PlayerID)
                uRoster(X).Used = True
                NumStarters = NumStarters + 1
            End If
        Next X
        'fill uncredited slots on roster
        If NumStarters < 13 Then
            ' With fewer than 13 players placed, the index jumps to 13. Bench slots between the
            ' last placed player and 12 stay 0, and the leftovers start at 13. The NumStarters <
            ' 20 test keeps writes at index 19 or below.
            NumStarters = 13
            For X = 1 To 20
                If uRoster(X).Used = False And NumStarters < 20 Then
                    sDepth(NumStarters) = CShort(uRoster(X).PlayerID)
                    uRoster(X).Used = True
                    NumStarters = NumStarters + 1
                End If
            Next X
        Else
            For X = 1 To 20
                If uRoster(X).Used = False And NumStarters < 20 Then
                    sDepth(NumStarters) = CShort(uRoster(X).PlayerID)
                    uRoster(X).Used = True
                    NumStarters = NumStarters + 1
                End If
            Next X
        End If
        'order the subs in slots 6..12 by credits
        NumStarters = 1
        ' Re-sorts bench slots 6–12 by value: walking uRoster in credit order collects whichever
        ' IDs sit in 6–12, and they are written back in that order. Example: slots 6, 7 and 8
        ' holding values 500, 900 and 700 (placed by position first) become 900, 700, 500. Empty
        ' entries come last because they sort last.
        For K = 1 To 20
            Repeats = False
            For X = 6 To 12
                If uRoster(K).PlayerID = sDepth(X) Then
                    Repeats = True
                End If
            Next X
            '
            If Repeats Then
                SortMatrix(NumStarters) = CShort(uRoster(K).PlayerID)
                NumStarters = NumStarters + 1
            End If
        Next K
        '
        For K = 6 To 12
            ' SortMatrix entries 1–7 map to slots 6–12; entries beyond the collected count are 0.
            sDepth(K) = SortMatrix(K - 5)
        Next K
    End Sub

    ''' <summary>
    ''' Publishes sDepth slots 1–15 to the team's depth chart and sets each listed player's SubOut
    ''' from his PlayerList Credits. It then checks that bench slots 6–12 cover each position and
    ''' flags bench players as able to play any position that lacks cover.
    ''' </summary>
    Private Sub SetStarters(ByRef Team As Short)
        Dim TopCredits As Short
        Dim PosCount As Short
        Dim BestRating As Short
        Dim BestID As Short
        Dim s As Short
        Dim K As Short
        '
        'credit level of a top player in the league
        If Team <= 32 Then
            ' TopCredits is the value treated as the top tier for the team's range; the SubOut
            ' thresholds below are fractions of it.
            TopCredits = 3000
        ElseIf Team <= 48 Then
            TopCredits = 1500
        Else
            TopCredits = 2000
        End If
        'copy the depth chart and set when each player gets subbed out
        For s = 1 To 15
            TeamList.Item(Team).SetDepthChart(sDepth(s), s)
            If sDepth(s) > 0 Then
                ' Uses the PlayerList Credits, not the adjusted uRoster value. With TopCredits
                ' 3000, a value of 2100 is below 2550 (0.85) but at least 2010 (0.67), so SubOut
                ' is 75. Anything under 990 (0.33) gets 90.
                If PlayerList.Item(sDepth(s)).Credits >= TopCredits Then
                    PlayerList.Item(sDepth(s)).SubOut = 65
                ElseIf PlayerList.Item(sDepth(s)).Credits >= TopCredits * 0.85 Then
                    PlayerList.Item(sDepth(s)).SubOut = 70
                ElseIf PlayerList.Item(sDepth(s)).Credits >= TopCredits * 0.67 Then
                    PlayerList.Item(sDepth(s)).SubOut = 75
                ElseIf PlayerList.Item(sDepth(s)).Credits >= TopCredits * 0.5 Then
                    PlayerList.Item(sDepth(s)).SubOut = 80
                ElseIf PlayerList.Item(sDepth(s)).Credits >= TopCredits * 0.33 Then
                    PlayerList.Item(sDepth(s)).SubOut = 85
                Else
                    PlayerList.Item(sDepth(s)).SubOut = 90
                End If
            End If
        Next s
        '
        'make sure the bench has a point guard
        PosCount = 0
        ' Counts bench slots 6–12 holding a natural point guard or a player flagged DepthPG.
        For s = 6 To 12
            If TeamList.Item(Team).GetDepthChart(s) > 0 Then
                If PlayerList.Item(TeamList.Item(Team).GetDepthChart(s)).Position = 1 Or PlayerList.Item(TeamList.Item(Team).GetDepthChart(s)).DepthPG Then
                    PosCount = PosCount + 1
                End If
            End If
        Next s
        If PosCount < 1 Then
            ' With no bench point guard, the loop runs twice. Each pass flags the best-handling
            ' bench player at Position 3 or lower who isn't yet a point guard. The first pick
            ' becomes DepthPG, so the second pass takes the next one, and up to two players are
            ' flagged.
            For s = 1 To 2 - PosCount
                BestRating = 0
                BestID = 0
                For K = 6 To 12
                    If TeamList.Item(Team).GetDepthChart(K) > 0 Then
                        If PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).Position <> 1 And Not PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).DepthPG Then
                            If PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).GetHandling(1) > BestRating And PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).Position <= 3 Then
                                BestRating = PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).GetHandling(1)
                                BestID = PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).PlayerID
                            End If
                        End If
                    End If
                Next K
                If BestID > 0 Then
                    PlayerList.Item(BestID).DepthPG = True
                End If
            Next s
            ' PosCount isn't recounted after the flagging, so this runs whenever the bench began
            ' with no point guard.
            If PosCount < 1 Then
                'move a point guard from the end of the bench into the rotation
                For K = 13 To 15
                    ' The first point guard found in slots 13–15 swaps with the lowest bench slot,
                    ' searched from 12 down to 6, that holds neither a natural nor a flagged point
                    ' guard. Players flagged just above are therefore not displaced. BestRating
                    ' holds his old slot; setting s to 6 and K to 15 ends both loops after one
                    ' swap.
                    If TeamList.Item(Team).GetDepthChart(K) > 0 Then
                        If PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).Position = 1 Or PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).DepthPG Then
                            BestID = TeamList.Item(Team).GetDepthChart(K)
                            BestRating = K
                            For s = 12 To 6 Step -1
                                If TeamList.Item(Team).GetDepthChart(s) > 0 Then
                                    If PlayerList.Item(TeamList.Item(Team).GetDepthChart(s)).Position <> 1 And Not PlayerList.Item(TeamList.Item(Team).GetDepthChart(s)).DepthPG Then
                                        TeamList.Item(Team).SetDepthChart(TeamList.Item(Team).GetDepthChart(s), BestRating)
                                        TeamList.Item(Team).SetDepthChart(BestID, s)
                                        s = 6
                                    End If
                                End If
                            Next s
                            K = 15
                        End If
                    End If
                Next K
            End If
        End If
        '
        'shooting guard
        PosCount = 0
        For s = 6 To 12
            If TeamList.Item(Team).GetDepthChart(s) > 0 Then
                If PlayerList.Item(TeamList.Item(Team).GetDepthChart(s)).Position = 2 Or PlayerList.Item(TeamList.Item(Team).GetDepthChart(s)).DepthSG Then
                    PosCount = PosCount + 1
                End If
            End If
        Next s
        ' Shooting guard cover uses only the flagging step, with no promotion from slots 13–15.
        ' Candidates are at Position 1 or 3 and are ranked by scoring.
        If PosCount < 1 Then
            For s = 1 To 2 - PosCount
                BestRating = 0
                BestID = 0
                For K = 6 To 12
                    If TeamList.Item(Team).GetDepthChart(K) > 0 Then
                        If PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).Position <> 2 And PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).Position < 4 And Not PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).DepthSG Then
                            If PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).GetScoring(1) > BestRating Then
                                BestRating = PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).GetScoring(1)
                                BestID = PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).PlayerID
                            End If
                        End If
                    End If
                Next K
                If BestID > 0 Then
                    PlayerList.Item(BestID).DepthSG = True
                End If
            Next s
        End If
        '
        'small forward
        PosCount = 0
        For s = 6 To 12
            If TeamList.Item(Team).GetDepthChart(s) > 0 Then
                If PlayerList.Item(TeamList.Item(Team).GetDepthChart(s)).Position = 3 Or PlayerList.Item(TeamList.Item(Team).GetDepthChart(s)).DepthSF Then
                    PosCount = PosCount + 1
                End If
            End If
        Next s
        If PosCount < 1 Then
            For s = 1 To 2 - PosCount
                BestRating = 0
                BestID = 0
                For K = 6 To 12
                    If TeamList.Item(Team).GetDepthChart(K) > 0 Then
                        ' Small forward candidates are at Positions 2, 4 and 5, ranked by scoring.
                        If PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).Position <> 3 And PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).Position <> 1 And Not PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).DepthSF Then
                            If PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).GetScoring(1) > BestRating Then
                                BestRating = PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).GetScoring(1)
                                BestID = PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).PlayerID
                            End If
                        End If
                    End If
                Next K
                If BestID > 0 Then
                    PlayerList.Item(BestID).DepthSF = True
                End If
            Next s
        End If
        '
        'power forward
        PosCount = 0
        For s = 6 To 12
            If TeamList.Item(Team).GetDepthChart(s) > 0 Then
                If PlayerList.Item(TeamList.Item(Team).GetDepthChart(s)).Position = 4 Or PlayerList.Item(TeamList.Item(Team).GetDepthChart(s)).DepthPF Then
                    PosCount = PosCount + 1
                End If
            End If
        Next s
        If PosCount < 1 Then
            For s = 1 To 2 - PosCount
                BestRating = 0
                BestID = 0
                For K = 6 To 12
                    If TeamList.Item(Team).GetDepthChart(K) > 0 Then
                        ' Power forward candidates are at Positions 3 and 5, ranked by scoring.
                        If PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).Position <> 4 And PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).Position > 2 And Not PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).DepthPF Then
                            If PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).GetScoring(1) > BestRating Then
                                BestRating = PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).GetScoring(1)
                                BestID = PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).PlayerID
                            End If
                        End If
                    End If
                Next K
                If BestID > 0 Then
                    PlayerList.Item(BestID).DepthPF = True
                End If
            Next s
        End If
        '
        'center
        PosCount = 0
        For s = 6 To 12
            If TeamList.Item(Team).GetDepthChart(s) > 0 Then
                If PlayerList.Item(TeamList.Item(Team).GetDepthChart(s)).Position = 5 Or PlayerList.Item(TeamList.Item(Team).GetDepthChart(s)).DepthC Then
                    PosCount = PosCount + 1
                End If
            End If
        Next s
        If PosCount < 1 Then
            For s = 1 To 2 - PosCount
                BestRating = 0
                BestID = 0
                For K = 6 To 12
                    If TeamList.Item(Team).GetDepthChart(K) > 0 Then
                        ' Center candidates are at Position 4 or have a Height of 81 or more. This
                        ' filter doesn't exclude a player flagged in the first pass, so the second
                        ' pass can choose the same player again.
                        If PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).Position = 4 Or PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).Height >= 81 Then
                            If PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).GetScoring(1) > BestRating Then
                                BestRating = PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).GetScoring(1)
                                BestID = PlayerList.Item(TeamList.Item(Team).GetDepthChart(K)).PlayerID
                            End If
                        End If
                    End If
                Next K
                If BestID > 0 Then
                    PlayerList.Item(BestID).DepthC = True
                End If
            Next s
        End If
    End Sub

    ''' <summary>
    ''' Moves a CPU team's roster toward its target size. Teams 1–32 first recall healthy inactive
    ''' players or send young players out. Any team then signs free agents while players are
    ''' missing. When nothing is missing, a team under 15 signs to cover any position without an
    ''' active player. Every move goes into TransactionList and into the Transactions table of
    ''' saves\working.pbb.
    ''' </summary>
    Private Sub FillRoster(ByRef Team As Short)
        Dim bEligible As Boolean
        Dim bFound As Boolean
        Dim bJerseyOK As Boolean
        Dim db As DAO.Database
        Dim NeedPlayers As Short
        Dim AltCredits As Integer
        Dim AltID As Short
        Dim PosCount As Short
        Dim BestCredits As Integer
        Dim s As Short
        Dim NeedPos As Short
        Dim JerseyNum As Short
        Dim PlayerValue As Integer
        Dim SignID As Short
        Dim SeasonID As Short
        Dim NumInjured As Short
        Dim MaxCredits As Integer
        Dim RecallID As Short
        Dim K As Short
        Dim L As Short
        Dim M As Short
        Dim Salary As Integer
        Dim Trans As New clsTransaction
        Dim tmpRoster As New CRosterSetup
        Dim PosNeeded(5) As Short
        Dim rs As DAO.Recordset
        Dim sAction As String
        Dim sTeamName As String
        '
        With TeamList.Item(Team)
            NumInjured = 0
            NeedPlayers = 0
            For s = 1 To 5
                ' Each position starts needing 2, and each rostered player takes one off his
                ' Position. A positive value means fewer than two at that position; this is used
                ' only for teams above 32.
                PosNeeded(s) = 2
            Next s
            'count injured players and positions on the roster
            For s = 1 To .NumPlayers
                ' A player counts as injured with TimeInjured of 10 or more or an InjuryID of 42
                ' or above. On teams 1–32, inactive players are skipped because NumInactive
                ' already removes them from the count.
                If PlayerList.Item(uRoster(s).PlayerID).TimeInjured >= 10 Or PlayerList.Item(uRoster(s).PlayerID).InjuryID >= 42 Then
                    If Team <= 32 Then
                        If Not PlayerList.Item(uRoster(s).PlayerID).Inactive Then
                            NumInjured = NumInjured + 1
                        End If
                    Else
                        NumInjured = NumInjured + 1
                    End If
                End If
                ' Reads uRoster as filled by Initialize's first load, so FillRoster has to run
                ' after that load.
                PosNeeded(PlayerList.Item(uRoster(s).PlayerID).Position) = PosNeeded(PlayerList.Item(uRoster(s).PlayerID).Position) - 1
            Next s
            'how many players are needed
            If Team <= 32 Then
                ' Teams 1–32 aim for 12 available players, meaning neither inactive nor injured.
                ' With 14 players, 1 inactive and 2 injured, 11 are available, so NeedPlayers is
                ' 1. With 15 players, none inactive and 1 injured, 14 are available, so
                ' NeedPlayers is -2, a surplus that triggers the assignments below.
                If .NumPlayers - .NumInactive - NumInjured < 12 And .NumPlayers <= 15 Then
                    NeedPlayers = 12 - .NumPlayers + .NumInactive + NumInjured
                    If .NumPlayers >= 15 And NeedPlayers < 0 Then
                        NeedPlayers = 0
                    End If
                ElseIf .NumPlayers - .NumInactive - NumInjured > 12 Then
                    NeedPlayers = 12 - .NumPlayers + .NumInactive + NumInjured
                End If
            Else
                ' Other teams aim for 12 healthy players, then add one for each position with
                ' fewer than two, capped so the roster stays at 15 or fewer. Example: 11 players
                ' with 1 injured need 2; two short positions make 4, and 11 + 4 = 15 stays within
                ' the cap.
                If .NumPlayers - NumInjured < 12 Then
                    NeedPlayers = 12 - .NumPlayers + NumInjured
                End If
                If .NumPlayers < 15 Then
                    For s = 1 To 5
                        If PosNeeded(s) > 0 Then
                            NeedPlayers = NeedPlayers + 1
                        End If
                    Next s
                    If .NumPlayers + NeedPlayers > 15 Then
                        NeedPlayers = 15 - .NumPlayers
                    End If
                End If
            End If
            '
            If Team <= 32 Then
                If NeedPlayers > 0 Then
                    'recall players from the development league
                    For M = 1 To NeedPlayers
                        ' Each pass recalls the inactive, healthy player with the highest
                        ' PlayerList Credits. MaxCredits starts at 0, so a player valued 0 or
                        ' below is never recalled. Clearing Inactive at the end keeps the same
                        ' player from being chosen twice.
                        bFound = False
                        MaxCredits = 0
                        RecallID = 0
                        For s = 1 To .NumPlayers
                            If (PlayerList.Item(uRoster(s).PlayerID).Inactive And PlayerList.Item(uRoster(s).PlayerID).TimeInjured = 0) AndAlso PlayerList.Item(uRoster(s).PlayerID).Credits > MaxCredits Then
                                MaxCredits = PlayerList.Item(uRoster(s).PlayerID).Credits
                                RecallID = PlayerList.Item(uRoster(s).PlayerID).PlayerID
                                bFound = True
                            End If
                        Next s
                        If bFound Then
                            Trans = New clsTransaction
                            sAction = ConvertPosition(PlayerList.Item(RecallID).Position) & " " & PlayerList.Item(RecallID).GetFirstName() & " " & PlayerList.Item(RecallID).GetLastName()
                            sAction = .GetTeamName() & " recall " & sAction & " from " & TeamList.Item(.AffilID).GetCityName() & " of the development league."
                            Trans.GameDate = League.GameDate
                            Trans.TeamID = .TeamID
                            Trans.Season = League.SeasonID
                            Trans.SetAction(sAction)
                            TransactionList.Add(Trans)
                            Trans = Nothing
                            ' Each recorded move opens the save database, appends one Transactions
                            ' row and closes it again. The lock limit is raised first, and True as
                            ' the second argument opens the database exclusively. ReleaseComObject
                            ' frees the DAO COM objects after they are closed.
                            DAODBEngine_definst.SetOption(SetOptionEnum.dbMaxLocksPerFile, 15000)
                            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                            rs = db.OpenRecordset("Transactions")
                            rs.AddNew()
                            rs.Fields("PlayerID").Value = PlayerList.Item(RecallID).UniqueID
                            rs.Fields("PlayerName").Value = PlayerList.Item(RecallID).GetFirstName() & " " & PlayerList.Item(RecallID).GetLastName()
                            rs.Fields("Day").Value = League.GameDate
                            rs.Fields("Season").Value = League.SeasonID
                            rs.Fields("Transaction").Value = "Recalled from " & TeamList.Item(.AffilID).GetCityName() & " of the development league (" & ConvertDate(League.GameDate) & ")"
                            rs.Fields("TeamID").Value = .TeamID
                            rs.Update()
                            rs.Close()
                            Marshal.ReleaseComObject(rs)
                            db.Close()
                            Marshal.ReleaseComObject(db)
                            'take the player off the affiliate roster
                            TeamList.Item(.AffilID).NumPlayers = TeamList.Item(.AffilID).NumPlayers - 1
                            For s = 1 To 15
                                If TeamList.Item(.AffilID).GetCurrentPlayers(s) = RecallID Then
                                    For K = s To 19
                                        TeamList.Item(.AffilID).SetCurrentPlayers(TeamList.Item(.AffilID).GetCurrentPlayers(K + 1), K)
                                    Next K
                                    TeamList.Item(.AffilID).SetCurrentPlayers(0, 20)
                                End If
                                If TeamList.Item(.AffilID).GetDepthChart(s) = RecallID Then
                                    TeamList.Item(.AffilID).SetDepthChart(0, s)
                                End If
                            Next s
                            ' The player is already in this team's CurrentPlayers, so only his
                            ' flags and NumInactive change; his InjuryID is cleared as well.
                            PlayerList.Item(RecallID).Inactive = False
                            PlayerList.Item(RecallID).InjuryID = 0
                            .NumInactive = .NumInactive - 1
                        End If
                    Next M
                ElseIf NeedPlayers < 0 And .NumInactive < 2 Then
                    'assign young players to the development league
                    For s = .NumPlayers To 10 Step -1
                        ' Walks the depth chart from slot NumPlayers down to 10, taking active
                        ' players with at most one year of experience. It continues only while the
                        ' affiliate has fewer than 15 players and NumInactive stays below 2. Those
                        ' limits, not the size of the surplus, bound how many players are
                        ' assigned.
                        If .GetDepthChart(s) > 0 AndAlso (PlayerList.Item(.GetDepthChart(s)).GetExperience(1) <= 1 And Not PlayerList.Item(.GetDepthChart(s)).Inactive) AndAlso (TeamList.Item(.AffilID).NumPlayers < 15 And .NumInactive < 2) Then
                            Trans = New clsTransaction
                            sAction = ConvertPosition(PlayerList.Item(.GetDepthChart(s)).Position) & " " & PlayerList.Item(.GetDepthChart(s)).GetFirstName() & " " & PlayerList.Item(.GetDepthChart(s)).GetLastName()
                            sAction = .GetTeamName() & " assign " & sAction & " to " & TeamList.Item(.AffilID).GetCityName() & " of the development league."
                            Trans.GameDate = League.GameDate
                            Trans.TeamID = .TeamID
                            Trans.Season = League.SeasonID
                            Trans.SetAction(sAction)
                            TransactionList.Add(Trans)
                            Trans = Nothing
                            ' Same open, append and close sequence as the recall, recording an
                            ' assignment instead.
                            DAODBEngine_definst.SetOption(SetOptionEnum.dbMaxLocksPerFile, 15000)
                            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                            rs = db.OpenRecordset("Transactions")
                            rs.AddNew()
                            rs.Fields("PlayerID").Value = PlayerList.Item(.GetDepthChart(s)).UniqueID
                            rs.Fields("PlayerName").Value = PlayerList.Item(.GetDepthChart(s)).GetFirstName() & " " & PlayerList.Item(.GetDepthChart(s)).GetLastName()
                            rs.Fields("Day").Value = League.GameDate
                            rs.Fields("Season").Value = League.SeasonID
                            rs.Fields("Transaction").Value = "Assigned to " & TeamList.Item(.AffilID).GetCityName() & " of the development league (" & ConvertDate(League.GameDate) & ")"
                            rs.Fields("TeamID").Value = .TeamID
                            rs.Update()
                            rs.Close()
                            Marshal.ReleaseComObject(rs)
                            db.Close()
                            Marshal.ReleaseComObject(db)
                            ' An assigned player stays in this team's CurrentPlayers, marked
                            ' Inactive. He is appended to the affiliate's list and takes its first
                            ' empty depth chart slot; setting K to the count ends that search.
                            .NumInactive = .NumInactive + 1
                            TeamList.Item(.AffilID).NumPlayers = TeamList.Item(.AffilID).NumPlayers + 1
                            PlayerList.Item(.GetDepthChart(s)).Inactive = True
                            TeamList.Item(.AffilID).SetCurrentPlayers(.GetDepthChart(s), TeamList.Item(.AffilID).NumPlayers)
                            For K = 1 To TeamList.Item(.AffilID).NumPlayers
                                If TeamList.Item(.AffilID).GetDepthChart(K) = 0 Then
                                    TeamList.Item(.AffilID).SetDepthChart(.GetDepthChart(s), K)
                                    K = TeamList.Item(.AffilID).NumPlayers
                                End If
                            Next K
                        End If
                    Next s
                End If
                ' Need is recomputed after the moves. Only a shortage on a roster under 15 carries
                ' on to signing; a surplus becomes 0.
                If .NumPlayers - .NumInactive - NumInjured < 12 And .NumPlayers < 15 Then
                    NeedPlayers = 12 - .NumPlayers + .NumInactive + NumInjured
                Else
                    NeedPlayers = 0
                End If
            End If
            '
            If NeedPlayers > 0 Then
                'sign free agents
                SignID = 0
                ' Each pass finds the short position again and signs at most one player, so the
                ' roster grown by one signing feeds the next pass.
                For M = 1 To NeedPlayers
                    SignID = 0
                    AltID = 0
                    BestCredits = 0
                    NeedPos = 0
                    AltCredits = 0
                    PosCount = 0
                    'find the position that is short
                    For s = 1 To .NumPlayers
                        ' A position is short when it has fewer than two active natural players
                        ' and still fewer than three after adding active players flagged for it.
                        ' Positions are checked from 1 to 5 and later ones overwrite NeedPos, so
                        ' the highest-numbered short position wins. Example: one PG plus one
                        ' flagged makes 2, so PG is short; one C plus two flagged makes 3, so C
                        ' isn't.
                        If PlayerList.Item(.GetCurrentPlayers(s)).Position = 1 And Not PlayerList.Item(.GetCurrentPlayers(s)).Inactive Then
                            PosCount = PosCount + 1
                        End If
                    Next s
                    If PosCount < 2 Then
                        For s = 1 To .NumPlayers
                            If PlayerList.Item(.GetCurrentPlayers(s)).Position <> 1 And PlayerList.Item(.GetCurrentPlayers(s)).DepthPG And Not PlayerList.Item(.GetCurrentPlayers(s)).Inactive Then
                                PosCount = PosCount + 1
                            End If
                        Next s
                        If PosCount < 3 Then
                            NeedPos = 1
                        End If
                    End If
                    PosCount = 0
                    For s = 1 To .NumPlayers
                        If PlayerList.Item(.GetCurrentPlayers(s)).Position = 2 And Not PlayerList.Item(.GetCurrentPlayers(s)).Inactive Then
                            PosCount = PosCount + 1
                        End If
                    Next s
                    If PosCount < 2 Then
                        For s = 1 To .NumPlayers
                            If PlayerList.Item(.GetCurrentPlayers(s)).Position <> 2 And PlayerList.Item(.GetCurrentPlayers(s)).DepthSG And Not PlayerList.Item(.GetCurrentPlayers(s)).Inactive Then
                                PosCount = PosCount + 1
                            End If
                        Next s
                        If PosCount < 3 Then
                            NeedPos = 2
                        End If
                    End If
                    PosCount = 0
                    For s = 1 To .NumPlayers
                        If PlayerList.Item(.GetCurrentPlayers(s)).Position = 3 And Not PlayerList.Item(.GetCurrentPlayers(s)).Inactive Then
                            PosCount = PosCount + 1
                        End If
                    Next s
                    If PosCount < 2 Then
                        For s = 1 To .NumPlayers
                            If PlayerList.Item(.GetCurrentPlayers(s)).Position <> 3 And PlayerList.Item(.GetCurrentPlayers(s)).DepthSF And Not PlayerList.Item(.GetCurrentPlayers(s)).Inactive Then
                                PosCount = PosCount + 1
                            End If
                        Next s
                        If PosCount < 3 Then
                            NeedPos = 3
                        End If
                    End If
                    PosCount = 0
                    For s = 1 To .NumPlayers
                        If PlayerList.Item(.GetCurrentPlayers(s)).Position = 4 And Not PlayerList.Item(.GetCurrentPlayers(s)).Inactive Then
                            PosCount = PosCount + 1
                        End If
                    Next s
                    If PosCount < 2 Then
                        For s = 1 To .NumPlayers
                            If PlayerList.Item(.GetCurrentPlayers(s)).Position <> 4 And PlayerList.Item(.GetCurrentPlayers(s)).DepthPF And Not PlayerList.Item(.GetCurrentPlayers(s)).Inactive Then
                                PosCount = PosCount + 1
                            End If
                        Next s
                        If PosCount < 3 Then
                            NeedPos = 4
                        End If
                    End If
                    PosCount = 0
                    For s = 1 To .NumPlayers
                        If PlayerList.Item(.GetCurrentPlayers(s)).Position = 5 And Not PlayerList.Item(.GetCurrentPlayers(s)).Inactive Then
                            PosCount = PosCount + 1
                        End If
                    Next s
                    If PosCount < 2 Then
                        For s = 1 To .NumPlayers
                            If PlayerList.Item(.GetCurrentPlayers(s)).Position <> 5 And PlayerList.Item(.GetCurrentPlayers(s)).DepthC And Not PlayerList.Item(.GetCurrentPlayers(s)).Inactive Then
                                PosCount = PosCount + 1
                            End If
                        Next s
                        If PosCount < 3 Then
                            NeedPos = 5
                        End If
                    End If
                    '
                    'find the best available player
                    If Team <= 32 Then
                        For s = 1 To PlayerList.Count
                            ' Teams 1–32 consider free agents and development-league players
                            ' (TeamID 33–48). Candidates must be healthy, have RightsHeld 0, and
                            ' be from Country 1, experienced or drafted. And binds tighter than
                            ' Or, so the team test reads TeamID 0 Or (33 to 48).
                            If (PlayerList.Item(s).TeamID = 0 Or PlayerList.Item(s).TeamID >= 33 And PlayerList.Item(s).TeamID <= 48) And PlayerList.Item(s).TimeInjured = 0 And (PlayerList.Item(s).Country = 1 Or PlayerList.Item(s).GetExperience(1) > 0 Or PlayerList.Item(s).DraftRound > 0) And PlayerList.Item(s).RightsHeld = 0 Then
                                ' When a position is needed, natural-position players compete for
                                ' SignID, and flagged players compete only for AltID. Injured
                                ' players score 0 and BestCredits starts at 0, so a pick needs a
                                ' positive value.
                                If NeedPos > 0 Then
                                    If PlayerList.Item(s).Position = NeedPos Then
                                        PlayerValue = PlayerList.Item(s).Credits
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    Else
                                        PlayerValue = 0
                                        bEligible = False
                                        If NeedPos = 1 And PlayerList.Item(s).DepthPG Then
                                            bEligible = True
                                        ElseIf NeedPos = 2 And PlayerList.Item(s).DepthSG Then
                                            bEligible = True
                                        ElseIf NeedPos = 3 And PlayerList.Item(s).DepthSF Then
                                            bEligible = True
                                        ElseIf NeedPos = 4 And PlayerList.Item(s).DepthPF Then
                                            bEligible = True
                                        ElseIf NeedPos = 5 And PlayerList.Item(s).DepthC Then
                                            bEligible = True
                                        End If
                                        If bEligible Then
                                            PlayerValue = PlayerList.Item(s).Credits
                                            If PlayerList.Item(s).InjuryID > 0 Then
                                                PlayerValue = 0
                                            End If
                                            If PlayerValue > AltCredits Then
                                                AltCredits = PlayerValue
                                                AltID = PlayerList.Item(s).PlayerID
                                            End If
                                        End If
                                    End If
                                Else
                                    PlayerValue = PlayerList.Item(s).Credits
                                    If PlayerList.Item(s).InjuryID > 0 Then
                                        PlayerValue = 0
                                    End If
                                    If PlayerValue > BestCredits Then
                                        BestCredits = PlayerValue
                                        SignID = PlayerList.Item(s).PlayerID
                                    End If
                                End If
                            End If
                        Next s
                        ' AltID is used only when no natural-position player had a positive value.
                        If SignID = 0 And NeedPos > 0 Then
                            If AltID > 0 Then
                                SignID = AltID
                            End If
                        End If
                    ElseIf Team <= 48 Then
                        For s = 1 To PlayerList.Count
                            ' Teams 33–48 take only unattached, healthy Country 1 players with up
                            ' to 8 years of experience and no rights held. The first eligible
                            ' player is seeded as SignID, so someone is signed whenever anyone
                            ' qualifies, even with no positive value.
                            If PlayerList.Item(s).TeamID = 0 And PlayerList.Item(s).TimeInjured = 0 And PlayerList.Item(s).Country = 1 And PlayerList.Item(s).GetExperience(1) <= 8 And PlayerList.Item(s).RightsHeld = 0 Then
                                If SignID = 0 Then
                                    SignID = PlayerList.Item(s).PlayerID
                                End If
                                If NeedPos > 0 Then
                                    If PlayerList.Item(s).Position = NeedPos Then
                                        PlayerValue = PlayerList.Item(s).Credits
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    ElseIf NeedPos = 1 And PlayerList.Item(s).DepthPG Then
                                        ' Here flagged players compete directly at 90 percent plus
                                        ' 1. Credits of 340 give Int(306) + 1 = 307, which beats a
                                        ' natural player at 300.
                                        PlayerValue = Int(PlayerList.Item(s).Credits * 0.9) + 1
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    ElseIf NeedPos = 2 And PlayerList.Item(s).DepthSG Then
                                        PlayerValue = Int(PlayerList.Item(s).Credits * 0.9) + 1
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    ElseIf NeedPos = 3 And PlayerList.Item(s).DepthSF Then
                                        PlayerValue = Int(PlayerList.Item(s).Credits * 0.9) + 1
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    ElseIf NeedPos = 4 And PlayerList.Item(s).DepthPF Then
                                        PlayerValue = Int(PlayerList.Item(s).Credits * 0.9) + 1
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    ElseIf NeedPos = 5 And PlayerList.Item(s).DepthC Then
                                        PlayerValue = Int(PlayerList.Item(s).Credits * 0.9) + 1
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    Else
                                        PlayerValue = 0
                                    End If
                                Else
                                    PlayerValue = PlayerList.Item(s).Credits
                                    If PlayerList.Item(s).InjuryID > 0 Then
                                        PlayerValue = 0
                                    End If
                                    If PlayerValue > BestCredits Then
                                        BestCredits = PlayerValue
                                        SignID = PlayerList.Item(s).PlayerID
                                    End If
                                End If
                            End If
                        Next s
                    ElseIf Team <= 120 Then
                        For s = 1 To PlayerList.Count
                            ' Teams above 48 take unattached, healthy players from the team's own
                            ' Country, or from Country 1 when valued at 200 or less (And binds
                            ' tighter than Or). Same-country players count 1.5 times, so 200
                            ' becomes 300 and beats an outsider at 250.
                            If PlayerList.Item(s).TeamID = 0 And PlayerList.Item(s).TimeInjured = 0 And (PlayerList.Item(s).Country = .Country Or PlayerList.Item(s).Country = 1 And PlayerList.Item(s).Credits <= 200) Then
                                If SignID = 0 Then
                                    SignID = PlayerList.Item(s).PlayerID
                                End If
                                If NeedPos > 0 Then
                                    If PlayerList.Item(s).Position = NeedPos Then
                                        PlayerValue = PlayerList.Item(s).Credits
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerList.Item(s).Country = .Country Then
                                            PlayerValue = Int(PlayerValue * 1.5)
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    ElseIf NeedPos = 1 And PlayerList.Item(s).DepthPG Then
                                        PlayerValue = Int(PlayerList.Item(s).Credits * 0.9) + 1
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerList.Item(s).Country = .Country Then
                                            PlayerValue = Int(PlayerValue * 1.5)
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    ElseIf NeedPos = 2 And PlayerList.Item(s).DepthSG Then
                                        PlayerValue = Int(PlayerList.Item(s).Credits * 0.9) + 1
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerList.Item(s).Country = .Country Then
                                            PlayerValue = Int(PlayerValue * 1.5)
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    ElseIf NeedPos = 3 And PlayerList.Item(s).DepthSF Then
                                        PlayerValue = Int(PlayerList.Item(s).Credits * 0.9) + 1
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerList.Item(s).Country = .Country Then
                                            PlayerValue = Int(PlayerValue * 1.5)
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    ElseIf NeedPos = 4 And PlayerList.Item(s).DepthPF Then
                                        PlayerValue = Int(PlayerList.Item(s).Credits * 0.9) + 1
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerList.Item(s).Country = .Country Then
                                            PlayerValue = Int(PlayerValue * 1.5)
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    ElseIf NeedPos = 5 And PlayerList.Item(s).DepthC Then
                                        PlayerValue = Int(PlayerList.Item(s).Credits * 0.9) + 1
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerList.Item(s).Country = .Country Then
                                            PlayerValue = Int(PlayerValue * 1.5)
                                        End If
                                        If PlayerValue > BestCredits Then
                                            BestCredits = PlayerValue
                                            SignID = PlayerList.Item(s).PlayerID
                                        End If
                                    Else
                                        PlayerValue = 0
                                    End If
                                Else
                                    PlayerValue = PlayerList.Item(s).Credits
                                    If PlayerList.Item(s).InjuryID > 0 Then
                                        PlayerValue = 0
                                    End If
                                    If PlayerList.Item(s).Country = .Country Then
                                        PlayerValue = Int(PlayerValue * 1.5)
                                    End If
                                    If PlayerValue > BestCredits Then
                                        BestCredits = PlayerValue
                                        SignID = PlayerList.Item(s).PlayerID
                                    End If
                                End If
                            End If
                        Next s
                    End If
                    '
                    If .NumPlayers < 15 And SignID > 0 Then
                        ' Signing needs a roster under 15. Team IDs above 120 never set SignID, so
                        ' they never sign here. A player taken from a development team is first
                        ' removed from that roster the same way as a recall.
                        If PlayerList.Item(SignID).TeamID >= 33 And PlayerList.Item(SignID).TeamID <= 48 Then
                            'take the player off the development league roster
                            TeamList.Item(PlayerList.Item(SignID).TeamID).NumPlayers = TeamList.Item(PlayerList.Item(SignID).TeamID).NumPlayers - 1
                            For L = 1 To 15
                                If TeamList.Item(PlayerList.Item(SignID).TeamID).GetCurrentPlayers(L) = SignID Then
                                    For K = L To 19
                                        TeamList.Item(PlayerList.Item(SignID).TeamID).SetCurrentPlayers(TeamList.Item(PlayerList.Item(SignID).TeamID).GetCurrentPlayers(K + 1), K)
                                    Next K
                                    TeamList.Item(PlayerList.Item(SignID).TeamID).SetCurrentPlayers(0, 20)
                                End If
                                If TeamList.Item(PlayerList.Item(SignID).TeamID).GetDepthChart(L) = SignID Then
                                    TeamList.Item(PlayerList.Item(SignID).TeamID).SetDepthChart(0, L)
                                End If
                            Next L
                        End If
                        ' One-year deal: the league minimum by experience for teams 1–32, and a
                        ' fixed 35000 or 50000 otherwise. The player then can't be traded for 30
                        ' days.
                        PlayerList.Item(SignID).TeamID = Team
                        PlayerList.Item(SignID).ContractYears = 1
                        PlayerList.Item(SignID).ContractYearsLeft = 1
                        If Team <= 32 Then
                            Salary = League.GetLeagueMin(CShort(PlayerList.Item(SignID).GetExperience(1)))
                        ElseIf Team <= 48 Then
                            Salary = 35000
                        ElseIf Team <= 120 Then
                            Salary = 50000
                        End If
                        PlayerList.Item(SignID).SetContractYear(Salary, 1)
                        PlayerList.Item(SignID).ThirtyDayNoTrade = True
                        PlayerList.Item(SignID).DaysLeftUntilTradeable = 30
                        If .TeamID <= 48 Then
                            sTeamName = .GetTeamName()
                        Else
                            sTeamName = .GetCityName()
                        End If
                        SeasonID = League.SeasonID
                        .NumPlayers = .NumPlayers + 1
                        .SetCurrentPlayers(SignID, .NumPlayers)
                        ' CapStatus becomes the league cap minus salary for teams 1–32 and 420000
                        ' minus salary for teams 33–48; it is left unchanged for other teams.
                        .TeamSalary = .TeamSalary + Salary
                        If Team <= 32 Then
                            .CapStatus = League.SalaryCap - .TeamSalary
                        ElseIf Team <= 48 Then
                            .CapStatus = 420000 - .TeamSalary
                        End If
                        'pick a free jersey number
                        bJerseyOK = False
                        ' Jersey numbers are drawn by position until JerseyCheck accepts one: 1–25
                        ' for positions 1 and 2, 15–44 for 3, 30–54 for 4 and 40–54 for 5.
                        Do While Not bJerseyOK
                            If PlayerList.Item(SignID).Position = 1 Then
                                JerseyNum = Int(25 * Rnd()) + 1
                            ElseIf PlayerList.Item(SignID).Position = 2 Then
                                JerseyNum = Int(25 * Rnd()) + 1
                            ElseIf PlayerList.Item(SignID).Position = 3 Then
                                JerseyNum = Int(30 * Rnd()) + 15
                            ElseIf PlayerList.Item(SignID).Position = 4 Then
                                JerseyNum = Int(25 * Rnd()) + 30
                            ElseIf PlayerList.Item(SignID).Position = 5 Then
                                JerseyNum = Int(15 * Rnd()) + 40
                            End If
                            bJerseyOK = JerseyCheck(Team, JerseyNum)
                        Loop
                        PlayerList.Item(SignID).JerseyNum = JerseyNum
                        Trans = New clsTransaction
                        sAction = ConvertPosition(PlayerList.Item(SignID).Position) & " " & PlayerList.Item(SignID).GetFirstName() & " " & PlayerList.Item(SignID).GetLastName()
                        Trans.Season = League.SeasonID
                        Trans.GameDate = League.GameDate
                        Trans.TeamID = Team
                        ' The in-memory transaction uses the team name for IDs up to 48 and the
                        ' city name above that.
                        Trans.SetAction(sTeamName & " sign free agent " & sAction)
                        TransactionList.Add(Trans)
                        Trans = Nothing
                        ' Same open, append and close sequence for the signing; the stored text
                        ' uses "the" plus the team name for IDs up to 48 and the city name
                        ' otherwise.
                        DAODBEngine_definst.SetOption(SetOptionEnum.dbMaxLocksPerFile, 15000)
                        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                        rs = db.OpenRecordset("Transactions")
                        rs.AddNew()
                        rs.Fields("PlayerID").Value = PlayerList.Item(SignID).UniqueID
                        rs.Fields("PlayerName").Value = PlayerList.Item(SignID).GetFirstName() & " " & PlayerList.Item(SignID).GetLastName()
                        rs.Fields("Day").Value = League.GameDate
                        rs.Fields("Season").Value = League.SeasonID
                        If .TeamID <= 48 Then
                            rs.Fields("Transaction").Value = "Signed by the " & .GetTeamName() & " as a free agent (" & ConvertDate(League.GameDate) & ")"
                        Else
                            rs.Fields("Transaction").Value = "Signed by " & .GetCityName() & " as a free agent (" & ConvertDate(League.GameDate) & ")"
                        End If
                        rs.Fields("TeamID").Value = .TeamID
                        rs.Update()
                        rs.Close()
                        Marshal.ReleaseComObject(rs)
                        db.Close()
                        Marshal.ReleaseComObject(db)
                    End If
                Next M
            ' When nothing is missing but the roster is under 15, positions are checked from 5
            ' down to 1. One player is signed for each position with no active natural player,
            ' stopping at 15.
            ElseIf .NumPlayers < 15 Then
                'make sure every position has at least one active player
                For M = 5 To 1 Step -1
                    If .NumPlayers >= 15 Then
                        Exit For
                    End If
                    SignID = 0
                    AltID = 0
                    BestCredits = 0
                    NeedPos = 0
                    AltCredits = 0
                    PosCount = 0
                    For s = 1 To .NumPlayers
                        If PlayerList.Item(.GetCurrentPlayers(s)).Position = M And Not PlayerList.Item(.GetCurrentPlayers(s)).Inactive Then
                            PosCount = PosCount + 1
                        End If
                    Next s
                    ' Only a position with no active natural player counts as needed here; flagged
                    ' players don't cover it.
                    If PosCount < 1 Then
                        NeedPos = M
                    End If
                    If Team <= 32 And NeedPos > 0 Then
                        For s = 1 To PlayerList.Count
                            ' Same pool as the main signing for teams 1–32, except that RightsHeld
                            ' and draft round aren't checked. Natural-position candidates also
                            ' keep their value even with an InjuryID.
                            If (PlayerList.Item(s).TeamID = 0 Or PlayerList.Item(s).TeamID >= 33 And PlayerList.Item(s).TeamID <= 48) And PlayerList.Item(s).TimeInjured = 0 And (PlayerList.Item(s).Country = 1 Or PlayerList.Item(s).GetExperience(1) > 0) Then
                                If PlayerList.Item(s).Position = NeedPos Then
                                    PlayerValue = PlayerList.Item(s).Credits
                                    If PlayerValue > BestCredits Then
                                        BestCredits = PlayerValue
                                        SignID = PlayerList.Item(s).PlayerID
                                    End If
                                Else
                                    PlayerValue = 0
                                    bEligible = False
                                    If NeedPos = 1 And PlayerList.Item(s).DepthPG Then
                                        bEligible = True
                                    ElseIf NeedPos = 2 And PlayerList.Item(s).DepthSG Then
                                        bEligible = True
                                    ElseIf NeedPos = 3 And PlayerList.Item(s).DepthSF Then
                                        bEligible = True
                                    ElseIf NeedPos = 4 And PlayerList.Item(s).DepthPF Then
                                        bEligible = True
                                    ElseIf NeedPos = 5 And PlayerList.Item(s).DepthC Then
                                        bEligible = True
                                    End If
                                    If bEligible Then
                                        PlayerValue = PlayerList.Item(s).Credits
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerValue > AltCredits Then
                                            AltCredits = PlayerValue
                                            AltID = PlayerList.Item(s).PlayerID
                                        End If
                                    End If
                                End If
                            End If
                        Next s
                        If SignID = 0 And NeedPos > 0 Then
                            If AltID > 0 Then
                                SignID = AltID
                            End If
                        End If
                    ElseIf Team <= 48 And NeedPos > 0 Then
                        For s = 1 To PlayerList.Count
                            ' Teams 33–48 here allow up to 6 years of experience and don't check
                            ' RightsHeld. Unlike the main signing, flagged players are only a
                            ' fallback.
                            If PlayerList.Item(s).TeamID = 0 And PlayerList.Item(s).TimeInjured = 0 And PlayerList.Item(s).Country = 1 And PlayerList.Item(s).GetExperience(1) <= 6 Then
                                If PlayerList.Item(s).Position = NeedPos Then
                                    PlayerValue = PlayerList.Item(s).Credits
                                    If PlayerValue > BestCredits Then
                                        BestCredits = PlayerValue
                                        SignID = PlayerList.Item(s).PlayerID
                                    End If
                                Else
                                    PlayerValue = 0
                                    bEligible = False
                                    If NeedPos = 1 And PlayerList.Item(s).DepthPG Then
                                        bEligible = True
                                    ElseIf NeedPos = 2 And PlayerList.Item(s).DepthSG Then
                                        bEligible = True
                                    ElseIf NeedPos = 3 And PlayerList.Item(s).DepthSF Then
                                        bEligible = True
                                    ElseIf NeedPos = 4 And PlayerList.Item(s).DepthPF Then
                                        bEligible = True
                                    ElseIf NeedPos = 5 And PlayerList.Item(s).DepthC Then
                                        bEligible = True
                                    End If
                                    If bEligible Then
                                        PlayerValue = PlayerList.Item(s).Credits
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerValue > AltCredits Then
                                            AltCredits = PlayerValue
                                            AltID = PlayerList.Item(s).PlayerID
                                        End If
                                    End If
                                End If
                            End If
                        Next s
                        If SignID = 0 And NeedPos > 0 Then
                            If AltID > 0 Then
                                SignID = AltID
                            End If
                        End If
                    ElseIf Team <= 120 And NeedPos > 0 Then
                        For s = 1 To PlayerList.Count
                            ' Teams above 48 accept Country 1 or the team's own Country, with no
                            ' value cap and no same-country bonus.
                            If PlayerList.Item(s).TeamID = 0 And PlayerList.Item(s).TimeInjured = 0 And (PlayerList.Item(s).Country = 1 Or PlayerList.Item(s).Country = .Country) Then
                                If PlayerList.Item(s).Position = NeedPos Then
                                    PlayerValue = PlayerList.Item(s).Credits
                                    If PlayerValue > BestCredits Then
                                        BestCredits = PlayerValue
                                        SignID = PlayerList.Item(s).PlayerID
                                    End If
                                Else
                                    PlayerValue = 0
                                    bEligible = False
                                    If NeedPos = 1 And PlayerList.Item(s).DepthPG Then
                                        bEligible = True
                                    ElseIf NeedPos = 2 And PlayerList.Item(s).DepthSG Then
                                        bEligible = True
                                    ElseIf NeedPos = 3 And PlayerList.Item(s).DepthSF Then
                                        bEligible = True
                                    ElseIf NeedPos = 4 And PlayerList.Item(s).DepthPF Then
                                        bEligible = True
                                    ElseIf NeedPos = 5 And PlayerList.Item(s).DepthC Then
                                        bEligible = True
                                    End If
                                    If bEligible Then
                                        PlayerValue = PlayerList.Item(s).Credits
                                        If PlayerList.Item(s).InjuryID > 0 Then
                                            PlayerValue = 0
                                        End If
                                        If PlayerValue > AltCredits Then
                                            AltCredits = PlayerValue
                                            AltID = PlayerList.Item(s).PlayerID
                                        End If
                                    End If
                                End If
                            End If
                        Next s
                        If SignID = 0 And NeedPos > 0 Then
                            If AltID > 0 Then
                                SignID = AltID
                            End If
                        End If
                    End If
                    '
                    If SignID > 0 Then
                        ' Same signing steps as above; the 15-player limit is checked at the top
                        ' of the loop instead.
                        If PlayerList.Item(SignID).TeamID >= 33 And PlayerList.Item(SignID).TeamID <= 48 Then
                            'take the player off the development league roster
                            TeamList.Item(PlayerList.Item(SignID).TeamID).NumPlayers = TeamList.Item(PlayerList.Item(SignID).TeamID).NumPlayers - 1
                            For L = 1 To 15
                                If TeamList.Item(PlayerList.Item(SignID).TeamID).GetCurrentPlayers(L) = SignID Then
                                    For K = L To 19
                                        TeamList.Item(PlayerList.Item(SignID).TeamID).SetCurrentPlayers(TeamList.Item(PlayerList.Item(SignID).TeamID).GetCurrentPlayers(K + 1), K)
                                    Next K
                                    TeamList.Item(PlayerList.Item(SignID).TeamID).SetCurrentPlayers(0, 20)
                                End If
                                If TeamList.Item(PlayerList.Item(SignID).TeamID).GetDepthChart(L) = SignID Then
                                    TeamList.Item(PlayerList.Item(SignID).TeamID).SetDepthChart(0, L)
                                End If
                            Next L
                        End If
                        PlayerList.Item(SignID).TeamID = Team
                        PlayerList.Item(SignID).ContractYears = 1
                        PlayerList.Item(SignID).ContractYearsLeft = 1
                        If Team <= 32 Then
                            Salary = League.GetLeagueMin(CShort(PlayerList.Item(SignID).GetExperience(1)))
                        ElseIf Team <= 48 Then
                            Salary = 35000
                        ElseIf Team <= 120 Then
                            Salary = 50000
                        End If
                        PlayerList.Item(SignID).SetContractYear(Salary, 1)
                        PlayerList.Item(SignID).ThirtyDayNoTrade = True
                        PlayerList.Item(SignID).DaysLeftUntilTradeable = 30
                        If .TeamID <= 48 Then
                            sTeamName = .GetTeamName()
                        Else
                            sTeamName = .GetCityName()
                        End If
                        SeasonID = League.SeasonID
                        .NumPlayers = .NumPlayers + 1
                        .SetCurrentPlayers(SignID, .NumPlayers)
                        .TeamSalary = .TeamSalary + Salary
                        If Team <= 32 Then
                            .CapStatus = League.SalaryCap - .TeamSalary
                        ElseIf Team <= 48 Then
                            .CapStatus = 420000 - .TeamSalary
                        End If
                        'pick a free jersey number
                        bJerseyOK = False
                        Do While Not bJerseyOK
                            If PlayerList.Item(SignID).Position = 1 Then
                                JerseyNum = Int(25 * Rnd()) + 1
                            ElseIf PlayerList.Item(SignID).Position = 2 Then
                                JerseyNum = Int(25 * Rnd()) + 1
                            ElseIf PlayerList.Item(SignID).Position = 3 Then
                                JerseyNum = Int(30 * Rnd()) + 15
                            ElseIf PlayerList.Item(SignID).Position = 4 Then
                                JerseyNum = Int(25 * Rnd()) + 30
                            ElseIf PlayerList.Item(SignID).Position = 5 Then
                                JerseyNum = Int(15 * Rnd()) + 40
                            End If
                            bJerseyOK = JerseyCheck(Team, JerseyNum)
                        Loop
                        PlayerList.Item(SignID).JerseyNum = JerseyNum
                        Trans = New clsTransaction
                        sAction = ConvertPosition(PlayerList.Item(SignID).Position) & " " & PlayerList.Item(SignID).GetFirstName() & " " & PlayerList.Item(SignID).GetLastName()
                        Trans.Season = League.SeasonID
                        Trans.GameDate = League.GameDate
                        Trans.TeamID = Team
                        Trans.SetAction(sTeamName & " sign free agent " & sAction)
                        TransactionList.Add(Trans)
                        Trans = Nothing
                        DAODBEngine_definst.SetOption(SetOptionEnum.dbMaxLocksPerFile, 15000)
                        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                        rs = db.OpenRecordset("Transactions")
                        rs.AddNew()
                        rs.Fields("PlayerID").Value = PlayerList.Item(SignID).UniqueID
                        rs.Fields("PlayerName").Value = PlayerList.Item(SignID).GetFirstName() & " " & PlayerList.Item(SignID).GetLastName()
                        rs.Fields("Day").Value = League.GameDate
                        rs.Fields("Season").Value = League.SeasonID
                        If .TeamID <= 48 Then
                            rs.Fields("Transaction").Value = "Signed by the " & .GetTeamName() & " as a free agent (" & ConvertDate(League.GameDate) & ")"
                        Else
                            rs.Fields("Transaction").Value = "Signed by " & .GetCityName() & " as a free agent (" & ConvertDate(League.GameDate) & ")"
                        End If
                        rs.Fields("TeamID").Value = .TeamID
                        rs.Update()
                        rs.Close()
                        Marshal.ReleaseComObject(rs)
                        db.Close()
                        Marshal.ReleaseComObject(db)
                    End If
                Next M
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the team's 5 × 26 substitution matrix (position by slot) from its current depth
    ''' chart. Slots 1–24 are filled by value, slot 25 copies slot 1, and slot 26 is built from the
    ''' end of the bench. It reads only TeamList and PlayerList, so it also works on its own after
    ''' the depth chart has been edited.
    ''' </summary>
    Public Sub UpdateSubMatrix(ByRef intTeam As Short)
        'rebuilds the substitution matrix from the depth chart
        Dim Flag As Boolean
        ' Indexes 1–3 hold the guard and forward candidates for the ball-handler sort; index 4 is
        ' swap space.
        Dim THandling(4) As Short
        Dim S As Short
        Dim SubCredits As Short
        Dim TPlayerID(4) As Short
        Dim J As Short
        Dim Players As Short
        Dim Position As Short

        'reset the submatrix
        For S = 1 To 5
            For J = 1 To 26
                ' SetSubMatrix takes value, position (1–5) and slot (1–26); GetSubMatrix takes
                ' position, then slot. Clearing all 26 slots first means any entry not written
                ' below stays 0.
                TeamList.Item(intTeam).SetSubMatrix(0, S, J)
            Next J
        Next S
        'set all subs to eligible for expansion teams
        If intTeam > 48 Then
            For S = 1 To 5
                ' Team IDs above 48 get 1000 in slots 6, 12, 18 and 24 of every position. Because
                ' those entries aren't 0, every later fill that looks for an empty entry skips
                ' them.
                TeamList.Item(intTeam).SetSubMatrix(1000, S, 6)
                TeamList.Item(intTeam).SetSubMatrix(1000, S, 12)
                TeamList.Item(intTeam).SetSubMatrix(1000, S, 18)
                TeamList.Item(intTeam).SetSubMatrix(1000, S, 24)
            Next S
        End If

        'fill in starters
        If TeamList.Item(intTeam).GetDepthChart(1) > 0 Then
            ' Starters claim their slots first through SetSubRating, so their credit tier decides
            ' which slots are left for the bench.
            Call SetSubRating(intTeam, TeamList.Item(intTeam).GetDepthChart(1), 1)
        End If
        If TeamList.Item(intTeam).GetDepthChart(2) > 0 Then
            Call SetSubRating(intTeam, TeamList.Item(intTeam).GetDepthChart(2), 2)
        End If
        If TeamList.Item(intTeam).GetDepthChart(3) > 0 Then
            Call SetSubRating(intTeam, TeamList.Item(intTeam).GetDepthChart(3), 3)
        End If
        If TeamList.Item(intTeam).GetDepthChart(4) > 0 Then
            Call SetSubRating(intTeam, TeamList.Item(intTeam).GetDepthChart(4), 4)
        End If
        If TeamList.Item(intTeam).GetDepthChart(5) > 0 Then
            Call SetSubRating(intTeam, TeamList.Item(intTeam).GetDepthChart(5), 5)
        End If
        'fill in subs
        For S = 6 To 12
            If TeamList.Item(intTeam).GetDepthChart(S) > 0 Then
                ' A bench player's budget is his SetSubCredits tier, and each slot taken costs 2,
                ' so a tier of 20 buys up to 10 slots. He fills empty slots at his own position
                ' first, then at each flagged position in PG-to-C order.
                SubCredits = SetSubCredits(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).Credits, intTeam, TeamList.Item(intTeam).GetDepthChart(S))
                For J = 1 To 24
                    If TeamList.Item(intTeam).GetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).Position, J) = 0 AndAlso SubCredits > 0 Then
                        TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).Position, J)
                        SubCredits = SubCredits - 2
                    End If
                Next J
                'set to other positions (point guard)
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthPG Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(1, J) = 0 AndAlso SubCredits > 0 Then
                            ' Flag blocks a slot where this player already appears at another
                            ' position.
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 1, J)
                                SubCredits = SubCredits - 2
                            End If
                        End If
                    Next J
                End If
                'set to other positions (shooting guard)
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthSG Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(2, J) = 0 AndAlso SubCredits > 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 2, J)
                                SubCredits = SubCredits - 2
                            End If
                        End If
                    Next J
                End If

                'set to other positions (small forward)
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthSF Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(3, J) = 0 AndAlso SubCredits > 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 3, J)
                                SubCredits = SubCredits - 2
                            End If
                        End If
                    Next J
                End If
                'set to other positions (power forward)
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthPF Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(4, J) = 0 AndAlso SubCredits > 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 4, J)
                                SubCredits = SubCredits - 2
                            End If
                        End If
                    Next J
                End If
                'set to other positions (center)
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthC Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(5, J) = 0 AndAlso SubCredits > 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 5, J)
                                SubCredits = SubCredits - 2
                            End If
                        End If
                    Next J
                End If

                '
                'slots are filled based on credits still available
                If SubCredits > 0 Then
                    Position = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).Position
                    For J = 1 To 24
                        If SubCredits > 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                If PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(Position, J)).DepthPG And (Position <> 1) And TeamList.Item(intTeam).GetSubMatrix(1, J) = 0 Then
                                    TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetSubMatrix(Position, J), 1, J)
                                    TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, Position, J)
                                    SubCredits = SubCredits - 2
                                ElseIf PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(Position, J)).DepthSG And (Position <> 2) And TeamList.Item(intTeam).GetSubMatrix(2, J) = 0 Then
                                    TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetSubMatrix(Position, J), 2, J)
                                    TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, Position, J)
                                    SubCredits = SubCredits - 2
                                ElseIf PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(Position, J)).DepthSF And (Position <> 3) And TeamList.Item(intTeam).GetSubMatrix(3, J) = 0 Then
                                    TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetSubMatrix(Position, J), 3, J)
                                    TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, Position, J)
                                    SubCredits = SubCredits - 2
                                ElseIf PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(Position, J)).DepthPF And (Position <> 4) And TeamList.Item(intTeam).GetSubMatrix(4, J) = 0 Then
                                    TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetSubMatrix(Position, J), 4, J)
                                    TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, Position, J)
                                    SubCredits = SubCredits - 2
                                ElseIf PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(Position, J)).DepthC And (Position <> 5) And TeamList.Item(intTeam).GetSubMatrix(5, J) = 0 Then
                                    TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetSubMatrix(Position, J), 5, J)
                                    TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, Position, J)
                                    SubCredits = SubCredits - 2
                                End If
                            End If
                        End If
                    Next J
                End If
            End If
        Next S

        'fill the open slots with the starters
        For S = 1 To 5
            ' Starters take any slot still open, at their own position and then at flagged
            ' positions, with no budget limit. Slots the bench didn't claim therefore go to
            ' starters.
            If TeamList.Item(intTeam).GetDepthChart(S) > 0 Then
                For J = 1 To 24
                    If TeamList.Item(intTeam).GetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).Position, J) = 0 Then
                        Flag = True
                        For Players = 1 To 5
                            If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                Flag = False
                            End If
                        Next Players
                        '
                        If Flag Then
                            TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).Position, J)
                        End If
                    End If
                Next J
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthPG Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(1, J) = 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 1, J)
                            End If
                        End If
                    Next J
                End If
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthSG Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(2, J) = 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 2, J)
                            End If
                        End If
                    Next J
                End If
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthSF Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(3, J) = 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 3, J)
                            End If
                        End If
                    Next J
                End If
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthPF Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(4, J) = 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 4, J)
                            End If
                        End If
                    Next J
                End If
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthC Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(5, J) = 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 5, J)
                            End If
                        End If
                    Next J
                End If
            End If
        Next S

        'fill the remaining open slots with the subs at their other positions
        For S = 6 To 12
            ' Bench players then fill what remains at their flagged positions, also without a
            ' budget; any entry still empty stays 0.
            If TeamList.Item(intTeam).GetDepthChart(S) > 0 Then
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthPG Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(1, J) = 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 1, J)
                            End If
                        End If
                    Next J
                End If
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthSG Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(2, J) = 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 2, J)
                            End If
                        End If
                    Next J
                End If
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthSF Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(3, J) = 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 3, J)
                            End If
                        End If
                    Next J
                End If
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthPF Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(4, J) = 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 4, J)
                            End If
                        End If
                    Next J
                End If
                If PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).DepthC Then
                    For J = 1 To 24
                        If TeamList.Item(intTeam).GetSubMatrix(5, J) = 0 Then
                            Flag = True
                            For Players = 1 To 5
                                If TeamList.Item(intTeam).GetSubMatrix(Players, J) = PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID Then
                                    Flag = False
                                End If
                            Next Players
                            '
                            If Flag Then
                                TeamList.Item(intTeam).SetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(S)).PlayerID, 5, J)
                            End If
                        End If
                    Next J
                End If
            End If
        Next S
        'slot 25 repeats the starting lineup
        For S = 1 To 5
            ' Slot 25 copies whatever slot 1 holds at this point; the CPU adjustment below runs
            ' over all 26 slots and can still reorder its guard and forward entries.
            TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetSubMatrix(S, 1), S, 25)
        Next S
        'slot 26 uses the end of the bench
        For J = 12 To 1 Step -1
            ' The bench is taken from slot 12 back to 1, so the deepest players claim slot 26
            ' first. A player whose position is taken tries his flagged positions in PG-to-C
            ' order, and setting S to 5 stops after one placement.
            If TeamList.Item(intTeam).GetDepthChart(J) > 0 Then
                If TeamList.Item(intTeam).GetSubMatrix(PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(J)).Position, 26) = 0 Then
                    TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetDepthChart(J), PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(J)).Position, 26)
                Else
                    'position is taken, look for another position the player can play
                    For S = 1 To 5
                        If (S = 1 And PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(J)).DepthPG) Then
                            If TeamList.Item(intTeam).GetSubMatrix(S, 26) = 0 Then
                                TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetDepthChart(J), S, 26)
                                S = 5
                            End If
                        ElseIf (S = 2 And PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(J)).DepthSG) Then
                            If TeamList.Item(intTeam).GetSubMatrix(S, 26) = 0 Then
                                TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetDepthChart(J), S, 26)
                                S = 5
                            End If
                        ElseIf (S = 3 And PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(J)).DepthSF) Then
                            If TeamList.Item(intTeam).GetSubMatrix(S, 26) = 0 Then
                                TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetDepthChart(J), S, 26)
                                S = 5
                            End If
                        ElseIf (S = 4 And PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(J)).DepthPF) Then
                            If TeamList.Item(intTeam).GetSubMatrix(S, 26) = 0 Then
                                TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetDepthChart(J), S, 26)
                                S = 5
                            End If
                        ElseIf (S = 5 And PlayerList.Item(TeamList.Item(intTeam).GetDepthChart(J)).DepthC) Then
                            If TeamList.Item(intTeam).GetSubMatrix(S, 26) = 0 Then
                                TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetDepthChart(J), S, 26)
                                S = 5
                            End If
                        End If
                    Next S
                End If
            End If
        Next J
        'fill any position still open in slot 26
        For S = 1 To 5
            ' A position still open in slot 26 takes the deepest player not already in that slot,
            ' regardless of his position; setting J to 1 ends the search.
            If TeamList.Item(intTeam).GetSubMatrix(S, 26) = 0 Then
                For J = 12 To 1 Step -1
                    If TeamList.Item(intTeam).GetDepthChart(J) > 0 Then
                        Flag = True
                        For Players = 1 To 5
                            If TeamList.Item(intTeam).GetSubMatrix(Players, 26) = TeamList.Item(intTeam).GetDepthChart(J) Then
                                Flag = False
                            End If
                        Next Players
                        If Flag Then
                            TeamList.Item(intTeam).SetSubMatrix(TeamList.Item(intTeam).GetDepthChart(J), S, 26)
                            J = 1
                        End If
                    End If
                Next J
            End If
        Next S
        '
        'adjust cpu teams to cpu depth chart
        Flag = False
        ' Same human test as SetSubCredits: a human GM outside LocalMode, or a human head coach in
        ' LocalMode. Only teams that fail both get the ball-handler adjustment.
        If TeamList.Item(intTeam).GMID > 0 Then
            If Not League.LocalMode And NonPlayerList.Item(TeamList.Item(intTeam).GMID).IsHuman Then
                Flag = True
            End If
        End If
        If TeamList.Item(intTeam).GetCoachID(1) > 0 Then
            If League.LocalMode And NonPlayerList.Item(TeamList.Item(intTeam).GetCoachID(1)).IsHuman Then
                Flag = True
            End If
        End If
        If Not Flag Then
            For S = 1 To 26
                'get best ball handler at the point
                If TeamList.Item(intTeam).GetSubMatrix(1, S) > 0 Then
                    ' The three guard and forward spots are re-ranked only when slot S has a
                    ' non-point guard at the point with handling under 60.
                    If PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(1, S)).Position > 1 Then
                        If PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(1, S)).GetHandling(1) < 60 Then
                            If PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(1, S)).Position >= 3 Then
                                ' Players at Position 3 and up lose 10 handling for this ranking.
                                ' An empty spot ranks 0, so it sorts last.
                                THandling(1) = PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(1, S)).GetHandling(1) - 10
                            Else
                                THandling(1) = PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(1, S)).GetHandling(1) + 0
                            End If
                            TPlayerID(1) = TeamList.Item(intTeam).GetSubMatrix(1, S)
                            'repeat for shooting guard
                            If TeamList.Item(intTeam).GetSubMatrix(2, S) > 0 Then
                                If PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(2, S)).Position >= 3 Then
                                    THandling(2) = PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(2, S)).GetHandling(1) - 10
                                Else
                                    THandling(2) = PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(2, S)).GetHandling(1)
                                End If
                                TPlayerID(2) = TeamList.Item(intTeam).GetSubMatrix(2, S)
                            Else
                                THandling(2) = 0
                                TPlayerID(2) = 0
                            End If
                            'repeat for small forward
                            If TeamList.Item(intTeam).GetSubMatrix(3, S) > 0 Then
                                If PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(3, S)).Position >= 3 Then
                                    THandling(3) = PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(3, S)).GetHandling(1) - 10
                                Else
                                    THandling(3) = PlayerList.Item(TeamList.Item(intTeam).GetSubMatrix(3, S)).GetHandling(1)
                                End If
                                TPlayerID(3) = TeamList.Item(intTeam).GetSubMatrix(3, S)
                            Else
                                THandling(3) = 0
                                TPlayerID(3) = 0
                            End If
                            'sort for best ball handler
                            For J = 1 To 3
                                ' Descending exchange sort of three entries; the best handler then
                                ' goes to PG, the next to SG and the third to SF. Worked example:
                                ' an SG with 55 at PG, an SF with 70 (ranked 60) at SG and an SF
                                ' with 50 (ranked 40) at SF give the order 60, 55, 40, so the
                                ' 70-handling forward moves to the point.
                                For Players = J + 1 To 3
                                    If THandling(J) < THandling(Players) Then
                                        THandling(4) = THandling(J)
                                        TPlayerID(4) = TPlayerID(J)
                                        THandling(J) = THandling(Players)
                                        TPlayerID(J) = TPlayerID(Players)
                                        THandling(Players) = THandling(4)
                                        TPlayerID(Players) = TPlayerID(4)
                                    End If
                                Next Players
                            Next J
                            'set depths
                            For J = 1 To 3
                                ' Writes the sorted players back to positions 1–3 of slot S.
                                TeamList.Item(intTeam).SetSubMatrix(TPlayerID(J), J, S)
                            Next J
                        End If
                    End If
                End If
            Next S
            'if (1,1) not 1 then new starters =, order cpu depth chart
            If TeamList.Item(intTeam).GetSubMatrix(1, 1) <> TeamList.Item(intTeam).GetDepthChart(1) Then
                ' If the re-ranking changed slot 1's point guard, depth chart slots 1–5 are
                ' rewritten from matrix slot 1 so the listed starters match who starts. Only the
                ' point guard entry is compared.
                TeamList.Item(intTeam).SetDepthChart(TeamList.Item(intTeam).GetSubMatrix(1, 1), 1)
                TeamList.Item(intTeam).SetDepthChart(TeamList.Item(intTeam).GetSubMatrix(2, 1), 2)
                TeamList.Item(intTeam).SetDepthChart(TeamList.Item(intTeam).GetSubMatrix(3, 1), 3)
                TeamList.Item(intTeam).SetDepthChart(TeamList.Item(intTeam).GetSubMatrix(4, 1), 4)
                TeamList.Item(intTeam).SetDepthChart(TeamList.Item(intTeam).GetSubMatrix(5, 1), 5)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Places one starter at position pos in the empty slots his credit tier allows. For team IDs
    ''' up to 48, a tier offers half its value in slots out of 24: 48 gives all 24, 34 gives 17 and
    ''' 4 gives 2. The excluded slots are left for the bench. Team IDs above 48 use a separate table
    ''' with no branch for 42 and up, so those starters get slots only from UpdateSubMatrix's later
    ''' fill. A tier with no branch places nothing.
    ''' </summary>
    Private Sub SetSubRating(ByRef Team As Short, ByRef intpos As Short, ByRef pos As Short)
        Dim s As Short
        Dim playerCredits As Short
        '
        playerCredits = SetSubCredits(PlayerList.Item(intpos).Credits, Team, intpos)
        '
        If Team <= 48 Then
            If playerCredits = 48 Then
                For s = 1 To 24
                    If TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 44 Then
                '8
                For s = 1 To 24
                    If s <> 8 And s <> 20 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 42 Then
                '6
                For s = 1 To 24
                    If s <> 6 And s <> 12 And s <> 18 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 40 Then
                '4
                For s = 1 To 24
                    If s <> 6 And s <> 12 And s <> 17 And s <> 18 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 38 Then
                '2
                For s = 1 To 24
                    If s <> 6 And s <> 7 And s <> 12 And s <> 17 And s <> 18 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 36 Then
                '0
                For s = 1 To 24
                    If s <> 6 And s <> 7 And s <> 8 And s <> 17 And s <> 18 And s <> 19 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 34 Then
                '-2
                For s = 1 To 24
                    If s <> 5 And s <> 6 And s <> 12 And s <> 17 And s <> 18 And s <> 19 And s <> 20 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 32 Then
                '-4
                For s = 1 To 24
                    If s <> 6 And s <> 7 And s <> 11 And s <> 12 And s <> 16 And s <> 17 And s <> 21 And s <> 22 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 30 Then
                '-6
                For s = 1 To 24
                    If s <> 4 And s <> 5 And s <> 6 And s <> 7 And s <> 8 And s <> 9 And s <> 18 And s <> 19 And s <> 20 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 28 Then
                '-8
                For s = 1 To 24
                    If s <> 5 And s <> 6 And s <> 7 And s <> 10 And s <> 11 And s <> 12 And s <> 16 And s <> 17 And s <> 21 And s <> 22 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 24 Then
                '-12
                For s = 1 To 24
                    If s <> 4 And s <> 5 And s <> 6 And s <> 7 And s <> 8 And s <> 9 And s <> 16 And s <> 17 And s <> 18 And s <> 19 And s <> 20 And s <> 21 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 20 Then
                '-14
                For s = 1 To 24
                    If s <> 5 And s <> 6 And s <> 7 And s <> 8 And s <> 9 And s <> 10 And s <> 11 And s <> 15 And s <> 16 And s <> 17 And s <> 18 And s <> 19 And s <> 20 And s <> 21 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 14 Then
                For s = 1 To 24
                    ' Low tiers list the slots they keep instead: the first and last slots plus a
                    ' few middle ones.
                    If (s = 1 Or s = 2 Or s = 7 Or s = 13 Or s = 14 Or s = 23 Or s = 24) And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 8 Then
                For s = 1 To 24
                    If (s = 1 Or s = 2 Or s = 23 Or s = 24) And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 4 Then
                For s = 1 To 24
                    If (s = 1 Or s = 24) And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            End If
        Else
            ' For team IDs above 48, slots 6, 12, 18 and 24 always hold the 1000 marker and can't
            ' be filled. Their low tiers therefore use slots 22 and 23 where the other table uses
            ' 23 and 24.
            If playerCredits = 40 Then
                For s = 1 To 24
                    If s <> 6 And s <> 12 And s <> 18 And s <> 24 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 38 Then
                For s = 1 To 24
                    If s <> 6 And s <> 12 And s <> 18 And s <> 24 And s <> 7 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 36 Then
                For s = 1 To 24
                    If s <> 6 And s <> 12 And s <> 18 And s <> 24 And s <> 8 And s <> 19 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 34 Then
                For s = 1 To 24
                    If s <> 6 And s <> 12 And s <> 18 And s <> 24 And s <> 5 And s <> 7 And s <> 17 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
                '
            ElseIf playerCredits = 32 Then
                For s = 1 To 24
                    If s <> 6 And s <> 12 And s <> 18 And s <> 24 And s <> 7 And s <> 8 And s <> 17 And s <> 19 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 30 Then
                For s = 1 To 24
                    If s <> 6 And s <> 12 And s <> 18 And s <> 24 And s <> 5 And s <> 6 And s <> 11 And s <> 19 And s <> 20 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 28 Then
                For s = 1 To 24
                    If s <> 6 And s <> 12 And s <> 18 And s <> 24 And s <> 7 And s <> 8 And s <> 9 And s <> 17 And s <> 19 And s <> 20 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 24 Then
                For s = 1 To 24
                    If s <> 6 And s <> 12 And s <> 18 And s <> 24 And s <> 4 And s <> 5 And s <> 10 And s <> 11 And s <> 16 And s <> 17 And s <> 19 And s <> 20 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 20 Then
                For s = 1 To 24
                    If s <> 6 And s <> 12 And s <> 18 And s <> 24 And s <> 4 And s <> 5 And s <> 7 And s <> 8 And s <> 9 And s <> 16 And s <> 17 And s <> 19 And s <> 20 And s <> 21 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 14 Then
                For s = 1 To 24
                    If (s = 1 Or s = 2 Or s = 3 Or s = 13 Or s = 14 Or s = 22 Or s = 23) And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 8 Then
                For s = 1 To 24
                    If (s = 1 Or s = 2 Or s = 22 Or s = 23) And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            ElseIf playerCredits = 4 Then
                For s = 1 To 24
                    If (s = 1 Or s = 23) And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                        TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                    End If
                Next s
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps a player's credit value to an even tier, at most 48, used as his slot budget. The tier
    ''' comes from team-range tables, the date, the head coach's rotation style and the player's
    ''' position, and is then rounded down to a tier SetSubRating handles. Random rolls can give
    ''' top-7 players a different result on each call.
    ''' </summary>
    Private Function SetSubCredits(ByVal playerCredits As Integer, ByRef Team As Short, ByRef intpos As Short) As Short
        ' Human control means a human GM outside LocalMode or a human head coach in LocalMode.
        Dim bHumanTeam As Boolean = False
        If TeamList.Item(Team).GMID > 0 Then
            If Not League.LocalMode And NonPlayerList.Item(TeamList.Item(Team).GMID).IsHuman Then
                bHumanTeam = True
            End If
        End If
        If TeamList.Item(Team).GetCoachID(1) > 0 Then
            If League.LocalMode And NonPlayerList.Item(TeamList.Item(Team).GetCoachID(1)).IsHuman Then
                bHumanTeam = True
            End If
        End If
        Dim Repeats As Boolean
        Dim Roll As Short
        Dim Numcoaches As Short
        Dim Players As Short
        Dim subOut As Short
        'if its human controlled team, force them to play good players, much more so than the CPU does
        If bHumanTeam Then
            With PlayerList.Item(intpos)
                ' For human teams, credits are pinned into the band matching the SubOut set by
                ' SetStarters. SubOut 80 clamps to 1500–1999, and under 70 lifts the value to at
                ' least 3000. SubOut 90 or more always ends at exactly 1000, because values at or
                ' below 1000 fall through to the 85 band and are raised to 1000.
                If .SubOut >= 90 And playerCredits > 1000 Then
                    playerCredits = 1000
                ElseIf .SubOut >= 85 Then
                    If playerCredits < 1000 Then
                        playerCredits = 1000
                    ElseIf playerCredits > 1499 Then
                        playerCredits = 1499
                    End If
                ElseIf .SubOut >= 80 Then
                    If playerCredits < 1500 Then
                        playerCredits = 1500
                    ElseIf playerCredits > 1999 Then
                        playerCredits = 1999
                    End If
                ElseIf .SubOut >= 75 Then
                    If playerCredits < 2000 Then
                        playerCredits = 2000
                    ElseIf playerCredits > 2499 Then
                        playerCredits = 2499
                    End If
                ElseIf .SubOut >= 70 Then
                    If playerCredits < 2500 Then
                        playerCredits = 2500
                    ElseIf playerCredits > 2999 Then
                        playerCredits = 2999
                    End If
                ElseIf playerCredits < 3000 Then
                    playerCredits = 3000
                End If
            End With
        End If
        '
        Numcoaches = TeamList.Item(Team).GetCoachID(1)
        ' Numcoaches holds the head coach's ID, 0 when there is none. For teams 1–32, a value of
        ' 1100 falls in 1086–1250 and gets 32; from GameDate 304 on, every tier here gets 4 more.
        If Team <= 32 Then
            If playerCredits <= 370 Then
                subOut = 8
            ElseIf playerCredits <= 630 Then
                subOut = 20
            ElseIf playerCredits <= 930 Then
                subOut = 24
            ElseIf playerCredits <= 1085 Then
                subOut = 28
            ElseIf playerCredits <= 1250 Then
                subOut = 32
            ElseIf playerCredits <= 1420 Then
                subOut = 34
            ElseIf playerCredits <= 1600 Then
                subOut = 36
            ElseIf playerCredits <= 1770 Then
                subOut = 38
            ElseIf playerCredits <= 2340 Then
                subOut = 40
            ElseIf playerCredits > 2340 Then
                subOut = 42
            End If
            'need to adjust for new max player value, so do it whenever the season is after march.
            If League.GameDate > 303 Then
                subOut = CShort(subOut + 4)
            End If
        ElseIf Team <= 48 Then
            ' Teams 33–48 use a lower scale; for example, 450 falls in 401–500 and gets 32.
            If playerCredits <= 100 Then
                subOut = 14
            ElseIf playerCredits <= 150 Then
                subOut = 20
            ElseIf playerCredits <= 225 Then
                subOut = 24
            ElseIf playerCredits <= 300 Then
                subOut = 28
            ElseIf playerCredits <= 400 Then
                subOut = 30
            ElseIf playerCredits <= 500 Then
                subOut = 32
            ElseIf playerCredits <= 600 Then
                subOut = 34
            ElseIf playerCredits <= 700 Then
                subOut = 36
            ElseIf playerCredits <= 850 Then
                subOut = 38
            ElseIf playerCredits > 850 Then
                subOut = 40
            End If
        Else
            ' Team IDs above 48 give 450 a tier of 32 as well, but 950 gets 36.
            If playerCredits <= 45 Then
                subOut = 14
            ElseIf playerCredits <= 100 Then
                subOut = 20
            ElseIf playerCredits <= 150 Then
                subOut = 24
            ElseIf playerCredits <= 200 Then
                subOut = 28
            ElseIf playerCredits <= 400 Then
                subOut = 30
            ElseIf playerCredits <= 650 Then
                subOut = 32
            ElseIf playerCredits <= 900 Then
                subOut = 34
            ElseIf playerCredits <= 1100 Then
                subOut = 36
            ElseIf playerCredits <= 1300 Then
                subOut = 38
            Else
                subOut = 40
            End If
        End If
        'adjust for the coach's rotation style
        If Team < 500 And Numcoaches > 0 And League.GameDate >= 133 Then
            'are they in top 7 minutes
            Repeats = False
            ' From GameDate 133, a player in depth chart slots 1–7 valued at 1600 or less gets a
            ' random shift from the head coach's Rotation. Rotations 1 to 4 add up to 6 and 7 to
            ' 10 subtract up to 6; other values change nothing. Example: Rotation 2 with a roll of
            ' 60 adds 4.
            For Players = 1 To TeamList.Item(Team).NumPlayers
                If Players <= 7 And TeamList.Item(Team).GetDepthChart(Players) = intpos Then
                    Repeats = True
                End If
            Next Players
            '
            If Repeats And playerCredits <= 1600 Then
                If NonPlayerList.Item(Numcoaches).Rotation = 1 Then
                    Roll = CShort(Int(Rnd() * 100) + 1)
                    If Roll <= 50 Then
                        subOut = CShort(subOut + 6)
                    Else
                        subOut = CShort(subOut + 4)
                    End If
                ElseIf NonPlayerList.Item(Numcoaches).Rotation = 2 Then
                    Roll = CShort(Int(Rnd() * 100) + 1)
                    If Roll <= 75 Then
                        subOut = CShort(subOut + 4)
                    Else
                        subOut = CShort(subOut + 2)
                    End If
                ElseIf NonPlayerList.Item(Numcoaches).Rotation = 3 Then
                    Roll = CShort(Int(Rnd() * 100) + 1)
                    If Roll <= 50 Then
                        subOut = CShort(subOut + 4)
                    Else
                        subOut = CShort(subOut + 2)
                    End If
                ElseIf NonPlayerList.Item(Numcoaches).Rotation = 4 Then
                    Roll = CShort(Int(Rnd() * 100) + 1)
                    If Roll <= 50 Then
                        subOut = CShort(subOut + 2)
                    Else
                        subOut = CShort(subOut + 0)
                    End If
                ElseIf NonPlayerList.Item(Numcoaches).Rotation = 7 Then
                    Roll = CShort(Int(Rnd() * 100) + 1)
                    If Roll <= 50 Then
                        subOut = CShort(subOut - 0)
                    Else
                        subOut = CShort(subOut - 2)
                    End If
                ElseIf NonPlayerList.Item(Numcoaches).Rotation = 8 Then
                    Roll = CShort(Int(Rnd() * 100) + 1)
                    If Roll <= 50 Then
                        subOut = CShort(subOut - 2)
                    Else
                        subOut = CShort(subOut - 4)
                    End If
                ElseIf NonPlayerList.Item(Numcoaches).Rotation = 9 Then
                    Roll = CShort(Int(Rnd() * 100) + 1)
                    If Roll <= 25 Then
                        subOut = CShort(subOut - 2)
                    Else
                        subOut = CShort(subOut - 4)
                    End If
                ElseIf NonPlayerList.Item(Numcoaches).Rotation = 10 Then
                    Roll = CShort(Int(Rnd() * 100) + 1)
                    If Roll <= 50 Then
                        subOut = CShort(subOut - 4)
                    Else
                        subOut = CShort(subOut - 6)
                    End If
                End If
            End If
        End If
        ' Before GameDate 303 the tier is capped at 40, so tiers above 40 are reachable only from
        ' 303 on.
        If League.GameDate < 303 Then
            If subOut > 40 Then
                subOut = 40
            End If
        End If
        'centers play a little less
        If subOut >= 34 And PlayerList.Item(intpos).Position = 5 Then
            ' Centers at 34 or more lose 2; for example, 40 becomes 38.
            subOut = CShort(subOut - 2)
        End If
        'finalize credit value for position, use the next lower value when it falls between two
        If subOut > 48 Then
            ' Rounds down to a handled tier: 46 becomes 44, 26 becomes 24, 22 becomes 20, 17
            ' becomes 14, 11 becomes 8 and 6 becomes 4. Even values from 28 to 44 pass unchanged.
            ' Values of 4 or below are returned as they are, and only 4 has a branch in
            ' SetSubRating.
            subOut = 48
        ElseIf subOut > 44 And subOut < 48 Then
            subOut = 44
        ElseIf subOut > 24 And subOut < 28 Then
            subOut = 24
        ElseIf subOut > 20 And subOut < 24 Then
            subOut = 20
        ElseIf subOut > 14 And subOut < 20 Then
            subOut = 14
        ElseIf subOut > 8 And subOut < 14 Then
            subOut = 8
        ElseIf subOut > 4 And subOut < 8 Then
            subOut = 4
        End If
        ' Full trace: a CPU team in 1–32, credits 1500, GameDate 150, depth chart slot 3, Rotation
        ' 2 with a roll of 60. The base tier is 36, plus 4 gives 40; the player isn't a center, so
        ' the tier stays 40 and SetSubRating gives him 20 slots.
        SetSubCredits = subOut
    End Function

    ''' <summary>
    ''' Same tier-to-slots scheme as SetSubRating's table for team IDs up to 48, where a tier of 40
    ''' still offers 20 of 24 slots. The excluded slots differ, and there is no split by team range.
    ''' </summary>
    Private Sub SetSubValue(ByRef Team As Short, ByRef intpos As Short, ByRef pos As Short)
        Dim s As Short
        Dim playerCredits As Short
        '
        playerCredits = SetSubCredits(PlayerList.Item(intpos).Credits, Team, intpos)
        '
        If playerCredits = 48 Then
            For s = 1 To 24
                If TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 44 Then
            '8
            For s = 1 To 24
                If s <> 7 And s <> 20 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 42 Then
            '6
            For s = 1 To 24
                If s <> 6 And s <> 7 And s <> 20 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 40 Then
            '4
            For s = 1 To 24
                If s <> 5 And s <> 10 And s <> 17 And s <> 21 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 38 Then
            '2
            For s = 1 To 24
                If s <> 5 And s <> 9 And s <> 10 And s <> 18 And s <> 19 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 36 Then
            '0
            For s = 1 To 24
                If s <> 6 And s <> 7 And s <> 12 And s <> 17 And s <> 18 And s <> 22 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 34 Then
            '-2
            For s = 1 To 24
                If s <> 4 And s <> 8 And s <> 9 And s <> 16 And s <> 20 And s <> 21 And s <> 22 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 32 Then
            '-4
            For s = 1 To 24
                If s <> 4 And s <> 5 And s <> 11 And s <> 12 And s <> 15 And s <> 16 And s <> 21 And s <> 22 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 30 Then
            '-6
            For s = 1 To 24
                If s <> 6 And s <> 7 And s <> 8 And s <> 11 And s <> 12 And s <> 15 And s <> 16 And s <> 19 And s <> 20 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 28 Then
            '-8
            For s = 1 To 24
                If s <> 4 And s <> 5 And s <> 6 And s <> 9 And s <> 10 And s <> 16 And s <> 17 And s <> 18 And s <> 21 And s <> 22 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 24 Then
            '-12
            For s = 1 To 24
                If s <> 3 And s <> 4 And s <> 5 And s <> 9 And s <> 10 And s <> 11 And s <> 15 And s <> 16 And s <> 17 And s <> 20 And s <> 21 And s <> 22 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 20 Then
            '-14
            For s = 1 To 24
                If s <> 3 And s <> 4 And s <> 5 And s <> 6 And s <> 9 And s <> 10 And s <> 11 And s <> 15 And s <> 16 And s <> 17 And s <> 18 And s <> 21 And s <> 22 And s <> 23 And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 14 Then
            For s = 1 To 24
                If (s = 1 Or s = 2 Or s = 7 Or s = 13 Or s = 14 Or s = 23 Or s = 24) And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 8 Then
            For s = 1 To 24
                If (s = 1 Or s = 2 Or s = 23 Or s = 24) And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        ElseIf playerCredits = 4 Then
            For s = 1 To 24
                If (s = 1 Or s = 24) And TeamList.Item(Team).GetSubMatrix(pos, s) = 0 Then
                    TeamList.Item(Team).SetSubMatrix(intpos, pos, s)
                End If
            Next s
        End If
    End Sub

    ''' <summary>
    ''' Working copy of one roster player. It is a structure, so uRoster assignments copy values,
    ''' and changing an entry never touches PlayerList.
    ''' </summary>
    Private Structure Player
        Public PlayerID As Integer
        Public Position As Short
        Public DepthPG As Boolean
        Public DepthSG As Boolean
        Public DepthSF As Boolean
        Public DepthPF As Boolean
        Public DepthC As Boolean
        Public Attitude As Short
        Public Rhythm As Short
        ''' <summary>
        ''' Working value. Besides real values, it carries markers set in this class: -2000 after a
        ''' reset, -100 for an empty slot, -50 for inactive players on teams 1–32, -49 for InjuryID
        ''' 55 and -10 as the injured floor.
        ''' </summary>
        Public Credits As Integer
        Public InjurySeverity As Short
        Public InjuryID As Short
        Public Inactive As Boolean
        ''' <summary>
        ''' Marks a player already placed by RatingMatrix; Initialize clears it before each build.
        ''' </summary>
        Public Used As Boolean
    End Structure

End Class
