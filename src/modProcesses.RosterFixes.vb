' Releases players from each team in TeamList in two passes, and checks whether a non-player can
' be hired as a coach. The first pass releases every rostered player whose first contract year is
' zero or less. The second pass trims any roster above 15 players by releasing the players with
' the fewest Credits. Both passes clear the player from the depth chart, roster slots and
' substitution matrix, and move his remaining contract into the team's cut salary. A CRosterSetup
' is re-initialised for each team that changed.
Option Strict Off
Option Explicit On

Partial Module modProcesses
    Public Sub FixRosters()
        Dim h As CRosterSetup = New CRosterSetup
        Dim i, j, k, z As Short
        Dim m As Short
        Dim Updated, Updated2 As Boolean

        For i = 1 To League.NumTeams
            Updated = False
            ' Roster slots 1 to 20 are scanned; an empty slot holds 0.
            For k = 1 To 20
                If TeamList(i).GetCurrentPlayers(k) > 0 Then
                    If PlayerList(TeamList(i).GetCurrentPlayers(k)).GetContractYear(1) <= 0 Then
                        ' Once set, this stays True for the rest of this team's slot scan.
                        Updated = True

                        z = PlayerList(TeamList(i).GetCurrentPlayers(k)).PlayerID
                        For j = 1 To 15
                            If TeamList(i).GetDepthChart(j) = z Then
                                TeamList(i).SetDepthChart(0, j)
                            End If
                        Next j
                        For j = 1 To 20
                            If TeamList(i).GetCurrentPlayers(j) = z Then
                                ' Slots after j shift down by one and slot 20 is emptied, so the
                                ' roster stays packed. For example, releasing slot 3 moves slot 4
                                ' into 3, slot 5 into 4, and so on up to slot 20.
                                For m = j To 19
                                    TeamList(i).SetCurrentPlayers(TeamList(i).GetCurrentPlayers(m + 1), m)
                                Next m
                                TeamList(i).SetCurrentPlayers(0, 20)
                                ' Forcing j to 20 ends the search after the first match.
                                j = 20
                                ' Slot k now holds the player who was shifted down, so k is
                                ' stepped back to recheck that slot.
                                k = k - 1
                            End If
                        Next j
                        TeamList(i).NumPlayers = TeamList(i).NumPlayers - 1
                        If PlayerList(z).Inactive = True Then
                            TeamList(i).NumInactive = TeamList(i).NumInactive - 1
                        End If

                        ' Each of the seven contract years is added to the total and per-year cut
                        ' salary before that year is zeroed. Zeroing first would record nothing.
                        For j = 1 To 7
                            TeamList(i).TotalCutSalary = TeamList(i).TotalCutSalary + PlayerList(z).GetContractYear(j)
                            TeamList(i).SetCutSalary(TeamList(i).GetCutSalary(j) + PlayerList(z).GetContractYear(j), j)
                            PlayerList(z).SetContractYear(0, j)
                        Next j
                        For j = 1 To 5
                            For m = 1 To 26
                                If TeamList(i).GetSubMatrix(j, m) = z Then
                                    TeamList(i).SetSubMatrix(0, j, m)
                                End If
                            Next m
                        Next j

                        With PlayerList(z)
                            .TeamID = 0
                            .ContractValue = 0
                            .ContractYears = 0
                            .ContractYearsLeft = 0
                            ' For teams numbered up to 32, a released player who appears in the
                            ' first 15 slots of the affiliate team's roster is assigned to that
                            ' affiliate. He gets a one-year contract of 35000 instead of becoming
                            ' a free agent.
                            If TeamList(i).TeamID <= 32 Then
                                For m = 1 To 15
                                    If TeamList(TeamList(i).AffilID).GetCurrentPlayers(m) = z Then
                                        .TeamID = TeamList(i).AffilID
                                        .ContractValue = 35000
                                        .ContractYears = 1
                                        .ContractYearsLeft = 1
                                        .SetContractYear(35000, 1)
                                    End If
                                Next m
                            End If
                            .Inactive = False
                            .Exception = False
                            .BirdYears = 0
                            ' LastTeamID keeps the releasing team's index after TeamID is cleared.
                            .LastTeamID = i
                        End With
                    End If
                End If
                If Updated = True Then
                    h.Initialize(i, False)
                End If
            Next k
            If TeamList(i).NumPlayers > 15 Then
                Updated2 = True
                ' The number of releases is fixed here, before any release. For example, 17
                ' players gives 2 releases, each lowering NumPlayers by one.
                Dim order As Short = TeamList(i).NumPlayers - 15
                For k = 1 To order
                    Dim thevalue As Integer
                    Dim location As Short
                    ' Only players with Credits below 10000 can be picked. Because the test is
                    ' strict, the first slot holding the lowest value wins a tie. If no player
                    ' qualifies, location stays 0 and nothing is released this round.
                    thevalue = 10000
                    location = 0

                    For m = 1 To 20
                        If TeamList(i).GetCurrentPlayers(m) > 0 Then
                            If PlayerList(TeamList(i).GetCurrentPlayers(m)).Credits < thevalue Then
                                thevalue = PlayerList(TeamList(i).GetCurrentPlayers(m)).Credits
                                location = PlayerList(TeamList(i).GetCurrentPlayers(m)).PlayerID
                            End If
                        End If
                    Next m
                    If location > 0 Then
                        z = PlayerList(location).PlayerID
                        For j = 1 To 15
                            If TeamList(i).GetDepthChart(j) = z Then
                                TeamList(i).SetDepthChart(0, j)
                            End If
                        Next j
                        ' This is the same release sequence as the first pass. No slot recheck is
                        ' needed here because the lowest-Credits search rescans all 20 slots each
                        ' round.
                        For j = 1 To 20
                            If TeamList(i).GetCurrentPlayers(j) = z Then
                                For m = j To 19
                                    TeamList(i).SetCurrentPlayers(TeamList(i).GetCurrentPlayers(m + 1), m)
                                Next m
                                TeamList(i).SetCurrentPlayers(0, 20)
                                j = 20
                            End If
                        Next j
                        TeamList(i).NumPlayers = TeamList(i).NumPlayers - 1
                        If PlayerList(z).Inactive = True Then
                            TeamList(i).NumInactive = TeamList(i).NumInactive - 1
                        End If

                        For j = 1 To 7
                            TeamList(i).TotalCutSalary = TeamList(i).TotalCutSalary + PlayerList(z).GetContractYear(j)
                            TeamList(i).SetCutSalary(TeamList(i).GetCutSalary(j) + PlayerList(z).GetContractYear(j), j)
                            PlayerList(z).SetContractYear(0, j)
                        Next j
                        For j = 1 To 5
                            For m = 1 To 26
                                If TeamList(i).GetSubMatrix(j, m) = z Then
                                    TeamList(i).SetSubMatrix(0, j, m)
                                End If
                            Next m
                        Next j

                        With PlayerList(z)
                            .TeamID = 0
                            .ContractValue = 0
                            .ContractYears = 0
                            .ContractYearsLeft = 0
                            If TeamList(i).TeamID <= 32 Then
                                For m = 1 To 15
                                    If TeamList(TeamList(i).AffilID).GetCurrentPlayers(m) = z Then
                                        .TeamID = TeamList(i).AffilID
                                        .ContractValue = 35000
                                        .ContractYears = 1
                                        .ContractYearsLeft = 1
                                        .SetContractYear(35000, 1)
                                    End If
                                Next m
                            End If
                            .Inactive = False
                            .Exception = False
                            .BirdYears = 0
                            .LastTeamID = i
                        End With
                    End If

                Next k
            Else
                ' Updated2 is reset for each team, so a previous team's trim cannot cause an extra
                ' re-initialisation.
                Updated2 = False
            End If
            If Updated2 = True Then
                h.Initialize(i, False)
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Returns True only if every test passes. The non-player must be a coach, not human, and have
    ''' no team (TeamID of 0 or less). His CoachLevel must be at least Level. His country must be
    ''' compatible: country 1 pairs only with teams of country 1, and countries above 1 only with
    ''' teams above 1. Teams 33 to 48 also need a CoachLevel above 2. Every test runs; none exits
    ''' early. For example, a level-2 coach with Team 40 fails even when Level is 1.
    ''' </summary>
    Private Function IsProperExperienced(ByVal Number As Short, ByVal Level As Short, ByVal Team As Short) As Boolean
        Dim TempBool As Boolean
        TempBool = True
        With NonPlayerList(Number)
            If .CoachLevel < Level Then
                TempBool = False
            End If
            If .TeamID > 0 Then
                TempBool = False
            End If
            If .IsCoach = False Then
                TempBool = False
            End If
            If Team > 32 And Team <= 48 Then
                If .CoachLevel <= 2 Then
                    TempBool = False
                End If
            End If
            If .IsHuman = True Then
                TempBool = False
            End If
            ' A team country of 0 or less blocks neither case, so either kind of coach can pass
            ' these two tests for such a team.
            If .Country = 1 And TeamList(Team).Country > 1 Then
                TempBool = False
            End If
            If .Country > 1 And TeamList(Team).Country = 1 Then
                TempBool = False
            End If
        End With
        IsProperExperienced = TempBool
    End Function

End Module
