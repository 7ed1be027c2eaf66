' Closes out a season for the league held in the shared TeamList, PlayerList and League objects.
' It archives every team's record into the PastStandings table of the working save, ages player
' ratings, and rolls contracts forward. UpdateContracts works in three passes that must stay in
' this order. First, AI-run teams extend expiring players, which writes new years into contract
' slots 2 and up. Next, each player is either shifted down one contract year or released, and a
' player whose slot 2 is still zero is taken off every roster, depth chart and sub matrix. Last,
' team salaries are summed again from contract slot 1 and cut salary.
Option Strict Off
Option Explicit On

Partial Public Class CEndSeason

    Private Sub ISaveNewStandings()
        Dim SaveDB As DAO.Database
        Dim pSTAND As DAO.Recordset

        Dim TeamIndex As Short

        ' The save file is opened with the True flag, so DAO opens it exclusively; the extension
        ' log below opens the same file the same way.
        DAODBEngine_definst.SetOption(62, 15000)
        SaveDB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True)

        ' Rows are only appended, so running this twice for one SeasonID writes duplicate rows for
        ' that season.
        pSTAND = SaveDB.OpenRecordset("PastStandings")

        ' Top-level teams fill every column, and both names are looked up from the team's own IDs.
        For TeamIndex = 1 To League.NumTeams
            pSTAND.AddNew()
            pSTAND.Fields("Season").Value = League.SeasonID
            ' The stored team name is the city and the nickname joined by one space.
            pSTAND.Fields("Team").Value = (TeamList.Item(TeamIndex).GetCityName & " ") & TeamList.Item(TeamIndex).GetTeamName

            pSTAND.Fields("TeamID").Value = TeamList.Item(TeamIndex).TeamID
            pSTAND.Fields("Wins").Value = TeamList.Item(TeamIndex).Wins
            pSTAND.Fields("Losses").Value = TeamList.Item(TeamIndex).Losses
            pSTAND.Fields("WinPct").Value = TeamList.Item(TeamIndex).WinPct
            pSTAND.Fields("ConferenceID").Value = TeamList.Item(TeamIndex).ConferenceID
            pSTAND.Fields("DivisionID").Value = TeamList.Item(TeamIndex).DivisionID
            pSTAND.Fields("ConferenceName").Value = League.GetConfName(TeamList.Item(TeamIndex).ConferenceID)
            pSTAND.Fields("DivisionName").Value = League.GetDivName(TeamList.Item(TeamIndex).DivisionID)
            pSTAND.Update()
        Next

        ' Teams 33 to 48 store a blank conference name. Their division name is looked up 8 places
        ' on, so DivisionID 1 reads GetDivName(9).
        For TeamIndex = 33 To 48
            pSTAND.AddNew()
            pSTAND.Fields("Season").Value = League.SeasonID
            pSTAND.Fields("Team").Value = (TeamList.Item(TeamIndex).GetCityName & " ") & TeamList.Item(TeamIndex).GetTeamName

            pSTAND.Fields("TeamID").Value = TeamList.Item(TeamIndex).TeamID
            pSTAND.Fields("Wins").Value = TeamList.Item(TeamIndex).Wins
            pSTAND.Fields("Losses").Value = TeamList.Item(TeamIndex).Losses
            pSTAND.Fields("WinPct").Value = TeamList.Item(TeamIndex).WinPct
            pSTAND.Fields("ConferenceID").Value = TeamList.Item(TeamIndex).ConferenceID
            pSTAND.Fields("DivisionID").Value = TeamList.Item(TeamIndex).DivisionID
            pSTAND.Fields("ConferenceName").Value = " "
            pSTAND.Fields("DivisionName").Value = League.GetDivName(TeamList.Item(TeamIndex).DivisionID + 8)
            pSTAND.Update()
        Next

        ' Teams 49 to 120 are archived only when foreign leagues are not ignored, and they get a
        ' blank division name.
        If League.IgnoreForeign = False Then
            For TeamIndex = 49 To 120
                pSTAND.AddNew()
                pSTAND.Fields("Season").Value = League.SeasonID
                pSTAND.Fields("Team").Value = (TeamList.Item(TeamIndex).GetCityName & " ") & TeamList.Item(TeamIndex).GetTeamName

                pSTAND.Fields("TeamID").Value = TeamList.Item(TeamIndex).TeamID
                pSTAND.Fields("Wins").Value = TeamList.Item(TeamIndex).Wins
                pSTAND.Fields("Losses").Value = TeamList.Item(TeamIndex).Losses
                pSTAND.Fields("WinPct").Value = TeamList.Item(TeamIndex).WinPct
                pSTAND.Fields("ConferenceID").Value = TeamList.Item(TeamIndex).ConferenceID
                pSTAND.Fields("DivisionID").Value = TeamList.Item(TeamIndex).ConferenceID
                pSTAND.Fields("ConferenceName").Value = League.GetConfName(TeamList.Item(TeamIndex).ConferenceID)
                pSTAND.Fields("DivisionName").Value = " "
                pSTAND.Update()
            Next
        End If

        ' The recordset is closed and released before the database that owns it.
        pSTAND.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(pSTAND)

        SaveDB.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(SaveDB)
    End Sub

    ''' <summary>
    ''' Slot 1 holds the current ratings and slot 2 the copy written here. Decline runs first, so
    ''' the copy already includes this year's loss.
    ''' </summary>
    Private Sub IAdjustAgeBasedSkillSets()
        Dim CurrentPlayerIndex As Short
        Dim DeclineAmount As Double
        For CurrentPlayerIndex = 1 To PlayerList.Count
            'Examines Each Player To See If They Are 33 Or Older; Then Adjusts Attributes Down A Little Each Season.
            DeclineAmount = 0
            ' Worked example: age 35 gives 100 - 3 = 97, so the factor is 0.97, and a scoring
            ' rating of 80 becomes Int(77.6) = 77. Age 33 keeps 99%, and players under 33 are
            ' untouched.
            If PlayerList.Item(CurrentPlayerIndex).Age >= 33 Then
                'Declines Player Based On Age Past 33. Loses 1% For Each Year Over 32 Years
                DeclineAmount = 100 - (PlayerList.Item(CurrentPlayerIndex).Age - 32)
                DeclineAmount = DeclineAmount / 100

                With PlayerList.Item(CurrentPlayerIndex)
                    .SetScoring(Int(.GetScoring(1) * DeclineAmount), 1)
                    .SetPassing(Int(.GetPassing(1) * DeclineAmount), 1)
                    .SetHandling(Int(.GetHandling(1) * DeclineAmount), 1)
                    .SetOReb(Int(.GetOReb(1) * DeclineAmount), 1)
                    .SetDReb(Int(.GetDReb(1) * DeclineAmount), 1)
                    .SetBlock(Int(.GetBlock(1) * DeclineAmount), 1)
                    .SetSteal(Int(.GetSteal(1) * DeclineAmount), 1)
                    .SetDefender(Int(.GetDefender(1) * DeclineAmount), 1)
                End With
            End If
            'Start of BIRD for Last year players.
            If (PlayerList.Item(CurrentPlayerIndex).GetExperience(1) >= 6) Or (PlayerList.Item(CurrentPlayerIndex).GetExperience(2) >= 6) Then
                ' Players with 6 or more years in either experience slot get all eight slot-1
                ' ratings copied into slot 2.
                With PlayerList.Item(CurrentPlayerIndex)
                    .SetScoring(Int(.GetScoring(1)), 2)
                    .SetPassing(Int(.GetPassing(1)), 2)
                    .SetHandling(Int(.GetHandling(1)), 2)
                    .SetOReb(Int(.GetOReb(1)), 2)
                    .SetDReb(Int(.GetDReb(1)), 2)
                    .SetBlock(Int(.GetBlock(1)), 2)
                    .SetSteal(Int(.GetSteal(1)), 2)
                    .SetDefender(Int(.GetDefender(1)), 2)
                End With
            End If
        Next CurrentPlayerIndex
    End Sub

    Public Sub UpdateContracts()
        Dim NewOffer As Integer
        Dim NewContractMatch As Boolean
        Dim SaveDB As DAO.Database
        Dim pTrans As DAO.Recordset
        Dim TeamIndex As Short
        Dim Index As Short
        Dim x As Short
        Dim Y As Short
        Dim STRING1 As String

        Dim lngTotalOffer As Integer
        Dim lngIncrement As Integer
        Dim lngYearAmount As Integer
        Dim lngTeamSalary As Integer
        Dim intNewYears As Short

        ' This first object is never added to the list; each logged extension builds its own
        ' object below.
        Dim newTrans As clsTransaction = New clsTransaction

        For TeamIndex = 1 To League.NumTeams
            ' GMID 0 short-circuits the OrElse, so NonPlayerList is not read for teams without a
            ' GM. AutoManage makes even human teams act as AI here.
            If TeamList.Item(TeamIndex).GMID = 0 OrElse NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).IsHuman = False Or League.AutoManage = True Then
                'AI team resigning
                'They will try to extend every player with the exception of mimimum salary players.
                For Y = 1 To TeamList.Item(TeamIndex).NumPlayers
                    ' GetCurrentPlayers returns a PlayerList index, so the With block edits the
                    ' player record directly.
                    With PlayerList.Item(TeamList.Item(TeamIndex).GetCurrentPlayers(Y))
                        ' Only players in the final year of a contract that is open to extension,
                        ' and with at least 1250 credits, get an offer.
                        If .ContractYearsLeft = 1 And .CanBeExtended = True And .Credits >= 1250 Then
                            'Make The Offer
                            'Checks To See If AI Offer Is Enough; Upto Team if They Offer Enough Money.
                            PlayerNum = .PlayerID
                            ' Both fields are set before DecideOnRookieContractReturningPlayer,
                            ' which takes no arguments. The check below then compares against
                            ' NewDemand.
                            TeamNum = TeamList.Item(TeamIndex).TeamID
                            'Looks At Different Factors To Arrive At An Offer.
                            DecideOnRookieContractReturningPlayer()
                            ' The offer is a weighted sum of per-game stats, read by PlayerID. For
                            ' example, 20 PPG, 5 RPG, 1 BPG, 3 APG and 1 SPG gives 7,000,000 +
                            ' 1,000,000 + 200,000 + 405,000 + 135,000 = 8,740,000.
                            lngTotalOffer = (((CurrentStatsList.Item(.PlayerID).PPG * 350000) + (CurrentStatsList.Item(.PlayerID).RPG * 200000)) + (CurrentStatsList.Item(.PlayerID).BPG * 200000)) + (CurrentStatsList.Item(.PlayerID).APG * 135000) + (CurrentStatsList.Item(.PlayerID).SPG * 135000)
                            ' The cap check is passed ContractYearsLeft + 1, which is 2 here
                            ' because only final-year players reach this line.
                            NewContractMatch = LegalToRetainOrSign(TeamIndex, .ContractYearsLeft + 1)
                            If (lngTotalOffer >= NewDemand) And (NewContractMatch = True) Then
                                'The Contract Match Is To 1. Make Sure The Team Has Enough Cap Room For The Player
                                'And Make Sure The Team Has Enough To Account For The Variations In Salary Between Years
                                'Or 2. The Team Is Using The Same Salary Values

                                NewOffer = 0

                                ' The yearly salary starts from NewDemand, not from
                                ' lngTotalOffer, which only gates the deal above.
                                lngYearAmount = NewDemand
                                ' Length is one less than the player's demand, limited so the
                                ' player is at most 35 at the end, and never below 1. Age 32 with
                                ' a demand of 5 gives 4, then 32 + 4 > 35 cuts it to 3. Age 36
                                ' gives -1, which is raised to 1.
                                intNewYears = .YearsDemand - 1

                                If (.Age + intNewYears) > 35 Then
                                    intNewYears = 35 - .Age
                                End If
                                If intNewYears <= 0 Then
                                    intNewYears = 1
                                End If

                                ' The raise is fixed from the first year, so salaries grow in a
                                ' straight line rather than compounding. NewDemand 5,000,000 with
                                ' RaiseDemand 10 gives 5.0M, 5.5M and 6.0M over three years, and
                                ' NewOffer 16.5M.
                                lngIncrement = Int(lngYearAmount * (.RaiseDemand / 100))
                                For x = 1 To intNewYears
                                    ' New years are written just after the existing final year.
                                    ' The year counters are only raised after this loop, because
                                    ' the loop uses the old ContractYearsLeft as its base.
                                    .SetContractYear(lngYearAmount, .ContractYearsLeft + x)
                                    .SetOptionType(0, .ContractYearsLeft + x)
                                    NewOffer = NewOffer + lngYearAmount
                                    lngYearAmount = lngYearAmount + lngIncrement
                                Next

                                ' Because slot 2 is now filled, the player pass below shifts this
                                ' contract down instead of releasing the player.
                                .ContractYears = .ContractYears + intNewYears
                                .ContractYearsLeft = .ContractYearsLeft + intNewYears
                                .CanBeExtended = False

                                .AttitudeO = 100
                                If .AttitudeC < 90 Then .AttitudeC = .AttitudeC + 10
                                If .AttitudeT < 90 Then .AttitudeT = .AttitudeT + 10
                                .Motivation = .Motivation - 5

                                ' Extensions are logged to the save file and to TransactionList
                                ' only when GameDate is positive; otherwise the contract still
                                ' changes but nothing is recorded.
                                If League.GameDate > 0 Then
                                    DAODBEngine_definst.SetOption(62, 15000)
                                    SaveDB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True)

                                    pTrans = SaveDB.OpenRecordset("Transactions")
                                    pTrans.AddNew()
                                    pTrans.Fields("PlayerID").Value = .UniqueID
                                    pTrans.Fields("PlayerName").Value = .GetFirstName & " " & .GetLastName
                                    pTrans.Fields("Day").Value = League.GameDate
                                    pTrans.Fields("Season").Value = League.SeasonID
                                    ' Format "0,000" groups the total with commas, so 16500000
                                    ' reads 16,500,000.
                                    pTrans.Fields("Transaction").Value = "Agreed to " & CStr(.YearsDemand) & " year extension with the " & TeamList.Item(TeamIndex).GetTeamName & " worth $" & Format(NewOffer, "0,000") & " (" & ConvertDate(League.GameDate) & ")"

                                    pTrans.Fields("TeamID").Value = TeamList.Item(TeamIndex).TeamID
                                    pTrans.Update()
                                    pTrans.Close()
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(pTrans)

                                    SaveDB.Close()
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(SaveDB)

                                    STRING1 = "The " & TeamList.Item(TeamIndex).GetTeamName & " have extended the contract of " & .GetFirstName & " " & .GetLastName

                                    newTrans = New clsTransaction
                                    newTrans.GameDate = League.GameDate
                                    newTrans.TeamID = TeamList.Item(TeamIndex).TeamID
                                    newTrans.Season = League.SeasonID
                                    ' The doubled parentheses pass STRING1 by value.
                                    newTrans.SetAction((STRING1))
                                    TransactionList.Add(newTrans)

                                End If
                            End If
                        End If
                    End With
                Next Y

            End If
        Next TeamIndex

        ' Players are handled by TeamID range: 0 is a free agent, 1 to 32 top level, 33 to 48 and
        ' 49 to 120 the lower leagues. Any other ID is left unchanged.
        For Index = 1 To PlayerList.Count
            'NonExtended Player List at end of Offseason.
            With PlayerList.Item(Index)
                'Is In Free Agency.
                If .TeamID = 0 Then
                    ' Free agents lose all seven contract slots. LastTeamID is reset so the salary
                    ' pass below does not count them against any team.
                    .ContractYearsLeft = 0
                    For x = 1 To 7
                        .SetContractYear(0, x)
                        .SetOptionType(0, x)
                    Next x
                    .LastTeamID = 0
                    .CanBeExtended = False
                ElseIf .TeamID <= 32 Then
                    'IS A NBA PLAYER/ POSSIBLE BIRD
                    If .ContractYearsLeft > 0 Then
                        ' Eligibility after the decrement depends on total length. A 4-year deal
                        ' opens with 1 year left, a 5-year deal with 2 or fewer, and 6 or more
                        ' years with 3 or fewer. Other lengths close it.
                        .ContractYearsLeft = .ContractYearsLeft - 1
                        If .ContractYears = 4 Then
                            If .ContractYearsLeft = 1 Then
                                .CanBeExtended = True
                            End If
                        ElseIf .ContractYears = 5 Then
                            If .ContractYearsLeft <= 2 Then
                                .CanBeExtended = True
                            End If
                        ElseIf .ContractYears >= 6 Then
                            If .ContractYearsLeft <= 3 Then
                                .CanBeExtended = True
                            End If
                        Else
                            .CanBeExtended = False
                        End If
                    End If

                    ' Slot 1 is the season just ended, so a zero in slot 2 means no salary next
                    ' season and the player is released.
                    If .GetContractYear(2) = 0 Then
                        'Player Being Placed In FA.
                        For x = 1 To 15
                            ' The depth chart has 15 slots and is cleared on both the team and its
                            ' affiliate, found through AffilID.
                            If TeamList.Item(.TeamID).GetDepthChart(x) = .PlayerID Then
                                TeamList.Item(.TeamID).SetDepthChart(0, x)
                            End If
                            If TeamList.Item(TeamList.Item(.TeamID).AffilID).GetDepthChart(x) = .PlayerID Then
                                TeamList.Item(TeamList.Item(.TeamID).AffilID).SetDepthChart(0, x)
                            End If
                        Next x

                        ' The roster has 20 slots and is kept packed. The match is removed, later
                        ' entries shift up one, slot 20 is zeroed, and setting x to 20 ends the
                        ' loop after this single removal.
                        For x = 1 To 20
                            If TeamList.Item(.TeamID).GetCurrentPlayers(x) = .PlayerID Then
                                TeamList.Item(.TeamID).NumPlayers = TeamList.Item(.TeamID).NumPlayers - 1
                                If .Inactive = True Then
                                    TeamList.Item(.TeamID).NumInactive = TeamList.Item(.TeamID).NumInactive - 1
                                End If

                                For Y = x To 19
                                    TeamList.Item(.TeamID).SetCurrentPlayers(TeamList.Item(.TeamID).GetCurrentPlayers(Y + 1), Y)
                                Next Y
                                TeamList.Item(.TeamID).SetCurrentPlayers(0, 20)
                                x = 20
                            End If
                        Next x

                        'Make for affiliate too
                        For x = 1 To 20
                            ' The affiliate roster is packed the same way, but its NumInactive is
                            ' not changed.
                            If TeamList.Item(TeamList.Item(.TeamID).AffilID).GetCurrentPlayers(x) = .PlayerID Then
                                TeamList.Item(TeamList.Item(.TeamID).AffilID).NumPlayers = TeamList.Item(TeamList.Item(.TeamID).AffilID).NumPlayers - 1
                                For Y = x To 19
                                    TeamList.Item(TeamList.Item(.TeamID).AffilID).SetCurrentPlayers(TeamList.Item(TeamList.Item(.TeamID).AffilID).GetCurrentPlayers(Y + 1), Y)
                                Next Y
                                TeamList.Item(TeamList.Item(.TeamID).AffilID).SetCurrentPlayers(0, 20)
                                x = 20
                            End If
                        Next x

                        ' Every cell of the 5 by 26 sub matrix on both teams is checked, so
                        ' duplicate entries are all cleared.
                        For x = 1 To 5
                            For Y = 1 To 26
                                If TeamList.Item(.TeamID).GetSubMatrix(x, Y) = .PlayerID Then
                                    TeamList.Item(.TeamID).SetSubMatrix(0, x, Y)
                                End If
                                If TeamList.Item(TeamList.Item(.TeamID).AffilID).GetSubMatrix(x, Y) = .PlayerID Then
                                    TeamList.Item(TeamList.Item(.TeamID).AffilID).SetSubMatrix(0, x, Y)
                                End If
                            Next Y
                        Next x

                        ' LastTeamID keeps the releasing team, which lets the salary pass count
                        ' this player's slot-1 amount against it.
                        .BirdYears = .BirdYears + 1
                        .LastTeamID = .TeamID
                        .TeamID = 0
                        .CanBeExtended = False
                        ' Under finance model 0, slot 1 becomes a raised figure, which the salary
                        ' pass then charges to LastTeamID. From 1,000,000: BirdYears 1 or less
                        ' gives 1,200,000, 2 gives 1,300,000, and 3 or more gives 1,500,000.
                        ' BirdYears 4 with experience 4 and a draft round above 0 gives 2,500,000.
                        ' Other finance models zero the slot.
                        If League.FinanceModel = 0 Then
                            If .BirdYears >= 3 Then
                                If (.BirdYears = 4) And (.GetExperience(1) = 4) And (.DraftRound > 0) Then
                                    .SetContractYear(Int(.GetContractYear(1) * 2.5), 1)
                                    .SetOptionType(0, 1)
                                Else
                                    .SetContractYear(Int(.GetContractYear(1) * 1.5), 1)
                                    .SetOptionType(0, 1)
                                End If
                            ElseIf .BirdYears = 2 Then
                                .SetContractYear(Int(.GetContractYear(1) * 1.3), 1)
                                .SetOptionType(0, 1)
                            Else
                                .SetContractYear(Int(.GetContractYear(1) * 1.2), 1)
                                .SetOptionType(0, 1)
                            End If
                        Else
                            .SetContractYear(0, 1)
                            .SetOptionType(0, 1)
                        End If
                    Else
                        'Logic For Decrementing Contract Amounts.
                        .BirdYears = .BirdYears + 1
                        ' Every contract year and option moves down one slot, and slot 7 is
                        ' emptied.
                        For x = 1 To 6
                            .SetContractYear(.GetContractYear(x + 1), x)
                            .SetOptionType(.GetOptionType(x + 1), x)
                        Next x
                        .SetContractYear(0, 7)
                        .SetOptionType(0, 7)
                    End If
                ' Players on teams 33 to 48 are released every season whatever their contract.
                ' Their roster, depth chart, sub matrix and all seven contract slots are cleared,
                ' and BirdYears is not changed.
                ElseIf .TeamID <= 48 Then
                    'Examines BNBL
                    For x = 1 To 15
                        If TeamList.Item(.TeamID).GetDepthChart(x) = .PlayerID Then
                            TeamList.Item(.TeamID).SetDepthChart(0, x)
                        End If
                    Next x

                    For x = 1 To 20
                        If TeamList.Item(.TeamID).GetCurrentPlayers(x) = .PlayerID Then
                            TeamList.Item(.TeamID).NumPlayers = TeamList.Item(.TeamID).NumPlayers - 1
                            If .Inactive = True Then
                                TeamList.Item(.TeamID).NumInactive = TeamList.Item(.TeamID).NumInactive - 1
                            End If

                            For Y = x To 19
                                TeamList.Item(.TeamID).SetCurrentPlayers(TeamList.Item(.TeamID).GetCurrentPlayers(Y + 1), Y)
                            Next Y
                            TeamList.Item(.TeamID).SetCurrentPlayers(0, 20)
                            x = 20
                        End If
                    Next x

                    For x = 1 To 5
                        For Y = 1 To 26
                            If TeamList.Item(.TeamID).GetSubMatrix(x, Y) = .PlayerID Then
                                TeamList.Item(.TeamID).SetSubMatrix(0, x, Y)
                            End If
                        Next Y
                    Next x
                    For x = 1 To 7
                        .SetContractYear(0, x)
                        .SetOptionType(0, x)
                    Next x
                    .LastTeamID = .TeamID
                    .TeamID = 0
                    .CanBeExtended = False
                ElseIf .TeamID <= 120 Then
                    'Examines FBL
                    If .ContractYearsLeft > 0 Then
                        ' In this range, extension opens only with exactly 1 year left, whatever
                        ' the total length.
                        .ContractYearsLeft = .ContractYearsLeft - 1
                        If .ContractYearsLeft = 1 Then
                            .CanBeExtended = True
                        Else
                            .CanBeExtended = False
                        End If
                    End If
                    ' The release rule is the same as at top level, but only the player's own team
                    ' is cleared, and BirdYears and slot 1 are not changed.
                    If .GetContractYear(2) = 0 Then
                        For x = 1 To 15
                            If TeamList.Item(.TeamID).GetDepthChart(x) = .PlayerID Then
                                TeamList.Item(.TeamID).SetDepthChart(0, x)
                            End If
                        Next x
                        For x = 1 To 20
                            'NUMPLAYERS FBL TEAM not importantant for FBL.
                            'so it will be dependant on us.
                            If TeamList.Item(.TeamID).GetCurrentPlayers(x) = .PlayerID Then
                                TeamList.Item(.TeamID).NumPlayers = TeamList.Item(.TeamID).NumPlayers - 1
                                If .Inactive = True Then
                                    TeamList.Item(.TeamID).NumInactive = TeamList.Item(.TeamID).NumInactive - 1
                                End If

                                For Y = x To 19
                                    TeamList.Item(.TeamID).SetCurrentPlayers(TeamList.Item(.TeamID).GetCurrentPlayers(Y + 1), Y)
                                Next Y
                                TeamList.Item(.TeamID).SetCurrentPlayers(0, 20)
                                x = 20
                            End If
                        Next x
                        For x = 1 To 5
                            For Y = 1 To 26
                                If TeamList.Item(.TeamID).GetSubMatrix(x, Y) = .PlayerID Then
                                    TeamList.Item(.TeamID).SetSubMatrix(0, x, Y)
                                End If
                            Next Y
                        Next x
                        .LastTeamID = .TeamID
                        .TeamID = 0
                        .CanBeExtended = False
                    Else
                        ' Contracts still in force shift down one slot, as at top level.
                        For x = 1 To 6
                            .SetContractYear(.GetContractYear(x + 1), x)
                            .SetOptionType(.GetOptionType(x + 1), x)
                        Next x
                        .SetContractYear(0, 7)
                        .SetOptionType(0, 7)
                    End If
                End If
            End With
        Next Index

        'This section corrects CutSalary Status.
        For TeamIndex = 1 To League.NumTeams
            With TeamList.Item(TeamIndex)
                lngTeamSalary = 0
                For Index = 1 To 6
                    .SetCutSalary(.GetCutSalary(Index + 1), Index)
                Next Index
                .SetCutSalary(0, 7)

                ' This relies on NumPlayers matching the packed roster, which the removal loops
                ' above keep true.
                For Index = 1 To .NumPlayers
                    lngTeamSalary = lngTeamSalary + PlayerList.Item(.GetCurrentPlayers(Index)).GetContractYear(1)
                Next Index

                For Index = 1 To PlayerList.Count
                    If PlayerList.Item(Index).TeamID = 0 And PlayerList.Item(Index).LastTeamID = TeamIndex Then
                        lngTeamSalary = lngTeamSalary + PlayerList.Item(Index).GetContractYear(1)
                    End If
                Next Index

                .TeamSalary = lngTeamSalary + .GetCutSalary(1)
                .CapStatus = League.SalaryCap - .TeamSalary
            End With
        Next TeamIndex

        ' Teams 33 to 48 have all cut salary wiped and get no CapStatus, since their players were
        ' all released above.
        For TeamIndex = 33 To 48
            With TeamList.Item(TeamIndex)

                lngTeamSalary = 0

                For Index = 1 To 7
                    .SetCutSalary(0, Index)
                Next Index

                For Index = 1 To .NumPlayers
                    lngTeamSalary = lngTeamSalary + PlayerList.Item(.GetCurrentPlayers(Index)).GetContractYear(1)
                Next Index

                .TeamSalary = lngTeamSalary
            End With
        Next TeamIndex

        ' Foreign teams get the cut-salary shift and roster sum, but no free-agent holds and no
        ' CapStatus, and only when foreign leagues are not ignored.
        If League.IgnoreForeign = False Then
            For TeamIndex = 49 To 120
                With TeamList.Item(TeamIndex)
                    lngTeamSalary = 0
                    For Index = 1 To 6
                        .SetCutSalary(.GetCutSalary(Index + 1), Index)
                    Next Index
                    .SetCutSalary(0, 7)

                    For Index = 1 To .NumPlayers
                        lngTeamSalary = lngTeamSalary + PlayerList.Item(.GetCurrentPlayers(Index)).GetContractYear(1)
                    Next Index

                    .TeamSalary = lngTeamSalary + .GetCutSalary(1)
                End With
            Next TeamIndex
        End If

    End Sub
End Class
