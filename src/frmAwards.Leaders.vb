' Ranks candidates for one award category at one league level and stores the ordered result in
' PlayerListSorted. SortPlayerLeaders filters players by InSeason, position and experience, then
' scores each remaining player with an offensive or defensive formula from that level's stats
' list. For "Coach" it scores each team of the level instead. Each ID and its zero-padded score go
' into a clsSortedList, which is sorted and copied backward into slots 1 to 1000, so callers read
' the ranking from PlayerListSorted once the call returns.
Partial Public Class frmAwards
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds indices 0 to 1000, but only slots 1 through 1000 are ever written; slot 0 stays
    ''' cleared.
    ''' </summary>
    Friend PlayerListSorted(1000) As String
    ''' <summary>
    ''' sType picks the award. For iLg, level 2 reads DLeagueStatsList and every other level reads
    ''' CurrentStatsList; in the coach branch iLg also picks which team indices are scored.
    ''' </summary>
    Public Sub SortPlayerLeaders(ByRef sType As String, ByVal iLg As Short)

        Dim sTemp As String = ""
        Dim ip As Short
        Dim i As Short
        Dim iCnt As Integer
        Dim teamID As Short
        Dim j As Integer
        Dim StartTeam As Short
        Dim EndTeam As Short
        Dim iPt As Integer
        Dim bIsAparr As Boolean

        Dim ps As New clsSortedList

        ' The array belongs to the form and outlives each call, so the previous ranking is wiped
        ' before a new one is built.
        Array.Clear(PlayerListSorted, 0, PlayerListSorted.Length)

        ps.Clear()
        j = 1

        sTemp = ""

        ' iCnt is never changed, so the level-1 sixth-man cutoff below is simply 40 games started.
        iCnt = 1

        If sType <> "Coach" Then
            ' CurrentStatsList and DLeagueStatsList are read at the same index i as PlayerList, so
            ' all three lists must stay aligned player for player.
            For i = 1 To PlayerList.Count
                ' Only players for which InSeason returns True at this level are scored.
                bIsAparr = InSeason(iLg, PlayerList.Item(i).PlayerID)

                If bIsAparr = True Then

                    ' sTemp selects the scoring formula. An sType that matches none of these
                    ' branches leaves sTemp empty, so no player is added.
                    If sType = "MVP" Then
                        sTemp = "Off"
                    ElseIf sType = "DPOY" Then
                        sTemp = "Def"
                    ElseIf sType = "ROY" Then
                        ' Any player whose GetExperience(1) is above zero is skipped, so only
                        ' zero-experience players compete.
                        If PlayerList.Item(i).GetExperience(1) > 0 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Off"
                    ElseIf sType = "SixthMan" Then
                        ' At level 1 a player with 40 or more starts is excluded. Other levels
                        ' exclude by ratio instead: 30 starts in 60 games is 0.5 and is skipped,
                        ' while 27 of 60 is exactly 0.45 and stays.
                        If iLg = 1 Then
                            If CurrentStatsList.Item(i).GS >= 40 / iCnt Then
                                GoTo NextStatA
                            End If
                        ElseIf iLg = 2 Then
                            If (DLeagueStatsList.Item(i).GS / DLeagueStatsList.Item(i).G) > 0.45 Then
                                GoTo NextStatA
                            End If
                        Else
                            If (CurrentStatsList.Item(i).GS / CurrentStatsList.Item(i).G) > 0.45 Then
                                GoTo NextStatA
                            End If
                        End If
                        sTemp = "Off"
                    ElseIf sType = "AllLeaguePG" Then
                        ' The position values 1 to 5 line up with the PG, SG, SF, PF and C
                        ' suffixes of the category names.
                        If PlayerList.Item(i).Position <> 1 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Off"
                    ElseIf sType = "AllLeagueSG" Then
                        If PlayerList.Item(i).Position <> 2 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Off"
                    ElseIf sType = "AllLeagueSF" Then
                        If PlayerList.Item(i).Position <> 3 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Off"
                    ElseIf sType = "AllLeaguePF" Then
                        If PlayerList.Item(i).Position <> 4 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Off"
                    ElseIf sType = "AllLeagueC" Then
                        If PlayerList.Item(i).Position <> 5 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Off"
                    ElseIf sType = "DefLeaguePG" Then
                        If PlayerList.Item(i).Position <> 1 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Def"
                    ElseIf sType = "DefLeagueSG" Then
                        If PlayerList.Item(i).Position <> 2 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Def"
                    ElseIf sType = "DefLeagueSF" Then
                        If PlayerList.Item(i).Position <> 3 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Def"
                    ElseIf sType = "DefLeaguePF" Then
                        If PlayerList.Item(i).Position <> 4 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Def"
                    ElseIf sType = "DefLeagueC" Then
                        If PlayerList.Item(i).Position <> 5 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Def"
                    ElseIf sType = "RookieLeaguePG" Then
                        ' Or evaluates both tests, and either a wrong position or prior experience
                        ' excludes the player.
                        If PlayerList.Item(i).Position <> 1 Or PlayerList.Item(i).GetExperience(1) > 0 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Off"
                    ElseIf sType = "RookieLeagueSG" Then
                        If PlayerList.Item(i).Position <> 2 Or PlayerList.Item(i).GetExperience(1) > 0 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Off"
                    ElseIf sType = "RookieLeagueSF" Then
                        If PlayerList.Item(i).Position <> 3 Or PlayerList.Item(i).GetExperience(1) > 0 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Off"
                    ElseIf sType = "RookieLeaguePF" Then
                        If PlayerList.Item(i).Position <> 4 Or PlayerList.Item(i).GetExperience(1) > 0 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Off"
                    ElseIf sType = "RookieLeagueC" Then
                        If PlayerList.Item(i).Position <> 5 Or PlayerList.Item(i).GetExperience(1) > 0 Then
                            GoTo NextStatA
                        End If
                        sTemp = "Off"
                    End If

                    If sTemp = "Off" Then
                        If iLg <> 2 Then
                            With CurrentStatsList.Item(i)
                                ' For example, 500 points, 100 offensive and 300 defensive
                                ' rebounds, 200 assists, 20 blocks and 50 steals give 1170.
                                ' Subtracting 100 turnovers, 250 missed field goals (450
                                ' attempted, 200 made) and 30 missed free throws (150 attempted,
                                ' 120 made) leaves 790.
                                iPt = .Points + .ORebs + .DRebs + .Assists + .Blocks + .Steals - .Turnovers - (.FGA - .FGM) - (.FTA - .FTM)
                                ' The score is floored at 1, so it is never negative and always
                                ' pads to a plain digit string.
                                If iPt <= 0 Then iPt = 1

                                ' The score is padded to five digits, so its text order matches
                                ' its numeric order only while it stays below 100000; 790 becomes
                                ' "00790".
                                ps.Add(.PlayerID, Format(iPt, "00000"))

                            End With
                        ElseIf iLg = 2 Then
                            With DLeagueStatsList.Item(i)
                                iPt = .Points + .ORebs + .DRebs + .Assists + .Blocks + .Steals - .Turnovers - (.FGA - .FGM) - (.FTA - .FTM)
                                If iPt <= 0 Then iPt = 1

                                ps.Add(.PlayerID, Format(iPt, "00000"))

                            End With
                        End If

                        j = j + 1
                    ElseIf sTemp = "Def" Then
                        If iLg <> 2 Then
                            With CurrentStatsList.Item(i)
                                ' With at least 250 shots faced, the penalty is points allowed per
                                ' 100 shots faced. For example, 200 defensive rebounds give 50,
                                ' plus 30 blocks, 40 steals and 20 forced turnovers. With 300
                                ' points allowed on 300 shots the penalty is 100, and a defender
                                ' rating of 5 adds 20, for 60 in all, which is stored as "01060".
                                If .ShotsFaced >= 250 Then
                                    iPt = Int(.DRebs / 4) + .Blocks + .Steals + .TOForced - (.PointsAllowed / .ShotsFaced * 100) + (PlayerList.Item(i).GetDefender(1) * 4)
                                Else
                                    ' Under 250 shots faced, a fixed penalty of 120 replaces the
                                    ' per-shot figure.
                                    iPt = Int(.DRebs / 4) + .Blocks + .Steals + .TOForced - (20 * 6) + (PlayerList.Item(i).GetDefender(1) * 4)
                                End If

                                ' Defensive scores can be negative; the 1000 offset keeps text order
                                ' matching numeric order.
                                ps.Add(.PlayerID, Format(iPt + 1000, "00000"))

                            End With
                        ElseIf iLg = 2 Then
                            With DLeagueStatsList.Item(i)
                                If .ShotsFaced >= 250 Then
                                    iPt = Int(.DRebs / 4) + .Blocks + .Steals + .TOForced - (.PointsAllowed / .ShotsFaced * 100) + (PlayerList.Item(i).GetDefender(1) * 4)
                                Else
                                    iPt = Int(.DRebs / 4) + .Blocks + .Steals + .TOForced - (20 * 6) + (PlayerList.Item(i).GetDefender(1) * 4)
                                End If

                                ps.Add(.PlayerID, Format(iPt + 1000, "00000"))

                            End With
                        End If

                        j = j + 1
                    End If
                End If
NextStatA:
            Next i
        Else
            If iLg = 1 Then
                ' A team's score is its players' average Credits divided by its wins, subtracted
                ' from 1000. An average of 30 with 10 wins gives 997, and with no wins the average
                ' is used undivided, giving 970. Fewer credits per win ranks a team higher.
                For i = 1 To League.NumTeams
                    iPt = 0
                    For teamID = 1 To TeamList.Item(i).NumPlayers
                        iPt = iPt + PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(teamID)).Credits
                    Next teamID

                    If TeamList.Item(i).NumPlayers > 0 Then
                        ' Int truncates the average, and a team with no players scores 0 and so
                        ' ends at 1000.
                        iPt = Int(iPt / TeamList.Item(i).NumPlayers)
                    Else
                        iPt = 0
                    End If

                    If TeamList.Item(i).Wins > 0 Then
                        ' Assigning the quotient to the Integer iPt rounds it instead of
                        ' truncating it.
                        iPt = iPt / TeamList.Item(i).Wins
                    End If

                    iPt = 1000 - iPt

                    ps.Add(TeamList.Item(i).TeamID, Format(iPt, "00000"))

                    j = j + 1

                Next i
            ElseIf iLg = 2 Then

                ' Level 2 always scores the fixed team indices 33 through 48.
                For i = 33 To 48

                    iPt = 0
                    For teamID = 1 To TeamList.Item(i).NumPlayers
                        iPt = iPt + PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(teamID)).Credits
                    Next teamID

                    If TeamList.Item(i).NumPlayers > 0 Then
                        iPt = Int(iPt / TeamList.Item(i).NumPlayers)
                    Else
                        iPt = 0
                    End If

                    If TeamList.Item(i).Wins > 0 Then
                        iPt = iPt / TeamList.Item(i).Wins
                    End If

                    iPt = 1000 - iPt

                    ps.Add(TeamList.Item(i).TeamID, Format(iPt, "00000"))

                    j = j + 1
                Next i
            Else
                ' Each level from 3 up covers eight teams after index 48: iLg 3 gives 49 to 56 and
                ' iLg 4 gives 57 to 64.
                StartTeam = (iLg - 3) * 8 + 48 + 1
                EndTeam = (iLg - 2) * 8 + 48

                For i = StartTeam To EndTeam
                    iPt = 0
                    For teamID = 1 To TeamList.Item(i).NumPlayers
                        iPt = iPt + PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(teamID)).Credits
                    Next teamID

                    If TeamList.Item(i).NumPlayers > 0 Then
                        iPt = Int(iPt / TeamList.Item(i).NumPlayers)
                    Else
                        iPt = 0
                    End If

                    If TeamList.Item(i).Wins > 0 Then
                        iPt = iPt / TeamList.Item(i).Wins
                    End If

                    iPt = 1000 - iPt

                    ps.Add(TeamList.Item(i).TeamID, Format(iPt, "00000"))

                    j = j + 1

                Next i
            End If
        End If

        PSDoevents()

        ' The sort must run before the read-out below, which depends on the sorted order.
        ps.Sort()

        ' The read-out starts from the last sorted position, so slot 1 receives ps.Item(ps.Count),
        ' slot 2 the entry before it, and so on.
        ip = ps.Count

        ' The loop always runs for all 1000 slots, whatever the value of ps.Count.
        For i = 1 To 1000
            PlayerListSorted(i) = ps.Item(ip)
            ip = ip - 1
        Next i
    End Sub
End Class
