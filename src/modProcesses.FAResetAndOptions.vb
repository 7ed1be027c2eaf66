' Rebuilds the free-agent pool and settles rookie-contract options, working on the shared global
' lists TeamList, PlayerList, NonPlayerList, CurrentStatsList, FAList and TransactionList. ResetFA
' throws away the old FAList and clears every team's target slots. On one specific game date it
' also seeds the pool with unsigned players and gives each a willingness score for each of a fixed
' range of teams. GetQualifyingOffer works out an offer from a player's first contract year,
' scaled by draft slot. RookieOptionDecisions goes through each team's roster and either extends a
' qualifying rookie deal by one year or closes the option, logging extensions made after the
' season starts.
Partial Module modProcesses
    Public Sub ResetFA()

        ' FA is replaced by a new clsFA for each eligible player, so each entry added to FAList is
        ' its own object; the instance made here is never added.
        Dim FA As New clsFA
        Dim TempBO As Short
        Dim Index As Short
        Dim x As Short
        Dim i As Short
        Dim ExtendInt As Short

        ' The pool is replaced wholesale, so offers held by the previous list are dropped rather
        ' than carried over.
        FAList = Nothing
        FAList = New clsFAList

        ' Target slots 1 to 50 are cleared on every team whatever the game date, so no team keeps
        ' targets from the old pool.
        For Index = 1 To TeamList.Count()
            For i = 1 To 50
                TeamList(Index).SetTargets(0, i)
            Next
        Next

        'let rookies go FA 3 years from draft if original team is gone
        If League.GameDate = 108 Then
            ' The block runs only on this one game date; teams 33 through 48 get CapStatus 420000,
            ' and this same range is the only set of teams that get willingness scores below.
            For Index = 33 To 48
                TeamList(Index).CapStatus = 420000
            Next

            ' A candidate must have no team, country 1 and slot-1 experience of six or less, and a
            ' first name other than "rookie"; all other players stay out of the pool.
            For Index = 1 To PlayerList.Count()
                With PlayerList(Index)
                    If .TeamID = 0 And .GetFirstName() <> "rookie" And .Country = 1 And .GetExperience(1) <= 6 Then
                        FA = New clsFA
                        FA.PlayerID = .PlayerID
                        FA.BestOffer = 0
                        ' Every offer field for this team is zeroed first, then the willingness
                        ' score TempBO is built up from GM personality, loyalty, winning and
                        ' playing time.
                        For x = 33 To 48
                            TempBO = 0
                            FA.SetAvgSalary(0, x)
                            FA.SetSalaryYears(0, x)
                            FA.SetTotalSalary(0, x)
                            For i = 1 To 7
                                FA.SetSalaryOffer(0, x, i)
                            Next

                            FA.SetException(0, x)

                            ' One roll from 1 to 100 per team; it matters only for the two extreme
                            ' personality bands, where a roll of 5 or less moves the base by two
                            ' instead of one.
                            ExtendInt = Int(Rnd() * 100) + 1
                            ' With no GM the base stays 0. Personality 9 or more gives +1 (+2 on a
                            ' low roll), 7 up to 9 gives +1, 4 up to 7 gives 0, 2 up to 4 gives
                            ' -1, exactly 1 gives -1 (-2 on a low roll), and any other value
                            ' leaves 0.
                            If TeamList(x).GMID = 0 Then
                            ElseIf NonPlayerList(TeamList(x).GMID).Personality >= 9 Then
                                If ExtendInt <= 5 Then
                                    TempBO = 2
                                Else
                                    TempBO = 1
                                End If
                            ElseIf NonPlayerList(TeamList(x).GMID).Personality >= 7 Then
                                TempBO = 1
                            ElseIf NonPlayerList(TeamList(x).GMID).Personality >= 4 Then
                                TempBO = 0
                            ElseIf NonPlayerList(TeamList(x).GMID).Personality >= 2 Then
                                TempBO = -1
                            ElseIf NonPlayerList(TeamList(x).GMID).Personality = 1 Then
                                If ExtendInt <= 5 Then
                                    TempBO = -2
                                Else
                                    TempBO = -1
                                End If
                            End If

                            ' The player's last team gets a fixed 8, 6 or 4 by loyalty, while
                            ' every other team gets a random 1 to 4, so the old team is never
                            ' behind another team on this step.
                            If .LastTeamID = x Then
                                If .Loyalty >= 80 Then
                                    TempBO = TempBO + 8
                                ElseIf .Loyalty >= 60 Then
                                    TempBO = TempBO + 6
                                Else
                                    TempBO = TempBO + 4
                                End If
                            Else
                                TempBO = TempBO + Int(Rnd() * 4) + 1
                            End If

                            ' Players with PlayForWinner below 20 add 1 for every team. At 80 or
                            ' more they add 2 when WinPct is 600 or more and 1 when it is 500 to
                            ' 599. The bands in between add 1 only at 600 or more.
                            If .PlayForWinner >= 80 Then
                                If TeamList(x).WinPct >= 600 Then
                                    TempBO = TempBO + 2
                                ElseIf TeamList(x).WinPct >= 500 Then
                                    TempBO = TempBO + 1
                                End If
                            ElseIf .PlayForWinner >= 60 Then
                                If TeamList(x).WinPct >= 600 Then
                                    TempBO = TempBO + 1
                                End If
                            ElseIf .PlayForWinner >= 40 Then
                                If TeamList(x).WinPct >= 600 Then
                                    TempBO = TempBO + 1
                                End If
                            ElseIf .PlayForWinner >= 20 Then
                                If TeamList(x).WinPct >= 600 Then
                                    TempBO = TempBO + 1
                                End If
                            Else
                                TempBO = TempBO + 1
                            End If

                            ' Credits are compared with the team's depth-chart value at the
                            ' player's position. PlayingTime 80 or more gains or loses 2, 60 to 79
                            ' gains or loses 1, 40 to 59 only gains 1 when the test passes, and
                            ' below 40 always gains 1.
                            If .PlayingTime >= 80 Then
                                If .Credits >= TeamList(x).GetDepthChart(.Position) Then
                                    TempBO = TempBO + 2
                                Else
                                    TempBO = TempBO - 2
                                End If
                            ElseIf .PlayingTime >= 60 Then
                                If .Credits >= TeamList(x).GetDepthChart(.Position) Then
                                    TempBO = TempBO + 1
                                Else
                                    TempBO = TempBO - 1
                                End If
                            ElseIf .PlayingTime >= 40 Then
                                If .Credits >= TeamList(x).GetDepthChart(.Position) Then
                                    TempBO = TempBO + 1
                                End If
                            Else
                                TempBO = TempBO + 1
                            End If

                            ' Negative totals are clamped to 0. Example: personality 2 gives -1, a
                            ' non-former team rolling 1 gives +1, PlayForWinner 90 at a 450 team
                            ' gives 0, and PlayingTime 85 with Credits below the depth value gives
                            ' -2, for a total of -2 that is stored as 0.
                            If TempBO < 0 Then
                                TempBO = 0
                            End If

                            FA.SetWillPlayFor(TempBO, x)
                        Next
                        ' Every seeded entry asks for 35000 over one year, whatever its
                        ' willingness scores.
                        FA.SalaryDemand = 35000
                        FA.YearsDemand = 1
                        FAList.Add(FA)
                    End If
                End With
            Next
        End If


    End Sub

    ''' <summary>
    ''' Example: a first-year salary of 1,000,000 gives a base of 400,000, and pick 10 multiplies
    ''' that by 1.362 for 544,800. The multiplier rises about 0.007 per pick and stays at 1.5 from
    ''' pick 29. A draft pick outside 1 to 32 leaves the result at 0.
    ''' </summary>
    Public Function GetQualifyingOffer(ByVal iPlayer As Short)
        GetQualifyingOffer = 0
        Dim OriginalSalary As Integer
        With PlayerList(iPlayer)
            ' Int truncates, so the base is the first contract year divided by 2.5, rounded down.
            OriginalSalary = Int(.GetContractYear(1) / 2.5)
            If .DraftPick = 1 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.3)
            ElseIf .DraftPick = 2 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.305)
            ElseIf .DraftPick = 3 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.312)
            ElseIf .DraftPick = 4 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.319)
            ElseIf .DraftPick = 5 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.326)
            ElseIf .DraftPick = 6 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.334)
            ElseIf .DraftPick = 7 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.341)
            ElseIf .DraftPick = 8 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.348)
            ElseIf .DraftPick = 9 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.355)
            ElseIf .DraftPick = 10 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.362)
            ElseIf .DraftPick = 11 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.369)
            ElseIf .DraftPick = 12 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.376)
            ElseIf .DraftPick = 13 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.383)
            ElseIf .DraftPick = 14 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.391)
            ElseIf .DraftPick = 15 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.398)
            ElseIf .DraftPick = 16 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.405)
            ElseIf .DraftPick = 17 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.412)
            ElseIf .DraftPick = 18 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.419)
            ElseIf .DraftPick = 19 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.426)
            ElseIf .DraftPick = 20 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.433)
            ElseIf .DraftPick = 21 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.441)
            ElseIf .DraftPick = 22 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.448)
            ElseIf .DraftPick = 23 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.455)
            ElseIf .DraftPick = 24 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.462)
            ElseIf .DraftPick = 25 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.469)
            ElseIf .DraftPick = 26 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.476)
            ElseIf .DraftPick = 27 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.483)
            ElseIf .DraftPick = 28 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.49)
            ElseIf .DraftPick = 29 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.5)
            ElseIf .DraftPick = 30 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.5)
            ElseIf .DraftPick = 31 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.5)
            ElseIf .DraftPick = 32 Then
                GetQualifyingOffer = Int(OriginalSalary * 1.5)
            End If
        End With
    End Function

    Public Sub RookieOptionDecisions()
        Dim db As DAO.Database
        Dim rs As DAO.Recordset
        Dim Message As String
        Dim i, j As Short
        Dim OptionVal As Integer
        Dim OptionReal As Integer
        Dim POTTotal As Short
        Dim Trans As New clsTransaction

        ' Teams whose GM is not human, and every team when AutoManage is on, get the automatic
        ' decision. Human teams fall to the Else branch, where pending options lapse.
        For i = 1 To League.NumTeams
            If NonPlayerList(TeamList(i).GMID).IsHuman = False Or League.AutoManage = True Then
                For j = 1 To TeamList(i).NumPlayers
                    With PlayerList(TeamList(i).GetCurrentPlayers(j))
                        ' Only players in the last year of a contract that still carries an open
                        ' rookie option are considered.
                        If .ContractYearsLeft = 1 And .RookieOptionAvailable Then
                            ' Weighted per-game production. Example: 15 PPG, 5 RPG, 1 BPG, 3 APG
                            ' and 1 SPG give 5,925,000 + 1,000,000 + 200,000 + 405,000 + 135,000 =
                            ' 7,665,000.
                            OptionVal = (CurrentStatsList(.PlayerID).PPG * 395000) + (CurrentStatsList(.PlayerID).RPG * 200000) + (CurrentStatsList(.PlayerID).BPG * 200000) + (CurrentStatsList(.PlayerID).APG * 135000) + (CurrentStatsList(.PlayerID).SPG * 135000)
                            ' A two-year deal gets a flat 7 percent raise. Longer deals use the
                            ' per-pick multiplier, which climbs in steps from 1.261 and levels off
                            ' at 1.805 from pick 28.
                            If .ContractYears = 2 Then
                                OptionReal = Int(.GetContractYear(1) * 1.07)
                            Else
                                If .DraftPick = 1 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.261)
                                ElseIf .DraftPick = 2 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.262)
                                ElseIf .DraftPick = 3 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.264)
                                ElseIf .DraftPick = 4 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.265)
                                ElseIf .DraftPick = 5 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.267)
                                ElseIf .DraftPick = 6 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.268)
                                ElseIf .DraftPick = 7 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.27)
                                ElseIf .DraftPick = 8 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.272)
                                ElseIf .DraftPick = 9 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.274)
                                ElseIf .DraftPick = 10 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.275)
                                ElseIf .DraftPick = 11 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.327)
                                ElseIf .DraftPick = 12 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.378)
                                ElseIf .DraftPick = 13 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.429)
                                ElseIf .DraftPick = 14 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.481)
                                ElseIf .DraftPick = 15 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.533)
                                ElseIf .DraftPick = 16 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.534)
                                ElseIf .DraftPick = 17 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.536)
                                ElseIf .DraftPick = 18 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.538)
                                ElseIf .DraftPick = 19 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.54)
                                ElseIf .DraftPick = 20 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.542)
                                ElseIf .DraftPick = 21 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.593)
                                ElseIf .DraftPick = 22 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.645)
                                ElseIf .DraftPick = 23 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.697)
                                ElseIf .DraftPick = 24 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.749)
                                ElseIf .DraftPick = 25 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.801)
                                ElseIf .DraftPick = 26 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.803)
                                ElseIf .DraftPick = 27 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.804)
                                ElseIf .DraftPick = 28 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.805)
                                ElseIf .DraftPick = 29 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.805)
                                ElseIf .DraftPick = 30 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.805)
                                ElseIf .DraftPick = 31 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.805)
                                ElseIf .DraftPick = 32 Then
                                    OptionReal = Int(.GetContractYear(1) * 1.805)
                                End If
                            End If

                            ' The potential total is a second route to keeping the player, so a
                            ' low-production prospect can still have the option taken.
                            POTTotal = CalcPOTCredits(TeamList(i).GetCurrentPlayers(j))

                            ' The option is taken when production reaches three quarters of the
                            ' option salary or POTTotal is 630 or more. Example: with OptionReal
                            ' at 2,000,000, OptionVal must be at least 1,500,000.
                            If OptionVal >= Int(OptionReal * 0.75) Or POTTotal >= 630 Then
                                ' The new salary is written to slot ContractYearsLeft + 1 before
                                ' the counters are raised; raising them first would write one slot
                                ' further on.
                                .SetContractYear(OptionReal, .ContractYearsLeft + 1)
                                .ContractYears = .ContractYears + 1
                                .ContractYearsLeft = .ContractYearsLeft + 1
                                .ContractValue = .ContractValue + OptionReal
                                ' Once the deal reaches four years the option is marked used and
                                ' the player can be extended. Shorter deals keep
                                ' RookieOptionAvailable True, so the option comes up again the
                                ' next time they reach their last year.
                                If .ContractYears >= 4 Then
                                    .RookieOptionAvailable = False
                                    .RookieOptionTaken = True
                                    .CanBeExtended = True
                                End If
                                ' On game date 0 or earlier the contract changes without a
                                ' database row or a TransactionList entry.
                                If League.GameDate > 0 Then
                                    ' A DAO engine option is set before the working save file is
                                    ' opened with exclusive access (second argument True).
                                    DAODBEngine_definst.SetOption(62, 15000)
                                    db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True)
                                    'Daily Transaction
                                    rs = db.OpenRecordset("Transactions")
                                    ' One row is appended to the Transactions table; the "0,000"
                                    ' format mask adds thousands separators to the salary.
                                    rs.AddNew()
                                    rs.Fields("PlayerID").Value = .UniqueID
                                    rs.Fields("PlayerName").Value = .GetFirstName & " " & .GetLastName
                                    rs.Fields("Day").Value = League.GameDate
                                    rs.Fields("Season").Value = League.SeasonID
                                    rs.Fields("Transaction").Value = "Had rookie option picked up by the " & TeamList(i).GetTeamName & " for $" & Format(OptionReal, "0,000") & " (" & ConvertDate(League.GameDate) & ")"
                                    rs.Fields("TeamID").Value = TeamList(i).TeamID

                                    rs.Update()
                                    rs.Close()
                                    ' Releasing the COM references keeps the DAO objects from
                                    ' holding the save file open until garbage collection.
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                                    db.Close()
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

                                    Message = "The " & TeamList(i).GetTeamName & " have picked up the rookie option on " & .GetFirstName & " " & .GetLastName
                                    ' A fresh clsTransaction is made for each event, so entries in
                                    ' TransactionList never share one object.
                                    Trans = New clsTransaction
                                    With Trans
                                        .GameDate = League.GameDate
                                        .TeamID = TeamList(i).TeamID
                                        .Season = League.SeasonID
                                        .SetAction(Message)
                                    End With
                                    TransactionList.Add(Trans)
                                End If
                            Else
                                ' When the option is declined, all three flags are cleared, so the
                                ' player also cannot be extended.
                                .RookieOptionAvailable = False
                                .RookieOptionTaken = False
                                .CanBeExtended = False
                            End If
                        End If
                    End With
                Next
            Else
                ' On human-managed teams without AutoManage, any option still pending in the final
                ' year lapses here, with the same flags as a decline.
                For j = 1 To TeamList(i).NumPlayers
                    With PlayerList(TeamList(i).GetCurrentPlayers(j))
                        If .ContractYearsLeft = 1 And .RookieOptionAvailable Then
                            .RookieOptionAvailable = False
                            .RookieOptionTaken = False
                            .CanBeExtended = False
                        End If
                    End With
                Next
            End If
        Next
    End Sub
End Module
