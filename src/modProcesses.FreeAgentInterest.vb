' Runs one pass of free-agent negotiation over FAList: each entry first has its salary and
' contract-length demands lowered in place according to League.GameDate and the player's Credits,
' then gets an interest score for each team it can join. The score starts from the team GM's
' Personality and gains or loses points as the player's Loyalty, Greed, PlayForWinner and
' PlayingTime traits are weighed against that team's cap status, exceptions, WinPct and depth
' chart. A date-based bonus and Country rules adjust it last, and the result goes to
' SetWillPlayFor with the team index. Because demands are overwritten, each call compounds on the
' last.
Option Strict Off
Option Explicit On

Partial Module modProcesses

    ''' <summary>
    ''' Reads PlayerList, TeamList and NonPlayerList, and writes only to the FAList entries, both
    ''' their demands and the per-team scores.
    ''' </summary>
    Private Sub ProcessFreeAgentInterest()

        Dim t As Short
        Dim i As Short
        Dim Loyalty As Short
        Dim MaxTeam As Short

        ' With foreign teams ignored, the loop stops at NumTeams, so the jump to index 49 below
        ' never happens.
        If League.IgnoreForeign Then
            MaxTeam = League.NumTeams
        Else
            MaxTeam = 120 ' number of non-us/can teams
        End If

        ' check each FA
        For i = 1 To FAList.Count

            ' first the salary demands
            If PlayerList.Item(FAList.Item(i).PlayerID).Credits >= 2140 Then
                ' Credits tiers run from highest to lowest, so only the first matching tier
                ' applies, and better-credited players hold their demand until a later date. For
                ' example, 2200 Credits keeps the demand unchanged until date 41, while 1500
                ' Credits starts cutting at 33.
                If League.GameDate >= 41 Then
                    ' Int truncates after dividing by 100000, so the cut demand is rounded down to
                    ' a whole 100,000. For example, 1,234,567 × 0.95 = 1,172,838.65, which becomes
                    ' 11 × 100000 = 1,100,000.
                    FAList.Item(i).SalaryDemand = Int((FAList.Item(i).SalaryDemand * 0.95) / 100000) * 100000
                End If
            ElseIf PlayerList.Item(FAList.Item(i).PlayerID).Credits >= 1950 Then
                If League.GameDate >= 39 Then
                    FAList.Item(i).SalaryDemand = Int((FAList.Item(i).SalaryDemand * 0.95) / 100000) * 100000
                End If
            ElseIf PlayerList.Item(FAList.Item(i).PlayerID).Credits >= 1770 Then
                If League.GameDate >= 37 Then
                    FAList.Item(i).SalaryDemand = Int((FAList.Item(i).SalaryDemand * 0.94) / 100000) * 100000
                End If
            ElseIf PlayerList.Item(FAList.Item(i).PlayerID).Credits >= 1600 Then
                If League.GameDate >= 35 Then
                    FAList.Item(i).SalaryDemand = Int((FAList.Item(i).SalaryDemand * 0.93) / 100000) * 100000
                End If
            ElseIf PlayerList.Item(FAList.Item(i).PlayerID).Credits >= 1420 Then
                If League.GameDate >= 33 Then
                    FAList.Item(i).SalaryDemand = Int((FAList.Item(i).SalaryDemand * 0.93) / 100000) * 100000
                End If
            Else
                ' Players below 1420 Credits are cut from date 31 at 7%, and from date 41 the cut
                ' rises to 10% per pass.
                If League.GameDate >= 31 And League.GameDate < 41 Then
                    FAList.Item(i).SalaryDemand = Int((FAList.Item(i).SalaryDemand * 0.93) / 100000) * 100000
                ElseIf League.GameDate >= 41 Then
                    FAList.Item(i).SalaryDemand = Int((FAList.Item(i).SalaryDemand * 0.9) / 100000) * 100000
                End If
            End If
            ' Years drop by one only on the exact dates 34 (just for players under 1600 Credits),
            ' 38 and 43. From 45 on, every player asks for a single year.
            If League.GameDate = 34 And PlayerList.Item(FAList.Item(i).PlayerID).Credits < 1600 Then
                FAList.Item(i).YearsDemand = FAList.Item(i).YearsDemand - 1
            ElseIf League.GameDate = 38 Then
                FAList.Item(i).YearsDemand = FAList.Item(i).YearsDemand - 1
            ElseIf League.GameDate = 43 Then
                FAList.Item(i).YearsDemand = FAList.Item(i).YearsDemand - 1
            ElseIf League.GameDate >= 45 Then
                FAList.Item(i).YearsDemand = 1
            End If
            ' Needed because the rounding above can push a demand below the league minimum, even
            ' to 0 when it falls under 100,000. The minimum depends on the player's experience.
            If FAList.Item(i).SalaryDemand < League.GetLeagueMin(PlayerList.Item(FAList.Item(i).PlayerID).GetExperience(1)) Then
                FAList.Item(i).SalaryDemand = League.GetLeagueMin(PlayerList.Item(FAList.Item(i).PlayerID).GetExperience(1))
            End If
            ' Keeps the decrements above from leaving a contract length of zero or less.
            If FAList.Item(i).YearsDemand < 1 Then
                FAList.Item(i).YearsDemand = 1
            End If

            ' now check each team to see if they are willing to play for him

            For t = 1 To MaxTeam
                ' Reassigning the loop variable skips the indices from NumTeams+1 up to 48 and
                ' resumes scoring at 49. Next then carries on to MaxTeam.
                If t = League.NumTeams + 1 Then
                    t = 49 'moving to mexico and puerto rico
                End If
                Loyalty = 0

                ' first teams personality

                Dim randnum As Short
                ' Int(Rnd() * 100) + 1 gives 1 to 100, so the "randnum <= 5" checks below fire
                ' about 5% of the time.
                randnum = CShort(Int(Rnd() * 100) + 1)

                ' A team with no GM (GMID 0) keeps the base score of 0, as does a Personality
                ' below 1.
                If TeamList.Item(t).GMID = 0 Then
                ElseIf NonPlayerList.Item(TeamList.Item(t).GMID).Personality >= 9 Then
                    ' Personality 9 or more gives +2 in 5% of cases and +1 otherwise. Personality
                    ' 1 to 2 mirrors this with -2 and -1.
                    If randnum <= 5 Then
                        Loyalty = 2
                    Else
                        Loyalty = 1
                    End If
                ElseIf NonPlayerList.Item(TeamList.Item(t).GMID).Personality >= 7 Then
                    Loyalty = 1
                ElseIf NonPlayerList.Item(TeamList.Item(t).GMID).Personality >= 5 Then
                    Loyalty = 0
                ElseIf NonPlayerList.Item(TeamList.Item(t).GMID).Personality >= 3 Then
                    Loyalty = -1
                ElseIf NonPlayerList.Item(TeamList.Item(t).GMID).Personality >= 1 Then
                    If randnum <= 5 Then
                        Loyalty = -2
                    Else
                        Loyalty = -1
                    End If
                End If

                ' now membership (and BIRD rights)
                If PlayerList.Item(FAList.Item(i).PlayerID).LastTeamID = t Then
                    ' Team t was the player's last team. Loyalty 80 or more adds 2, 60 to 79 adds
                    ' 1, and lower adds nothing.
                    If PlayerList.Item(FAList.Item(i).PlayerID).Loyalty >= 80 Then
                        Loyalty = Loyalty + 2
                    ElseIf PlayerList.Item(FAList.Item(i).PlayerID).Loyalty >= 60 And PlayerList.Item(FAList.Item(i).PlayerID).Loyalty < 80 Then
                        Loyalty = Loyalty + 1
                    End If
                    ' For the old team, three or more BirdYears count the same as enough cap room.
                    ' The greedier the player, the larger the reward and the penalty (±3, ±2, ±1),
                    ' and Greed below 40 always adds 1.
                    If PlayerList.Item(FAList.Item(i).PlayerID).Greed >= 80 Then
                        If PlayerList.Item(FAList.Item(i).PlayerID).BirdYears >= 3 Then
                            Loyalty = Loyalty + 3
                        ElseIf TeamList.Item(t).CapStatus >= League.GetLeagueMax(PlayerList.Item(FAList.Item(i).PlayerID).GetExperience(1)) * 0.9 Then
                            Loyalty = Loyalty + 3
                        Else
                            Loyalty = Loyalty - 3
                        End If
                    ElseIf PlayerList.Item(FAList.Item(i).PlayerID).Greed >= 60 And PlayerList.Item(FAList.Item(i).PlayerID).Greed < 80 Then
                        If PlayerList.Item(FAList.Item(i).PlayerID).BirdYears >= 3 Then
                            Loyalty = Loyalty + 2
                        ElseIf TeamList.Item(t).CapStatus >= League.GetLeagueMax(PlayerList.Item(FAList.Item(i).PlayerID).GetExperience(1)) * 0.8 Then
                            Loyalty = Loyalty + 2
                        Else
                            Loyalty = Loyalty - 2
                        End If
                    ElseIf PlayerList.Item(FAList.Item(i).PlayerID).Greed >= 40 And PlayerList.Item(FAList.Item(i).PlayerID).Greed < 60 Then
                        If PlayerList.Item(FAList.Item(i).PlayerID).BirdYears >= 3 Then
                            Loyalty = Loyalty + 1
                        ElseIf TeamList.Item(t).CapStatus >= League.GetLeagueMax(PlayerList.Item(FAList.Item(i).PlayerID).GetExperience(1)) * 0.7 Then
                            Loyalty = Loyalty + 1
                        Else
                            Loyalty = Loyalty - 1
                        End If
                    Else
                        Loyalty = Loyalty + 1
                    End If

                    'Signed players are not always valuable
                    If PlayerList.Item(FAList.Item(i).PlayerID).AttitudeO < 30 Or PlayerList.Item(FAList.Item(i).PlayerID).AttitudeC < 20 Or PlayerList.Item(FAList.Item(i).PlayerID).AttitudeT < 20 Then
                        ' Overwrites everything scored so far. At most +4 can follow from the
                        ' winner and playing-time steps, so this always ends at 0 after the clamp
                        ' below, before the date bonus.
                        Loyalty = -10

                    End If
                Else
                    ' now cap space and midlevel use

                    If PlayerList.Item(FAList.Item(i).PlayerID).Greed >= 80 Then
                        ' For other teams, cap room of at least 90% of the league max for the
                        ' player's experience gives +3. An unused mid-level exception gives +2,
                        ' and neither gives -2.
                        If TeamList.Item(t).CapStatus >= League.GetLeagueMax(PlayerList.Item(FAList.Item(i).PlayerID).GetExperience(1)) * 0.9 Then
                            Loyalty = Loyalty + 3
                        ElseIf Not TeamList.Item(t).UsedMidException Then
                            Loyalty = Loyalty + 2
                        Else
                            Loyalty = Loyalty - 2
                        End If
                    ElseIf PlayerList.Item(FAList.Item(i).PlayerID).Greed >= 60 And PlayerList.Item(FAList.Item(i).PlayerID).Greed < 80 Then
                        ' In the middle greed bands, either enough cap room or an unused mid-level
                        ' exception earns the points. The cap threshold falls with greed: 80%,
                        ' 70%, then 60%.
                        If TeamList.Item(t).CapStatus >= League.GetLeagueMax(PlayerList.Item(FAList.Item(i).PlayerID).GetExperience(1)) * 0.8 Or Not TeamList.Item(t).UsedMidException Then
                            Loyalty = Loyalty + 2
                        Else
                            Loyalty = Loyalty - 2
                        End If
                    ElseIf PlayerList.Item(FAList.Item(i).PlayerID).Greed >= 40 And PlayerList.Item(FAList.Item(i).PlayerID).Greed < 60 Then
                        If TeamList.Item(t).CapStatus >= League.GetLeagueMax(PlayerList.Item(FAList.Item(i).PlayerID).GetExperience(1)) * 0.7 Or Not TeamList.Item(t).UsedMidException Then
                            Loyalty = Loyalty + 1
                        Else
                            Loyalty = Loyalty - 1
                        End If
                    ElseIf PlayerList.Item(FAList.Item(i).PlayerID).Greed >= 20 And PlayerList.Item(FAList.Item(i).PlayerID).Greed < 40 Then
                        ' Only in the 20 to 39 greed band does an unused low exception count as
                        ' well. Greed under 20 always adds 1.
                        If TeamList.Item(t).CapStatus >= League.GetLeagueMax(PlayerList.Item(FAList.Item(i).PlayerID).GetExperience(1)) * 0.6 Or Not TeamList.Item(t).UsedMidException Or Not TeamList.Item(t).UsedLowException Then
                            Loyalty = Loyalty + 1
                        Else
                            Loyalty = Loyalty - 1
                        End If
                    Else
                        Loyalty = Loyalty + 1
                    End If
                End If

                ' WinPct is compared against 600, 500, 400 and lower cut-offs. Players with
                ' PlayForWinner 80 or more get +2 to -2 across those bands.
                If PlayerList.Item(FAList.Item(i).PlayerID).PlayForWinner >= 80 Then
                    If TeamList.Item(t).WinPct >= 600 Then
                        Loyalty = Loyalty + 2
                    ElseIf TeamList.Item(t).WinPct >= 500 And TeamList.Item(t).WinPct < 600 Then
                        Loyalty = Loyalty + 1
                    ElseIf TeamList.Item(t).WinPct >= 400 And TeamList.Item(t).WinPct < 500 Then
                        Loyalty = Loyalty - 1
                    ElseIf TeamList.Item(t).WinPct < 400 Then
                        Loyalty = Loyalty - 2
                    End If
                ElseIf PlayerList.Item(FAList.Item(i).PlayerID).PlayForWinner >= 60 And PlayerList.Item(FAList.Item(i).PlayerID).PlayForWinner < 80 Then
                    If TeamList.Item(t).WinPct >= 600 Then
                        Loyalty = Loyalty + 1
                    ElseIf TeamList.Item(t).WinPct >= 500 And TeamList.Item(t).WinPct < 600 Then
                        Loyalty = Loyalty + 0
                    ElseIf TeamList.Item(t).WinPct >= 400 And TeamList.Item(t).WinPct < 500 Then
                        Loyalty = Loyalty - 0
                    ElseIf TeamList.Item(t).WinPct < 400 Then
                        Loyalty = Loyalty - 1
                    End If
                ElseIf PlayerList.Item(FAList.Item(i).PlayerID).PlayForWinner >= 40 And PlayerList.Item(FAList.Item(i).PlayerID).PlayForWinner < 60 Then
                    If TeamList.Item(t).WinPct >= 600 Then
                        Loyalty = Loyalty + 1
                    ElseIf TeamList.Item(t).WinPct >= 500 And TeamList.Item(t).WinPct < 600 Then
                        Loyalty = Loyalty + 0
                    ElseIf TeamList.Item(t).WinPct >= 400 And TeamList.Item(t).WinPct < 500 Then
                        ' In the 40 to 59 band, a WinPct from 300 to 399 matches none of the
                        ' branches and leaves the score unchanged. Only a WinPct under 300 costs a
                        ' point.
                        Loyalty = Loyalty - 0
                    ElseIf TeamList.Item(t).WinPct < 300 Then
                        Loyalty = Loyalty - 1
                    End If
                ElseIf PlayerList.Item(FAList.Item(i).PlayerID).PlayForWinner >= 20 And PlayerList.Item(FAList.Item(i).PlayerID).PlayForWinner < 40 Then
                    ' In the 20 to 39 band, only the extremes matter: at least 600 gives +1, and
                    ' under 200 gives -1. PlayForWinner under 20 always adds 1.
                    If TeamList.Item(t).WinPct >= 600 Then
                        Loyalty = Loyalty + 1
                    ElseIf TeamList.Item(t).WinPct < 200 Then
                        Loyalty = Loyalty - 1
                    End If
                Else
                    Loyalty = Loyalty + 1
                End If

                ' now playing time
                If TeamList.Item(t).GetDepthChart(PlayerList.Item(FAList.Item(i).PlayerID).Position) > 0 Then
                    ' GetDepthChart returns a PlayerList index for the team's holder of the
                    ' player's position. The player gains when his Credits are at least that
                    ' holder's, and loses when they are lower.
                    If PlayerList.Item(FAList.Item(i).PlayerID).PlayingTime >= 80 Then
                        If PlayerList.Item(FAList.Item(i).PlayerID).Credits >= PlayerList.Item(TeamList.Item(t).GetDepthChart(PlayerList.Item(FAList.Item(i).PlayerID).Position)).Credits Then
                            Loyalty = Loyalty + 2
                        Else
                            Loyalty = Loyalty - 2
                        End If
                    ElseIf PlayerList.Item(FAList.Item(i).PlayerID).PlayingTime >= 60 And PlayerList.Item(FAList.Item(i).PlayerID).PlayingTime < 80 Then
                        If PlayerList.Item(FAList.Item(i).PlayerID).Credits >= PlayerList.Item(TeamList.Item(t).GetDepthChart(PlayerList.Item(FAList.Item(i).PlayerID).Position)).Credits Then
                            Loyalty = Loyalty + 1
                        Else
                            Loyalty = Loyalty - 1
                        End If
                    ElseIf PlayerList.Item(FAList.Item(i).PlayerID).PlayingTime >= 40 And PlayerList.Item(FAList.Item(i).PlayerID).PlayingTime < 60 Then
                        ' In the 40 to 59 PlayingTime band, trailing the holder costs nothing.
                        ' PlayingTime under 40 always adds 1.
                        If PlayerList.Item(FAList.Item(i).PlayerID).Credits >= PlayerList.Item(TeamList.Item(t).GetDepthChart(PlayerList.Item(FAList.Item(i).PlayerID).Position)).Credits Then
                            Loyalty = Loyalty + 1
                        End If
                    Else
                        Loyalty = Loyalty + 1
                    End If
                Else                    ' no one at his position
                    ' An empty depth-chart slot (0) counts as the best case for playing time.
                    Loyalty = Loyalty + 2
                End If

                ' The floor comes before the date bonus, so negative totals all start the bonus
                ' from 0. After this point, the only negative value that can be passed on is the
                ' -10 set below.
                If Loyalty < 0 Then
                    Loyalty = 0
                End If

                'prevents too many signings in summer so less amount of players gets signed and the amount
                'of fa - summer will skyrocket; This will: make rookies more valuable, decrease chance of AI
                'resigning their players in 1 team. Overall a better FA.
                If League.GameDate >= 34 And League.GameDate < 36 Then
                    ' The bonus grows with the date: +1 at 34 to 35, +2 at 36 to 38, +3 at 39 to
                    ' 40, and +4 at 41 to 42.
                    Loyalty = Loyalty + 1
                ElseIf League.GameDate >= 36 And League.GameDate < 39 Then
                    Loyalty = Loyalty + 2
                ElseIf League.GameDate >= 39 And League.GameDate < 41 Then
                    Loyalty = Loyalty + 3
                ElseIf League.GameDate >= 41 And League.GameDate < 43 Then
                    Loyalty = Loyalty + 4
                ElseIf League.GameDate >= 43 Then
                    ' From date 43, every team's score is replaced by a flat 5, whatever the
                    ' traits gave.
                    Loyalty = 5
                End If

                'do not sign PF
                If t <= 32 Then
                    ' Teams with index 32 or lower exclude players whose Country is above 1 when
                    ' they have no experience and a DraftRound of 0.
                    If PlayerList.Item(FAList.Item(i).PlayerID).Country > 1 And PlayerList.Item(FAList.Item(i).PlayerID).GetExperience(1) = 0 And PlayerList.Item(FAList.Item(i).PlayerID).DraftRound = 0 Then
                        Loyalty = -10
                    End If
                ElseIf PlayerList.Item(FAList.Item(i).PlayerID).Country <> 1 And PlayerList.Item(FAList.Item(i).PlayerID).Country <> TeamList.Item(t).Country Then
                    ' Teams above index 32 exclude players from any Country other than 1 or the
                    ' team's own. Players from the team's own country keep their full score.
                    Loyalty = -10
                ElseIf PlayerList.Item(FAList.Item(i).PlayerID).Country = 1 Then
                    ' Country-1 players get half the score at these teams, truncated by Int, so 5
                    ' becomes 2 and 1 becomes 0.
                    Loyalty = Int(Loyalty / 2)
                End If


                ' The stored value is always -10 or a score of zero or more, recorded against team
                ' index t on this free-agent entry.
                FAList.Item(i).SetWillPlayFor(Loyalty, t)

            Next
        Next i

    End Sub

End Module
