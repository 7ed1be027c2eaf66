' Fills summer-league rosters from the pool of unattached players, then zeroes the stat records of
' the players on those rosters. SignSummerLeague walks the teams. For each roster under 12 it
' picks the best-credited eligible player, preferring the position the roster has fewest of. Each
' signing sets the player's OwnedBy, so later scans skip him. Both methods share the module-level
' team, player and stat lists, so SetupSummerStats covers the players SignSummerLeague added only
' when it runs after signing.
Partial Module modProcesses

    ''' <summary>
    ''' bAll lets teams run by a human GM be filled too, and closes frmInvites at the end. bFinal
    ''' repeats passes, where otherwise each short team gets at most one player. Neither argument is
    ''' changed here despite ByRef.
    ''' </summary>
    Public Sub SignSummerLeague(ByRef bAll As Boolean, ByRef bFinal As Boolean)
        Dim bFound As Boolean
        Dim iTeam As Short
        Dim iCtr As Short
        Dim lCurrentChoice As Short
        Dim bExists As Boolean
        Dim iNumAvail As Short
        Dim iFormCount As Short
        Dim iHighest As Short
        Dim iPositions(5) As Short
        Dim iAvail(2) As Short
        Dim lRealCredits(2) As Integer

        bFound = False
        While bFound = False
            iNumAvail = 0
            For iTeam = 1 To League.NumTeams
                If SummerTeamList.Item(iTeam).NumPlayers < 12 Then
                    bFound = False
                    If (NonPlayerList.Item(TeamList.Item(iTeam).GMID).IsHuman = False) Or bAll Or bFinal Then
                        lCurrentChoice = 0
                        For iCtr = 1 To 5
                            iPositions(iCtr) = 0
                        Next iCtr

                        ' Tally the current roster by position. iPositions is read at indexes 1 to
                        ' 5, so each Position value is expected in that range.
                        For iCtr = 1 To SummerTeamList.Item(iTeam).NumPlayers
                            iPositions(PlayerList.Item(SummerTeamList.Item(iTeam).GetCurrentPlayers(iCtr)).Position) = iPositions(PlayerList.Item(SummerTeamList.Item(iTeam).GetCurrentPlayers(iCtr)).Position) + 1
                        Next iCtr

                        'find the position with the fewest players
                        iHighest = iPositions(1)
                        lCurrentChoice = 1
                        ' Strict less-than keeps the lowest index on ties: counts 1,0,0,2,2 pick
                        ' position 2, not 3.
                        For iCtr = 2 To 5
                            If iPositions(iCtr) < iHighest Then
                                lCurrentChoice = iCtr
                                iHighest = iPositions(iCtr)
                            End If
                        Next iCtr

                        ' Slot 1 tracks the best player at the chosen position and slot 2 the best
                        ' at any other position. Both start at zero credits, so a player with 0
                        ' credits is never picked.
                        iAvail(1) = 0
                        lRealCredits(1) = 0
                        iAvail(2) = 0
                        lRealCredits(2) = 0

                        iNumAvail = 0
                        For iCtr = 1 To PlayerList.Count
                            ' Eligible players have TeamID 0 and are not yet owned by a summer
                            ' team. They are 27 or younger with experience at most 3, and under
                            ' 1420 credits unless their experience is 0. They also have Country 1,
                            ' are not an RFA and hold no rights.
                            If PlayerList.Item(iCtr).TeamID = 0 And PlayerList.Item(iCtr).Age <= 27 And PlayerList.Item(iCtr).GetExperience(1) <= 3 And (PlayerList.Item(iCtr).Credits < 1420 Or PlayerList.Item(iCtr).GetExperience(1) = 0) And PlayerList.Item(iCtr).OwnedBy = 0 And PlayerList.Item(iCtr).Country = 1 And PlayerList.Item(iCtr).IsRFA = False And PlayerList.Item(iCtr).RightsHeld = 0 Then
                                If PlayerList.Item(iCtr).Credits > 0 Then iNumAvail = iNumAvail + 1
                                If PlayerList.Item(iCtr).Position = lCurrentChoice Then
                                    If PlayerList.Item(iCtr).Credits > lRealCredits(1) Then
                                        iAvail(1) = PlayerList.Item(iCtr).PlayerID
                                        lRealCredits(1) = PlayerList.Item(iCtr).Credits
                                    End If
                                Else
                                    If PlayerList.Item(iCtr).Credits > lRealCredits(2) Then
                                        iAvail(2) = PlayerList.Item(iCtr).PlayerID
                                        lRealCredits(2) = PlayerList.Item(iCtr).Credits
                                    End If
                                End If
                            End If
                        Next iCtr

                        ' The chosen position wins whenever it has a candidate; otherwise the best
                        ' other-position player is taken. The count is raised first, so the new
                        ' player fills the slot numbered by the new count. Setting OwnedBy drops
                        ' him from later teams' scans in this same pass.
                        If iAvail(1) > 0 Then
                            SummerTeamList.Item(iTeam).NumPlayers = SummerTeamList.Item(iTeam).NumPlayers + 1
                            SummerTeamList.Item(iTeam).SetCurrentPlayers(iAvail(1), SummerTeamList.Item(iTeam).NumPlayers)
                            PlayerList.Item(iAvail(1)).OwnedBy = iTeam
                        ElseIf iAvail(2) > 0 Then
                            SummerTeamList.Item(iTeam).NumPlayers = SummerTeamList.Item(iTeam).NumPlayers + 1
                            SummerTeamList.Item(iTeam).SetCurrentPlayers(iAvail(2), SummerTeamList.Item(iTeam).NumPlayers)
                            PlayerList.Item(iAvail(2)).OwnedBy = iTeam
                        End If
                    End If
                End If
            Next iTeam

            ' Without bFinal only one pass runs. With bFinal, passes repeat while the scan for the
            ' last team handled found eligible players with more than 0 credits. A pass with no
            ' short team leaves the count at 0 and ends the loop.
            If bFinal = False Then
                bFound = True
            ElseIf iNumAvail > 0 Then
                bFound = False
            Else
                bFound = True
            End If
        End While

        bExists = False
        ' The open-forms collection is zero-based, hence iFormCount - 1. Setting iFormCount to 0
        ' makes Next step it below 1 and end the search.
        For iFormCount = My.Application.OpenForms.Count To 1 Step -1
            If My.Application.OpenForms.Item(iFormCount - 1).Name = "frmInvites" Then
                bExists = True
                iFormCount = 0
            End If
        Next iFormCount
        If bExists = True And bAll = True Then
            frmInvites.Close()
        End If
    End Sub

    ''' <summary>
    ''' For each player on each summer roster, takes the record from DLeagueStatsList found by that
    ''' player's ID. It sets every counting stat, average and percentage, SeasonID and the team to
    ''' zero, so the fields start blank.
    ''' </summary>
    Public Sub SetupSummerStats()
        Dim x As clsStat
        Dim i As Short
        Dim j As Short

        For i = 1 To League.NumTeams
            For j = 1 To SummerTeamList.Item(i).NumPlayers
                x = DLeagueStatsList.Item(SummerTeamList.Item(i).GetCurrentPlayers(j))
                x.APG = 0
                x.Assists = 0
                x.Blocks = 0
                x.BPG = 0
                x.DoubleDoubles = 0
                x.DQ = 0
                x.DRebs = 0
                x.DrivesFaced = 0
                x.DrivesStopped = 0
                x.dRPG = 0
                x.Ejections = 0
                x.FG3PA = 0
                x.FG3PM = 0
                x.FG3PPct = 0
                x.FGA = 0
                x.FGIA = 0
                x.FGIM = 0
                x.FGJA = 0
                x.FGJM = 0
                x.FGM = 0
                x.FGPct = 0
                x.Fouls = 0
                x.FTA = 0
                x.FTM = 0
                x.FTPct = 0
                x.G = 0
                x.GS = 0
                x.Minutes = 0
                x.MPG = 0
                x.OffFloor = 0
                x.OnFloor = 0
                x.ORebs = 0
                x.ORPG = 0
                x.Points = 0
                x.PointsAllowed = 0
                x.PPG = 0
                x.RPG = 0
                x.SeasonID = 0
                x.ShotsFaced = 0
                x.SPG = 0
                x.Steals = 0
                x.SetTeam(CStr(0))
                x.Techs = 0
                x.TOForced = 0
                x.TOPG = 0
                x.Touches = 0
                x.TripleDoubles = 0
                x.Turnovers = 0
                x = Nothing
            Next j
        Next i
    End Sub

End Module
