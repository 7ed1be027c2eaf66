' Runs one day of free-agent decisions over every FAList entry. A restricted free agent with a
' pending offer sheet counts down, and when the count hits zero his old team either matches or he
' joins the offering team. Any other player has weak offers dropped and teams ranked by his
' willingness to play for them. Then, based on the day and his credits, he may sign the first
' qualifying offer, take a one-year tender, or sign an offer sheet. Each outcome updates the
' shared PlayerList, TeamList and TransactionList and the results text, and settled entries are
' removed from FAList only after the loop. If the offseason free-agent form is open with sim-all
' checked, or SkipStage is set, it then advances a day and calls AIFAOffers, except on day 46.
Partial Module modProcesses

    ''' <summary>
    ''' Depends on each FAList entry's per-team offer tables (salary by year, options, years,
    ''' totals, exception flag) being filled before it runs. It reads and writes the global League,
    ''' PlayerList, TeamList and TransactionList, and it opens and closes the working save database
    ''' once for every transaction it records.
    ''' </summary>
    Public Sub PlayerDecisions()

        Dim bOffseason As Boolean

        Dim i As Int16
        ' Match flag for the RFA branch. True means the player's previous team takes over the
        ' offer-sheet terms, and it also picks the "match the offer" wording for the result
        ' message.
        Dim j As Boolean
        Dim JerseyOK As Boolean
        Dim k As Int16
        Dim m As Int16
        'This sub handles what happens to the offers - i.e. the best offer is chosen.

        Dim PlayerID As Integer
        Dim CurrBest As Int16
        Dim IncrBest As Int16
        Dim BarVal As Int16
        Dim TestVal As Int16
        Dim POCount As Int16
        Dim Best As Int16
        Dim Best2 As Int16
        Dim Best3 As Int16
        Dim Temp As Int16
        Dim Temp2 As Int16
        Dim EnoughRoom As Boolean
        Dim YouSure As Boolean
        Dim NewJersey As Int16
        Dim TeamID As Int16
        Dim PlayerList3 As Collection
        Dim PlayerList4 As Collection
        Dim NumAccepting As Int16
        Dim NumPlayers As Int16
        Dim STeamList As Collection
        Dim ASO As Int16
        Dim bTeamFound As Boolean
        Dim LeagueTempID As Int16
        ' Team IDs sorted by descending willingness to play for them, with the matching
        ' willingness values in WillingArrayVal at the same index. Only slots 1 to 120 are used.
        Dim WillingArray(120) As Int16
        Dim WillingArrayVal(120) As Int16
        Dim sql As String
        Dim rsz As DAO.Recordset
        Dim dbs As DAO.Database
        Dim sMessageNoAction As String
        Dim ContractOffer As Boolean
        Dim sOptionType As String
        Dim Demand As Integer
        Dim Temp3 As Integer
        ' Holds the FAList indexes (not player IDs) of entries settled in this pass, filled from
        ' slot 1 upward. They are deleted after the main loop so that deletions cannot shift the
        ' indexes the loop is still walking.
        Dim POArray(100) As Int16
        Dim ArrayValue As Int16
        Dim POArrayIndex As Int16

        ' StartVal and EndVal bound every per-team loop below. Offers from teams outside this
        ' range are neither read nor cleared.
        Dim StartVal As Int16
        Dim EndVal As Int16

        Dim tClsTrans As clsTransaction
        Dim tRoster As CRosterSetup
        Dim sMessage As String
        Dim sPath As String
        Dim tString As String

        Dim sShifter As String   'For naming file stuffs

        Dim CP As Int16
        Dim CP2 As Int16
        Dim CPPerDay As Int16
        Dim Rand As Int16
        Dim SignChance As Int16

        ' CauseTrouble means a qualifying offer was found and its team stored in BestOffer.
        ' WarnAndNoDownside means an RFA takes his previous team's one-year tender instead.
        Dim CauseTrouble As Boolean
        Dim WarnAndNoDownside As Boolean

        'BUILD THAT BAR
        Dim bPassed As Boolean

        tClsTrans = New clsTransaction

        ' Used only after all players are processed, to reinitialize each team's roster in the
        ' active range.
        tRoster = New CRosterSetup

        With frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
        End With
        ' MoveBar is called once per FAList entry, so the FA count is the bar's full length and
        ' iIncrements counts the entries done so far.
        iProgress = FAList.Count
        iIncrements = 0
        frmPopup.labMessage.Text = "Processing Offers"
        ' Lets the popup and its message repaint before the long loop holds the UI thread.
        System.Windows.Forms.Application.DoEvents()

        ' With foreign teams ignored, only league teams 1 to NumTeams are scanned. Otherwise all
        ' 120 team slots are scanned.
        If League.IgnoreForeign = True Then
            StartVal = 1
            EndVal = League.NumTeams
        Else
            StartVal = 1
            EndVal = 120
        End If

        ' Cleared so the results window shows only this pass's signings, tenders and offer sheets.
        ' Each one appends its message and a blank line.
        frmResults.txtResults.Text = ""

        POArrayIndex = 0

        ' Zeroes slots 1 to 100 so stale indexes from an earlier call cannot be deleted.
        For k = 1 To 100
            POArray(k) = 0
        Next

        ' PlayerID here is the position in FAList. Inside the With block, .PlayerID is the
        ' player's index into PlayerList, and the two must not be swapped.
        For PlayerID = 1 To FAList.Count

            iIncrements = iIncrements + 1
            frmPopup.MoveBar()

            With FAList.Item(PlayerID)

                'action needed on a rfa player
                If PlayerList.Item(.PlayerID).IsRFA = True And .RFADaysLeft > 0 And .BestOffer > 0 Then
                    .RFADaysLeft = .RFADaysLeft - 1
                    If .RFADaysLeft = 0 Then
                        j = True
                        'hard coded this because I have no idea how to use this piece of crap
                        Demand = GetCredDollarValue(.PlayerID)
                        If TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).OwnerSpend = 1 Then
                            'refuses all non-discount offers
                            Demand = Int(Demand * 0.85)
                        ElseIf TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).OwnerSpend = 2 Then
                            'refuses all non-discount offers
                            Demand = Int(Demand * 0.95)
                        ElseIf TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).OwnerSpend = 3 Then
                            'spends money if no need to re-sign
                            Demand = Int(Demand * 1)
                        ElseIf TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).OwnerSpend = 4 Then
                            'spends money like an idiot
                            Demand = Int(Demand * 1.05)
                        ElseIf TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).OwnerSpend = 5 Then
                            'spends money like a broke idiot
                            Demand = Int(Demand * 1.1)
                        End If

                        ' The previous team matches when the scaled demand is at least the offer
                        ' sheet's first-year salary and the team is computer-run or AutoOffseason
                        ' is on. Example: demand 5,250,000 against a 5,000,000 first year is
                        ' matched, but against 5,500,000 it is not.
                        If Demand >= .GetSalaryOffer(.BestOffer, 1) And (Not TeamList(PlayerList(.PlayerID).LastTeamID).HumanOwned Or League.AutoOffseason = True) Then
                            j = True
                        Else
                            j = False
                        End If

                        If j = True Then
                            ' On a match, the offering team's terms (seven salary years, length,
                            ' total and average) are copied into the previous team's slot with
                            ' options and exception cleared. BestOffer then points at the previous
                            ' team, so every step below signs him there.
                            .SetException(False, PlayerList(.PlayerID).LastTeamID)
                            For k = 1 To 7
                                .SetOptionOffer(0, PlayerList(.PlayerID).LastTeamID, k)
                                .SetSalaryOffer(.GetSalaryOffer(.BestOffer, k), PlayerList(.PlayerID).LastTeamID, k)
                            Next
                            .SetSalaryYears(.GetSalaryYears(.BestOffer), PlayerList(.PlayerID).LastTeamID)
                            .SetTotalSalary(.GetTotalSalary(.BestOffer), PlayerList(.PlayerID).LastTeamID)
                            .SetAvgSalary(.GetAvgSalary(.BestOffer), PlayerList(.PlayerID).LastTeamID)
                            .BestOffer = PlayerList(.PlayerID).LastTeamID
                        End If

                        ' Every team except the winner loses its offer. A losing team that used an
                        ' exception gets its Offered flag released, and a winner that used one has
                        ' it marked as used.
                        For k = StartVal To EndVal
                            'Random setup - just to clear some stuff then move on to the inner loop
                            If TeamList(k).TeamID <> .BestOffer Then
                                If .GetException(k) = True Then
                                    ' An exception offer is recognised only when the first-year
                                    ' salary exactly equals one of two cap-derived amounts.
                                    ' Example with a 60,000,000 cap: the first is Int(6,066,000 /
                                    ' 100000) * 100000 = 6,000,000, and the second is
                                    ' Int(2,024,400 / 10000) * 10000 = 2,020,000.
                                    If .GetSalaryOffer(k, 1) = Int((League.SalaryCap * 0.1011) / (100000)) * 100000 Then
                                        TeamList(k).OfferedMidException = False
                                    ElseIf .GetSalaryOffer(k, 1) = Int((League.SalaryCap * 0.03374) / (10000)) * 10000 Then
                                        TeamList(k).OfferedLowException = False
                                    End If
                                End If

                                For m = 1 To 7
                                    .SetSalaryOffer(0, k, m)
                                    .SetOptionOffer(0, k, m)
                                Next

                                .SetSalaryYears(0, k)
                                .SetTotalSalary(0, k)
                                .SetAvgSalary(0, k)
                                .SetException(False, k) 'changed to this from true
                            Else
                                If .GetException(k) = True Then
                                    If .GetSalaryOffer(k, 1) = Int((League.SalaryCap * 0.1011) / (100000)) * 100000 Then
                                        TeamList(k).UsedMidException = True
                                    ElseIf .GetSalaryOffer(k, 1) = Int((League.SalaryCap * 0.03374) / (10000)) * 10000 Then
                                        TeamList(k).UsedLowException = True
                                    End If
                                End If
                            End If
                        Next

                        ' The player keeps his number if JerseyCheck accepts it for the new team.
                        ' Otherwise numbers are drawn until one passes.
                        JerseyOK = JerseyCheck(.BestOffer, PlayerList(.PlayerID).JerseyNum)
                        If JerseyOK = True Then
                            Temp = PlayerList(.PlayerID).JerseyNum
                        End If

                        ' Random ranges by position: 1 and 2 draw 1–25, 3 draws 15–44, 4 draws
                        ' 30–54 and 5 draws 40–54. Int(30 * Rnd()) + 15, for example, yields 15 up
                        ' to 44.
                        Do While JerseyOK = False
                            If PlayerList(.PlayerID).Position = 1 Then
                                Temp = Int(25 * Rnd()) + 1
                            ElseIf PlayerList(.PlayerID).Position = 2 Then
                                Temp = Int(25 * Rnd()) + 1
                            ElseIf PlayerList(.PlayerID).Position = 3 Then
                                Temp = Int(30 * Rnd()) + 15
                            ElseIf PlayerList(.PlayerID).Position = 4 Then
                                Temp = Int(25 * Rnd()) + 30
                            ElseIf PlayerList(.PlayerID).Position = 5 Then
                                Temp = Int(15 * Rnd()) + 40
                            End If

                            JerseyOK = JerseyCheck(.BestOffer, Temp)
                        Loop

                        PlayerList(.PlayerID).JerseyNum = Temp

                        'get rid of the old salary and cap status
                        If PlayerList(.PlayerID).LastTeamID > 0 And PlayerList(.PlayerID).LastTeamID <> 500 Then
                            TeamList(PlayerList(.PlayerID).LastTeamID).TeamSalary = TeamList(PlayerList(.PlayerID).LastTeamID).TeamSalary - PlayerList(.PlayerID).GetContractYear(1)
                            ' CapStatus is always recomputed as cap minus payroll, so it stays in
                            ' step with TeamSalary.
                            TeamList(PlayerList(.PlayerID).LastTeamID).CapStatus = League.SalaryCap - TeamList(PlayerList(.PlayerID).LastTeamID).TeamSalary
                        End If

                        'set the player to the best offer
                        If PlayerList(.PlayerID).LastTeamID <> .BestOffer Then
                            PlayerList(.PlayerID).AttitudeC = 100
                            PlayerList(.PlayerID).AttitudeO = 100
                            PlayerList(.PlayerID).AttitudeT = 100
                        Else
                            PlayerList(.PlayerID).AttitudeO = PlayerList(.PlayerID).AttitudeO + 50
                            If PlayerList(.PlayerID).AttitudeO > 100 Then
                                PlayerList(.PlayerID).AttitudeO = 100
                            End If
                            PlayerList(.PlayerID).AttitudeC = PlayerList(.PlayerID).AttitudeC + 10
                            If PlayerList(.PlayerID).AttitudeC > 100 Then
                                PlayerList(.PlayerID).AttitudeC = 100
                            End If
                            PlayerList(.PlayerID).AttitudeT = PlayerList(.PlayerID).AttitudeT + 10
                            If PlayerList(.PlayerID).AttitudeT > 100 Then
                                PlayerList(.PlayerID).AttitudeT = 100
                            End If
                        End If

                        ' Only the first-year salary is charged to the new team's payroll.
                        ' NumPlayers is raised before SetCurrentPlayers so the player takes the
                        ' new last roster slot.
                        TeamList(.BestOffer).TeamSalary = TeamList(.BestOffer).TeamSalary + .GetSalaryOffer(.BestOffer, 1)
                        TeamList(.BestOffer).CapStatus = League.SalaryCap - TeamList(.BestOffer).TeamSalary
                        TeamList(.BestOffer).NumPlayers = TeamList(.BestOffer).NumPlayers + 1
                        TeamList(.BestOffer).SetCurrentPlayers(.PlayerID, TeamList(.BestOffer).NumPlayers)
                        PlayerList(.PlayerID).TeamID = .BestOffer
                        PlayerList(.PlayerID).ContractYears = .GetSalaryYears(.BestOffer)
                        PlayerList(.PlayerID).ContractYearsLeft = .GetSalaryYears(.BestOffer)
                        PlayerList(.PlayerID).ContractValue = .GetTotalSalary(.BestOffer)

                        ' All seven salary and option slots are copied. Years past the contract
                        ' length carry whatever the offer holds there, which is zero for slots
                        ' that were cleared.
                        For k = 1 To 7
                            PlayerList(.PlayerID).SetContractYear(.GetSalaryOffer(.BestOffer, k), k)
                            PlayerList(.PlayerID).SetOptionType(.GetOptionOffer(.BestOffer, k), k)
                        Next

                        'RFA is a different story because of the match formula so this handles that
                        If j = True Then
                            sMessage = TeamList(.BestOffer).GetCityName & " " & TeamList(.BestOffer).GetTeamName & " match the offer to re-sign " & PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
                        ElseIf .GetOptionOffer(.BestOffer, .GetSalaryYears(.BestOffer)) = 0 Then
                            If .BestOffer = PlayerList(.PlayerID).LastTeamID Then
                                sMessage = TeamList(.BestOffer).GetCityName & " " & TeamList(.BestOffer).GetTeamName & " re-sign " & PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
                            Else
                                sMessage = TeamList(.BestOffer).GetCityName & " " & TeamList(.BestOffer).GetTeamName & " sign " & PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
                                ' Only a move to a new team resets BirdYears and starts the
                                ' no-trade period. Example: signing on day 30 gives 134 − 30 + 90
                                ' = 194 days until tradeable.
                                PlayerList(.PlayerID).BirdYears = 0
                                PlayerList(.PlayerID).NinetyDayNoTrade = True
                                PlayerList(.PlayerID).DaysLeftUntilTradeable = 134 - League.GameDate + 90
                            End If
                        Else
                            sOptionType = ""
                            If .GetOptionOffer(.BestOffer, .GetSalaryYears(.BestOffer)) = 1 Then
                                sOptionType = "player"
                            ElseIf .GetOptionOffer(.BestOffer, .GetSalaryYears(.BestOffer)) = 2 Then
                                sOptionType = "team"
                            ElseIf .GetOptionOffer(.BestOffer, .GetSalaryYears(.BestOffer)) = 3 Then
                                sOptionType = "early termination"
                            End If
                            If .BestOffer = PlayerList(.PlayerID).LastTeamID Then
                                sMessage = TeamList(.BestOffer).GetCityName & " " & TeamList(.BestOffer).GetTeamName & " re-sign " & PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract with a " & sOptionType & " option worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
                            Else
                                sMessage = TeamList(.BestOffer).GetCityName & " " & TeamList(.BestOffer).GetTeamName & " sign " & PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract with a " & sOptionType & " option worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
                                PlayerList(.PlayerID).BirdYears = 0
                                PlayerList(.PlayerID).NinetyDayNoTrade = True
                                PlayerList(.PlayerID).DaysLeftUntilTradeable = 134 - League.GameDate + 90
                            End If
                        End If

                        ' A new clsTransaction is built for each event so entries already in
                        ' TransactionList are not changed.
                        tClsTrans = New clsTransaction
                        tClsTrans.GameDate = League.GameDate
                        tClsTrans.TeamID = .BestOffer
                        tClsTrans.Season = League.SeasonID
                        tClsTrans.SetAction(sMessage)
                        TransactionList.Add(tClsTrans)
                        DAODBEngine_definst.SetOption(62, 15000)

                        ' Opens the working save exclusively and writable, adds one row to
                        ' Transactions, then closes it and releases both COM objects so no DAO
                        ' handle stays open between events.
                        dbs = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                        rsz = dbs.OpenRecordset("Transactions")
                        rsz.AddNew()
                        rsz.Fields("PlayerID").Value = PlayerList.Item(.PlayerID).UniqueID
                        rsz.Fields("PlayerName").Value = PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName
                        rsz.Fields("Day").Value = League.GameDate
                        rsz.Fields("Season").Value = League.SeasonID
                        ' Teams with TeamID up to 48 are written as "the" plus the team name, and
                        ' higher IDs by city name.
                        If TeamList.Item(.BestOffer).TeamID <= 48 Then
                            rsz.Fields("Transaction").Value = "Signed by the " & TeamList.Item(.BestOffer).GetTeamName & " as a free agent for a deal worth $" & Format(.GetTotalSalary(.BestOffer), "0,000") & " over " & .GetSalaryYears(.BestOffer) & " years (" & ConvertDate(League.GameDate) & ")"
                        Else
                            rsz.Fields("Transaction").Value = "Signed by " & TeamList.Item(.BestOffer).GetCityName & " as a free agent for a deal worth $" & Format(.GetTotalSalary(.BestOffer), "0,000") & " over " & .GetSalaryYears(.BestOffer) & " years (" & ConvertDate(League.GameDate) & ")"
                        End If
                        rsz.Fields("TeamID").Value = TeamList.Item(.BestOffer).TeamID
                        rsz.Update()
                        rsz.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(rsz)
                        dbs.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(dbs)
                        frmResults.txtResults.Text = frmResults.txtResults.Text & sMessage & vbNewLine & vbNewLine

                        ' Records the FAList position, not the player ID, for deletion after the
                        ' loop.
                        POArrayIndex = POArrayIndex + 1
                        POArray(POArrayIndex) = PlayerID

                        'reset this
                        PlayerList(.PlayerID).IsRFA = False
                    End If
                Else
                    ' First step for an ordinary player: drop any team offer he would reject, so
                    ' that only acceptable offers are left when teams are ranked.
                    For TeamID = StartVal To EndVal
                        ' Starts True so a team with no first-year salary offered is left alone
                        ' and its (empty) offer fields are not touched.
                        ContractOffer = True
                        If .GetSalaryOffer(TeamID, 1) > 0 Then

                            ' An offer is rejected if willingness is below 1 or the team already
                            ' has 15 or more players.
                            If .GetWillPlayFor(TeamID) < 1 Or TeamList.Item(TeamID).NumPlayers >= 15 Then
                                ContractOffer = False
                            Else
                                ' The minimum first-year salary depends on Greed: 60 and above
                                ' needs 55% of SalaryDemand, below 40 needs 17%, and anything else
                                ' needs 33%. Example: a 4,000,000 demand at Greed 50 needs at
                                ' least 1,320,000.
                                If PlayerList.Item(.PlayerID).Greed >= 60 Then
                                    If .GetSalaryOffer(TeamID, 1) < (.SalaryDemand * 0.55) Then
                                        ContractOffer = False
                                    End If
                                ElseIf PlayerList.Item(.PlayerID).Greed < 40 Then
                                    If .GetSalaryOffer(TeamID, 1) < (.SalaryDemand * 0.17) Then
                                        ContractOffer = False
                                    End If
                                Else
                                    If .GetSalaryOffer(TeamID, 1) < (.SalaryDemand * 0.33) Then
                                        ContractOffer = False
                                    End If
                                End If
                            End If

                            'This code is to handle situations in the offseason when a team is missing players and wanting to sign
                            If League.GameDate >= 38 And TeamList.Item(TeamID).NumPlayers < 15 Then
                                ContractOffer = True
                            End If
                        End If

                        ' Rejected offers are wiped and any exception flag is released, the same
                        ' way losing offers are handled elsewhere.
                        If ContractOffer = False Then
                            If .GetException(TeamID) = True Then
                                If .GetSalaryOffer(TeamID, 1) = Int((League.SalaryCap * 0.1011) / (100000)) * 100000 Then
                                    TeamList.Item(TeamID).OfferedMidException = False
                                ElseIf .GetSalaryOffer(TeamID, 1) = Int((League.SalaryCap * 0.03374) / (10000)) * 10000 Then
                                    TeamList.Item(TeamID).OfferedLowException = False
                                End If
                            End If

                            For m = 1 To 7
                                .SetSalaryOffer(0, TeamID, m)
                                .SetOptionOffer(0, TeamID, m)
                            Next

                            .SetSalaryYears(0, TeamID)
                            .SetTotalSalary(0, TeamID)
                            .SetAvgSalary(0, TeamID)
                            .SetException(False, TeamID) 'changed to this from true
                        End If
                    Next

                    ' Reset for each player so one player's ranking never carries into the next.
                    For k = 1 To 120
                        WillingArray(k) = 0
                        WillingArrayVal(k) = 0
                    Next k

                    ' Insertion into a descending list: each team goes into the first slot whose
                    ' value it beats, and lower entries shift down one, dropping the last. Teams
                    ' with willingness 0 or below are never inserted, and equal values keep the
                    ' earlier team first. Example: A at 5 then B at 8 gives B in slot 1 and A in
                    ' slot 2.
                    For TeamID = StartVal To EndVal
                        For m = 1 To 120
                            If .GetWillPlayFor(TeamID) > WillingArrayVal(m) Then
                                For k = 120 To m + 1 Step -1
                                    WillingArray(k) = WillingArray(k - 1)
                                    WillingArrayVal(k) = WillingArrayVal(k - 1)
                                Next k

                                WillingArray(m) = TeamID
                                WillingArrayVal(m) = .GetWillPlayFor(TeamID)
                                ' Setting m to its bound ends the inner For at Next, so each team
                                ' is inserted only once.
                                m = 120
                            End If
                        Next
                    Next

                    CauseTrouble = False
                    WarnAndNoDownside = False

                    'Signs on day 27
                    If League.GameDate = 27 Then
                        If PlayerList(.PlayerID).Credits <= 930 Then
                            SignChance = 100
                        ElseIf PlayerList(.PlayerID).Credits <= 1250 Then
                            SignChance = 50
                        ElseIf PlayerList(.PlayerID).Credits <= 1600 Then
                            SignChance = 25
                        Else
                            SignChance = 0
                        End If
                    ElseIf League.GameDate = 28 Then
                        If PlayerList(.PlayerID).Credits <= 1250 Then
                            SignChance = 100
                        ElseIf PlayerList(.PlayerID).Credits <= 1600 Then
                            SignChance = 50
                        ElseIf PlayerList(.PlayerID).Credits <= 1950 Then
                            SignChance = 25
                        Else
                            SignChance = 0
                        End If
                    ElseIf League.GameDate = 29 Then
                        If PlayerList(.PlayerID).Credits <= 1600 Then
                            SignChance = 100
                        ElseIf PlayerList(.PlayerID).Credits <= 1950 Then
                            SignChance = 50
                        ElseIf PlayerList(.PlayerID).Credits <= 2140 Then
                            SignChance = 25
                        Else
                            SignChance = 0
                        End If
                    ElseIf League.GameDate = 30 Then
                        If PlayerList(.PlayerID).Credits <= 1950 Then
                            SignChance = 100
                        ElseIf PlayerList(.PlayerID).Credits <= 2140 Then
                            SignChance = 50
                        ElseIf PlayerList(.PlayerID).Credits <= 2340 Then
                            SignChance = 25
                        Else
                            SignChance = 0
                        End If
                    ElseIf League.GameDate = 31 Then
                        If PlayerList(.PlayerID).Credits <= 2140 Then
                            SignChance = 100
                        ElseIf PlayerList(.PlayerID).Credits <= 2340 Then
                            SignChance = 50
                        Else
                            SignChance = 25
                        End If
                    ElseIf League.GameDate = 32 Then
                        If PlayerList(.PlayerID).Credits <= 2340 Then
                            SignChance = 100
                        Else
                            SignChance = 50
                        End If
                    Else
                        SignChance = 100
                    End If

                    ' CP2 sets how many ranked teams he considers per available day: 2 from 1,250
                    ' credits up, 3 from 930, 4 from 630, and 5 below that.
                    If PlayerList(.PlayerID).Credits >= 1250 Then
                        CP2 = 2
                    ElseIf PlayerList(.PlayerID).Credits >= 930 Then
                        CP2 = 3
                    ElseIf PlayerList(.PlayerID).Credits >= 630 Then
                        CP2 = 4
                    Else
                        CP2 = 5
                    End If

                    ' Draws 1 to 100, so a SignChance of 100 always passes and 0 never does.
                    Rand = Int((Rnd() * 100)) + 1

                    ' DaysAvailable grows only on days he decides, and the window covers
                    ' DaysAvailable × CP2 top-ranked teams. Example: the third deciding day at
                    ' 1,000 credits looks at the top 9.
                    If Rand <= SignChance Then
                        .DaysAvailable = .DaysAvailable + 1
                        For CP = 1 To (.DaysAvailable * CP2)

                            If WillingArray(CP) > 0 Then
                                ' Teams are checked in willingness order, and the first that meets
                                ' the day's thresholds on first-year salary and years wins.
                                ' Through day 32 the full demand is needed. After that it drops to
                                ' 90% and years −1 through 34, 80% through 36, 70% and −2 through
                                ' 38, 60% through 40, and 50% and −3 through 42.
                                If League.GameDate <= 32 Then
                                    If .GetSalaryOffer(WillingArray(CP), 1) >= .SalaryDemand And .GetSalaryYears(WillingArray(CP)) >= .YearsDemand Then
                                        CauseTrouble = True
                                        .BestOffer = WillingArray(CP)
                                        ' Moving CP to the loop's upper bound ends the loop at
                                        ' Next Cp, so the most willing qualifying team is kept.
                                        CP = ((.DaysAvailable * CP2))
                                    End If
                                ElseIf League.GameDate <= 34 Then
                                    If .GetSalaryOffer(WillingArray(CP), 1) >= .SalaryDemand * 0.9 And .GetSalaryYears(WillingArray(CP)) >= .YearsDemand - 1 Then
                                        CauseTrouble = True
                                        .BestOffer = WillingArray(CP)
                                        CP = ((.DaysAvailable * CP2))
                                    End If
                                ElseIf League.GameDate <= 36 Then
                                    If .GetSalaryOffer(WillingArray(CP), 1) >= .SalaryDemand * 0.8 And .GetSalaryYears(WillingArray(CP)) >= .YearsDemand - 1 Then
                                        CauseTrouble = True
                                        .BestOffer = WillingArray(CP)
                                        CP = ((.DaysAvailable * CP2))
                                    End If
                                ElseIf League.GameDate <= 38 Then
                                    If .GetSalaryOffer(WillingArray(CP), 1) >= .SalaryDemand * 0.7 And .GetSalaryYears(WillingArray(CP)) >= .YearsDemand - 2 Then
                                        CauseTrouble = True
                                        .BestOffer = WillingArray(CP)
                                        CP = ((.DaysAvailable * CP2))
                                    End If
                                    ' On days 37–38 an RFA without a winner yet rolls 1 to 300
                                    ' against the day number for each team examined. Example: on
                                    ' day 38 the chance is 38/300, about 12.7%, per team checked.
                                    If PlayerList(.PlayerID).IsRFA = True And CauseTrouble = False Then
                                        Rand = Int((Rnd() * 300)) + 1
                                        If Rand <= League.GameDate Then
                                            WarnAndNoDownside = True
                                        End If
                                    End If
                                ElseIf League.GameDate <= 40 Then
                                    If .GetSalaryOffer(WillingArray(CP), 1) >= .SalaryDemand * 0.6 And .GetSalaryYears(WillingArray(CP)) >= .YearsDemand - 2 Then
                                        CauseTrouble = True
                                        .BestOffer = WillingArray(CP)
                                        CP = ((.DaysAvailable * CP2))
                                    End If
                                    If PlayerList(.PlayerID).IsRFA = True And CauseTrouble = False Then
                                        ' On days 39–40 the roll is 1 to 200 against twice the
                                        ' day. Example: on day 40 that is 80/200, or 40%.
                                        Rand = Int((Rnd() * 200)) + 1
                                        If Rand <= (League.GameDate * 2) Then
                                            WarnAndNoDownside = True
                                        End If
                                    End If
                                ElseIf League.GameDate <= 42 Then
                                    If .GetSalaryOffer(WillingArray(CP), 1) >= .SalaryDemand * 0.5 And .GetSalaryYears(WillingArray(CP)) >= .YearsDemand - 3 Then
                                        CauseTrouble = True
                                        .BestOffer = WillingArray(CP)
                                        CP = ((.DaysAvailable * CP2))
                                    End If
                                    If PlayerList(.PlayerID).IsRFA = True And CauseTrouble = False Then
                                        ' On day 41 the roll is 1 to 100 against 82, so 82%. On
                                        ' day 42 the tender is certain once an RFA reaches this
                                        ' check without a winner.
                                        If League.GameDate = 41 Then
                                            Rand = Int((Rnd() * 100)) + 1
                                            If Rand <= (League.GameDate * 2) Then
                                                WarnAndNoDownside = True
                                            End If
                                        Else
                                            WarnAndNoDownside = True
                                        End If
                                    End If
                                ElseIf League.GameDate >= 43 AndAlso .GetSalaryOffer(WillingArray(CP), 1) > 1 Then
                                    CauseTrouble = True
                                    .BestOffer = WillingArray(CP)
                                    CP = ((.DaysAvailable * CP2))
                                End If
                            End If
                        Next CP
                    End If

                    ' The tender takes priority even if a later team in the window set
                    ' CauseTrouble. He goes back to his previous team for one year at his current
                    ' year-one salary.
                    If WarnAndNoDownside = True Then
                        .BestOffer = PlayerList.Item(.PlayerID).LastTeamID
                        ' Every team's offer in range is cleared, including the previous team's,
                        ' so none stays open for him.
                        For k = StartVal To EndVal
                            If .GetException(k) = True Then
                                If .GetSalaryOffer(k, 1) = Int((League.SalaryCap * 0.1011) / (100000)) * 100000 Then
                                    TeamList.Item(k).OfferedMidException = False
                                ElseIf .GetSalaryOffer(k, 1) = Int((League.SalaryCap * 0.03374) / (10000)) * 10000 Then
                                    TeamList.Item(k).OfferedLowException = False
                                End If
                            End If

                            For m = 1 To 7
                                .SetSalaryOffer(0, k, m)
                                .SetOptionOffer(0, k, m)
                            Next

                            .SetSalaryYears(0, k)
                            .SetTotalSalary(0, k)
                            .SetAvgSalary(0, k)
                            .SetException(False, k) 'changed to this from true
                        Next

                        ' Taking the tender lowers AttitudeO by 10, with a floor of 1.
                        PlayerList(.PlayerID).AttitudeO = PlayerList(.PlayerID).AttitudeO - 10
                        If PlayerList(.PlayerID).AttitudeO < 1 Then PlayerList(.PlayerID).AttitudeO = 1
                        TeamList(PlayerList(.PlayerID).LastTeamID).NumPlayers = TeamList(PlayerList(.PlayerID).LastTeamID).NumPlayers + 1
                        ' BestOffer was just set to LastTeamID, so the count raised on the
                        ' previous team is the slot filled on that same team.
                        TeamList(.BestOffer).SetCurrentPlayers(.PlayerID, TeamList(PlayerList(.PlayerID).LastTeamID).NumPlayers)
                        PlayerList(.PlayerID).TeamID = PlayerList(.PlayerID).LastTeamID
                        ' Only the length and total change. Year one keeps its existing amount,
                        ' and the other contract years are not touched.
                        PlayerList(.PlayerID).ContractYears = 1
                        PlayerList(.PlayerID).ContractYearsLeft = 1
                        PlayerList(.PlayerID).ContractValue = PlayerList(.PlayerID).GetContractYear(1)
                        sMessage = PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " accepts a 1 year tender offer from the " & TeamList(.BestOffer).GetCityName & " " & TeamList(.BestOffer).GetTeamName & " worth $" & Format(PlayerList(.PlayerID).GetContractYear(1), "0,000")

                        tClsTrans = New clsTransaction
                        tClsTrans.GameDate = League.GameDate
                        tClsTrans.TeamID = .BestOffer
                        tClsTrans.Season = League.SeasonID
                        tClsTrans.SetAction(sMessage)
                        TransactionList.Add(tClsTrans)
                        DAODBEngine_definst.SetOption(62, 15000)
                        dbs = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                        rsz = dbs.OpenRecordset("Transactions")
                        rsz.AddNew()
                        rsz.Fields("PlayerID").Value = PlayerList.Item(.PlayerID).UniqueID
                        rsz.Fields("PlayerName").Value = PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName
                        rsz.Fields("Day").Value = League.GameDate
                        rsz.Fields("Season").Value = League.SeasonID
                        ' Team name only here, with no TeamID check, unlike the signing rows.
                        rsz.Fields("Transaction").Value = "Signed a 1 year tender offer with the " & TeamList(.BestOffer).GetTeamName & " worth $" & Format(PlayerList(.PlayerID).GetContractYear(1), "0,000") & "(" & ConvertDate(League.GameDate) & ")"
                        rsz.Fields("TeamID").Value = TeamList.Item(.BestOffer).TeamID
                        rsz.Update()
                        rsz.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(rsz)
                        dbs.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(dbs)
                        frmResults.txtResults.Text = frmResults.txtResults.Text & sMessage & vbNewLine & vbNewLine

                        ' A tender settles him, so his FAList entry is removed after the loop.
                        POArrayIndex = POArrayIndex + 1
                        POArray(POArrayIndex) = PlayerID
                        ' Both flags are reset so the offer-sheet and signing blocks below are
                        ' skipped for this player.
                        CauseTrouble = False
                        WarnAndNoDownside = False
                    End If

                    ' An offer sheet is created only when the winner is a different team. An RFA
                    ' whose previous team wins falls through to the ordinary signing below.
                    If CauseTrouble = True And PlayerList(.PlayerID).IsRFA = True Then
                        If .BestOffer <> PlayerList(.PlayerID).LastTeamID Then
                            'Big match offer headache

                            For k = StartVal To EndVal
                                If TeamList.Item(k).TeamID <> .BestOffer And TeamList.Item(k).TeamID <> PlayerList(.PlayerID).LastTeamID Then

                                    'Random setup - just to clear some stuff then move on to the inner loop
                                    If .GetException(k) = True Then
                                        If .GetSalaryOffer(k, 1) = Int((League.SalaryCap * 0.1011) / (100000)) * 100000 Then
                                            TeamList.Item(k).OfferedMidException = False
                                        ElseIf .GetSalaryOffer(k, 1) = Int((League.SalaryCap * 0.03374) / (10000)) * 10000 Then
                                            TeamList.Item(k).OfferedLowException = False
                                        End If
                                    End If

                                    For m = 1 To 7
                                        .SetSalaryOffer(0, k, m)
                                        .SetOptionOffer(0, k, m)
                                    Next

                                    .SetSalaryYears(0, k)
                                    .SetTotalSalary(0, k)
                                    .SetAvgSalary(0, k)
                                    .SetException(False, k) 'changed to this from true
                                End If
                            Next
                            ' An offer sheet is logged only in memory and in the results text,
                            ' with no Transactions row. He is not added to POArray, so he stays in
                            ' FAList until the countdown settles him.
                            sMessage = TeamList(.BestOffer).GetCityName & " " & TeamList(.BestOffer).GetTeamName & " sign " & PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " to an offer sheet for a " & .GetSalaryYears(.BestOffer) & "-year contract worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")

                            tClsTrans = New clsTransaction
                            tClsTrans.GameDate = League.GameDate
                            tClsTrans.TeamID = .BestOffer
                            tClsTrans.Season = League.SeasonID
                            tClsTrans.SetAction(sMessage)
                            TransactionList.Add(tClsTrans)

                            frmResults.txtResults.Text = frmResults.txtResults.Text & sMessage & vbNewLine & vbNewLine

                            ' A human-run previous team is notified by a row in its general
                            ' manager's .coa database, named from the GM's first and last name.
                            If TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).HumanOwned = True Then
                                sPath = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).GMID).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).GMID).GetLastName & ".coa"

                                DAODBEngine_definst.SetOption(62, 15000)
                                dbs = DAODBEngine_definst.OpenDatabase(sPath, True, False, ";pwd=YOUR_PASSWORD")

                                rsz = dbs.OpenRecordset("Emails")

                                ' The email sound plays only when the logged-in user is that GM.
                                If EmailSoundPlay = True And UserLoaded = TeamList(PlayerList(.PlayerID).LastTeamID).GMID Then
                                    PlayNonLoopSound(True, "\audio\interface\email.wav")
                                End If

                                rsz.AddNew()
                                rsz.Fields("From").Value = "League Commissioner"
                                rsz.Fields("Subject").Value = PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " Contract Offer"
                                rsz.Fields("Message").Value = PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " has signed an offer sheet with the " & TeamList(.BestOffer).GetCityName & " " & TeamList(.BestOffer).GetTeamName & " for a " & .GetSalaryYears(.BestOffer) & "-year contract worth $" & Format(.GetTotalSalary(.BestOffer), "0,000") & " with a first year salary of $" & Format(.GetSalaryOffer(.BestOffer, 1), "0,000") & ". You have three days to match or decline the offer. If you do not respond by the time period the offer will be declined."
                                rsz.Fields("Day").Value = League.GameDate
                                rsz.Fields("UserID").Value = TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).GMID
                                ' ActionNeeded 1 with ActionTaken 0 and Type "matchoffer" marks
                                ' the email as waiting for a response, and Player stores the
                                ' PlayerList index.
                                rsz.Fields("ActionNeeded").Value = 1
                                rsz.Fields("ActionTaken").Value = 0
                                rsz.Fields("Read").Value = 0
                                rsz.Fields("Player").Value = .PlayerID
                                rsz.Fields("TeamID").Value = TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).TeamID
                                rsz.Fields("Type").Value = "matchoffer"
                                rsz.Update()
                                rsz.Close()
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(rsz)
                                dbs.Close()
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbs)
                            End If
                            ' Starts the countdown. With BestOffer set, the next three passes take
                            ' the RFA branch and count 3 to 2 to 1 to 0, and the third pass
                            ' settles him.
                            .RFADaysLeft = 3
                            ' Reset so the ordinary signing block below does not also sign him
                            ' today.
                            CauseTrouble = False
                        End If
                    End If

                    ' Ordinary signing to BestOffer, following the same steps as the RFA
                    ' settlement above: clear losing offers and mark exceptions, then jersey,
                    ' payroll, attitudes, contract copy, message and Transactions row.
                    If CauseTrouble = True Then
                        For k = StartVal To EndVal

                            'Random setup - just to clear some stuff then move on to the inner loop
                            If TeamList.Item(k).TeamID <> .BestOffer Then
                                If .GetException(k) = True Then
                                    If .GetSalaryOffer(k, 1) = Int((League.SalaryCap * 0.1011) / (100000)) * 100000 Then
                                        TeamList.Item(k).OfferedMidException = False
                                    ElseIf .GetSalaryOffer(k, 1) = Int((League.SalaryCap * 0.03374) / (10000)) * 10000 Then
                                        TeamList.Item(k).OfferedLowException = False
                                    End If
                                End If

                                For m = 1 To 7
                                    .SetSalaryOffer(0, k, m)
                                    .SetOptionOffer(0, k, m)
                                Next

                                .SetSalaryYears(0, k)
                                .SetTotalSalary(0, k)
                                .SetAvgSalary(0, k)
                                .SetException(False, k) 'changed to this from true
                            Else
                                If .GetException(k) = True Then
                                    If .GetSalaryOffer(k, 1) = Int((League.SalaryCap * 0.1011) / (100000)) * 100000 Then
                                        TeamList.Item(k).UsedMidException = True
                                    ElseIf .GetSalaryOffer(k, 1) = Int((League.SalaryCap * 0.03374) / (10000)) * 10000 Then
                                        TeamList.Item(k).UsedLowException = True
                                    End If
                                End If
                            End If
                        Next

                        ' Same jersey rule as above: keep the number if allowed, otherwise draw
                        ' from the position's range until JerseyCheck accepts one.
                        JerseyOK = JerseyCheck(.BestOffer, PlayerList(.PlayerID).JerseyNum)
                        If JerseyOK = True Then
                            Temp = PlayerList(.PlayerID).JerseyNum
                        End If

                        Do While JerseyOK = False
                            If PlayerList(.PlayerID).Position = 1 Then
                                Temp = Int(25 * Rnd()) + 1
                            ElseIf PlayerList(.PlayerID).Position = 2 Then
                                Temp = Int(25 * Rnd()) + 1
                            ElseIf PlayerList(.PlayerID).Position = 3 Then
                                Temp = Int(30 * Rnd()) + 15
                            ElseIf PlayerList(.PlayerID).Position = 4 Then
                                Temp = Int(25 * Rnd()) + 30
                            ElseIf PlayerList(.PlayerID).Position = 5 Then
                                Temp = Int(15 * Rnd()) + 40
                            End If

                            JerseyOK = JerseyCheck(.BestOffer, Temp)
                        Loop

                        PlayerList(.PlayerID).JerseyNum = Temp

                        'get rid of the old salary and cap status
                        If PlayerList(.PlayerID).LastTeamID > 0 And PlayerList(.PlayerID).LastTeamID <> 500 Then
                            TeamList(PlayerList(.PlayerID).LastTeamID).TeamSalary = TeamList(PlayerList(.PlayerID).LastTeamID).TeamSalary - PlayerList(.PlayerID).GetContractYear(1)
                            TeamList(PlayerList(.PlayerID).LastTeamID).CapStatus = League.SalaryCap - TeamList(PlayerList(.PlayerID).LastTeamID).TeamSalary
                        End If

                        'set the player to the best offer
                        If PlayerList(.PlayerID).LastTeamID <> .BestOffer Then
                            PlayerList(.PlayerID).AttitudeC = 100
                            PlayerList(.PlayerID).AttitudeO = 100
                            PlayerList(.PlayerID).AttitudeT = 100
                        Else
                            PlayerList(.PlayerID).AttitudeO = PlayerList(.PlayerID).AttitudeO + 50
                            If PlayerList(.PlayerID).AttitudeO > 100 Then
                                PlayerList(.PlayerID).AttitudeO = 100
                            End If
                            PlayerList(.PlayerID).AttitudeC = PlayerList(.PlayerID).AttitudeC + 10
                            If PlayerList(.PlayerID).AttitudeC > 100 Then
                                PlayerList(.PlayerID).AttitudeC = 100
                            End If
                            PlayerList(.PlayerID).AttitudeT = PlayerList(.PlayerID).AttitudeT + 10
                            If PlayerList(.PlayerID).AttitudeT > 100 Then
                                PlayerList(.PlayerID).AttitudeT = 100
                            End If
                        End If

                        ' As above, only the first-year salary goes into the new team's payroll,
                        ' and NumPlayers is raised before the roster slot is filled.
                        TeamList(.BestOffer).TeamSalary = TeamList(.BestOffer).TeamSalary + .GetSalaryOffer(.BestOffer, 1)
                        TeamList(.BestOffer).CapStatus = League.SalaryCap - TeamList(.BestOffer).TeamSalary
                        TeamList(.BestOffer).NumPlayers = TeamList(.BestOffer).NumPlayers + 1
                        TeamList(.BestOffer).SetCurrentPlayers(.PlayerID, TeamList(.BestOffer).NumPlayers)
                        PlayerList(.PlayerID).TeamID = .BestOffer
                        PlayerList(.PlayerID).ContractYears = .GetSalaryYears(.BestOffer)
                        PlayerList(.PlayerID).ContractYearsLeft = .GetSalaryYears(.BestOffer)
                        PlayerList(.PlayerID).ContractValue = .GetTotalSalary(.BestOffer)

                        For k = 1 To 7
                            PlayerList(.PlayerID).SetContractYear(.GetSalaryOffer(.BestOffer, k), k)
                            PlayerList(.PlayerID).SetOptionType(.GetOptionOffer(.BestOffer, k), k)
                        Next

                        ' No "match the offer" wording here, because j is used only in the RFA
                        ' branch.
                        If .GetOptionOffer(.BestOffer, .GetSalaryYears(.BestOffer)) = 0 Then
                            If .BestOffer = PlayerList(.PlayerID).LastTeamID Then
                                sMessage = TeamList(.BestOffer).GetCityName & " " & TeamList(.BestOffer).GetTeamName & " re-sign " & PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
                            Else
                                sMessage = TeamList(.BestOffer).GetCityName & " " & TeamList(.BestOffer).GetTeamName & " sign " & PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
                                PlayerList(.PlayerID).BirdYears = 0
                                PlayerList(.PlayerID).NinetyDayNoTrade = True
                                PlayerList(.PlayerID).DaysLeftUntilTradeable = 134 - League.GameDate + 90
                            End If
                        Else
                            sOptionType = ""
                            If .GetOptionOffer(.BestOffer, .GetSalaryYears(.BestOffer)) = 1 Then
                                sOptionType = "player"
                            ElseIf .GetOptionOffer(.BestOffer, .GetSalaryYears(.BestOffer)) = 2 Then
                                sOptionType = "team"
                            ElseIf .GetOptionOffer(.BestOffer, .GetSalaryYears(.BestOffer)) = 3 Then
                                sOptionType = "early termination"
                            End If
                            If .BestOffer = PlayerList(.PlayerID).LastTeamID Then
                                sMessage = TeamList(.BestOffer).GetCityName & " " & TeamList(.BestOffer).GetTeamName & " re-sign " & PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract with a " & sOptionType & " option worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
                            Else
                                sMessage = TeamList(.BestOffer).GetCityName & " " & TeamList(.BestOffer).GetTeamName & " sign " & PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract with a " & sOptionType & " option worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
                                PlayerList(.PlayerID).BirdYears = 0
                                PlayerList(.PlayerID).NinetyDayNoTrade = True
                                PlayerList(.PlayerID).DaysLeftUntilTradeable = 134 - League.GameDate + 90
                            End If
                        End If

                        tClsTrans = New clsTransaction
                        tClsTrans.GameDate = League.GameDate
                        tClsTrans.TeamID = .BestOffer
                        tClsTrans.Season = League.SeasonID
                        tClsTrans.SetAction(sMessage)
                        TransactionList.Add(tClsTrans)
                        DAODBEngine_definst.SetOption(62, 15000)
                        dbs = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                        rsz = dbs.OpenRecordset("Transactions")
                        rsz.AddNew()
                        rsz.Fields("PlayerID").Value = PlayerList.Item(.PlayerID).UniqueID
                        rsz.Fields("PlayerName").Value = PlayerList(.PlayerID).GetFirstName & " " & PlayerList(.PlayerID).GetLastName
                        rsz.Fields("Day").Value = League.GameDate
                        rsz.Fields("Season").Value = League.SeasonID
                        ' Same naming rule as the earlier row: TeamID 48 and under uses the team
                        ' name, and above that the city name.
                        If TeamList.Item(.BestOffer).TeamID <= 48 Then
                            rsz.Fields("Transaction").Value = "Signed by the " & TeamList.Item(.BestOffer).GetTeamName & " as a free agent for a deal worth $" & Format(.GetTotalSalary(.BestOffer), "0,000") & " over " & .GetSalaryYears(.BestOffer) & " years (" & ConvertDate(League.GameDate) & ")"
                        Else
                            rsz.Fields("Transaction").Value = "Signed by " & TeamList.Item(.BestOffer).GetCityName & " as a free agent for a deal worth $" & Format(.GetTotalSalary(.BestOffer), "0,000") & " over " & .GetSalaryYears(.BestOffer) & " years (" & ConvertDate(League.GameDate) & ")"
                        End If
                        rsz.Fields("TeamID").Value = TeamList.Item(.BestOffer).TeamID
                        rsz.Update()
                        rsz.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(rsz)
                        dbs.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(dbs)
                        frmResults.txtResults.Text = frmResults.txtResults.Text & sMessage & vbNewLine & vbNewLine

                        ' The signing settles him, so his FAList position is queued for deletion.
                        POArrayIndex = POArrayIndex + 1
                        POArray(POArrayIndex) = PlayerID
                    End If

                End If

            End With
        Next

        'sort array for lowest to highest
        For k = 1 To POArrayIndex
            ' A bubble sort with POArrayIndex passes leaves the positions in ascending order. The
            ' offset deletion below depends on that order.
            For m = 1 To POArrayIndex - 1
                If POArray(m) > POArray(m + 1) Then
                    ArrayValue = POArray(m + 1)
                    POArray(m + 1) = POArray(m)
                    POArray(m) = ArrayValue
                End If
            Next
        Next

        'remove all the free agents from the collection
        For k = 1 To POArrayIndex
            ' Each earlier deletion shifts later positions down by one, so the k-th position is
            ' reduced by k − 1. Example: positions 3 and 7 delete index 3 and then 7 − 1 = 6.
            FAList.Delete(POArray(k) - (k - 1))
        Next
        ' Runs once, after all deletions are done.
        UpdateFA()

        'All players processed, clears CurrentPlayers variable
        For TeamID = StartVal To EndVal
            ' Runs after all signings and deletions, so each team in range is set up once from its
            ' final state.
            tRoster.Initialize(TeamID, False)
        Next

        frmPopup.Close()

        'Let's have the FA window on the offseason show on the top of it all
        YouSure = False

        ' OpenForms is zero-based, hence ASO − 1. Setting ASO to 0 ends the search at the first
        ' match.
        For ASO = My.Application.OpenForms.Count To 1 Step -1
            If My.Application.OpenForms(ASO - 1).Name = "frmFreeAgentsOffseason" Then
                YouSure = True
                ASO = 0
            End If
        Next

        ' The free-agent form is refreshed before the results window is brought in front of it.
        If YouSure = True Then
            frmFreeAgentsOffseason.UpdateCap()
            frmFreeAgentsOffseason.ShowPlayers()
            frmFreeAgentsOffseason.ShowTeam()
            frmResults.Show()
            frmResults.Activate()
            ' With sim-all checked, every day except 46 moves straight on to the next day's AI
            ' offers.
            If frmFreeAgentsOffseason.chkSimAll.CheckState = CheckState.Checked And League.GameDate <> 46 Then
                'Let's start the offers up again
                For k = 1 To 1000
                    ' PSDoevents is called 1000 times before the date advances.
                    PSDoevents()
                Next
                AdvanceDate(1)
                AIFAOffers()
            ElseIf League.GameDate = 46 Then
                frmFreeAgentsOffseason.butOffer.Enabled = False
                frmFreeAgentsOffseason.butExport.Enabled = False
                frmFreeAgentsOffseason.Close()
            End If
        ElseIf SkipStage = True And League.GameDate <> 46 Then
            For k = 1 To 1000
                PSDoevents()
            Next
            AdvanceDate(1)
            AIFAOffers()
        ElseIf League.GameDate = 46 Then
            ' Clearing SkipStage on day 46 stops the chain.
            SkipStage = False
        End If

    End Sub


End Module
