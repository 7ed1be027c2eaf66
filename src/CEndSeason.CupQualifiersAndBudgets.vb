' Runs the end-of-season pass over the 72 teams at TeamList positions 49–120, treated as nine
' groups of eight consecutive positions. It adjusts each team's Overall rating from its conference
' and division record and from cup and playoff results. It then fills a 24-entry EuroRank list for
' the top cup (EuroComp 1) from the two cup results, the group playoff winners and per-group
' quotas weighted by group strength. The 32 highest-rated teams left over get EuroComp 2, every
' team's Cash budget is set from its new Overall and OwnerSpend, and human-owned teams get
' notification e-mails in their save database. The order matters: the rating pass reads last
' season's EuroComp before it is cleared, and budgets use the updated ratings.
Partial Public Class CEndSeason
    Private Sub SetCupQualifiersAndBudgets()
        Dim x1, counter1 As Short
        Dim c1, c2 As Short
        Dim TeamID(32), EuroRank(24) As Short
        Dim trank(9), tteam(9) As Short
        Dim WR, WID(9), sd(8), groupteam(8) As Short
        Dim ss(72), sss(72) As Short
        Dim GP, w1, l1 As Short
        Dim allocation, allocated, copy As Short
        Dim Punted As Boolean

        Dim rs As DAO.Recordset
        Dim db As DAO.Database
        Dim ssss1 As Short
        Dim dbpath As String

        ' The ID arrays are used from slot 1 upward; slot 0 is never read or written here.
        For x1 = 1 To 9
            WID(x1) = 0
        Next
        For x1 = 1 To 24
            EuroRank(x1) = 0
        Next
        For x1 = 1 To 32
            TeamID(x1) = 0
        Next
        ' Ratings move one point per season based on the win share w1/GP. Below 0.4, a team above
        ' 30 drops a point; a team at 30 or less drops only if the share is below 0.25 and it is
        ' still above 10. For example, Overall 25 at 0.2 becomes 24, but at 0.3 it stays 25. Above
        ' 0.7, or if the team played in last season's top cup (EuroComp 1, still set here), a team
        ' under 80 gains a point.
        For x1 = 49 To 120
            With TeamList.Item((x1))
                GP = .ConfWins + .ConfLosses + .DivWins + .DivLosses
                w1 = .ConfWins + .DivWins
                l1 = .ConfLosses + .DivLosses

                If (w1 / GP) < 0.4 Then
                    If .Overall > 30 Then
                        .Overall = .Overall - 1
                    ElseIf (w1 / GP) < 0.25 And .Overall > 10 Then
                        .Overall = .Overall - 1
                    End If

                ElseIf ((w1 / GP) > 0.7 Or .EuroComp = 1) AndAlso .Overall < 80 Then
                    .Overall = .Overall + 1
                End If

            End With
        Next
        ' The first game of ScheduleList(318) puts its winner in EuroRank(1); a tie counts as a
        ' visitor win because only a strictly higher home score picks home. The winner gains 3 and
        ' the loser 2, and the cap branch sets 100 whenever the gain would pass it, e.g. 98
        ' becomes 100.
        With ScheduleList(318).Item((1))
            If .HomeScore > .VisitorScore Then
                EuroRank(1) = .Home
                If TeamList.Item(.Home).Overall < 98 Then
                    TeamList.Item(.Home).Overall = TeamList.Item(.Home).Overall + 3
                Else
                    TeamList.Item(.Home).Overall = 100
                End If
                If TeamList.Item(.Visitor).Overall < 99 Then
                    TeamList.Item(.Visitor).Overall = TeamList.Item(.Visitor).Overall + 2
                Else
                    TeamList.Item(.Visitor).Overall = 100
                End If
            Else
                EuroRank(1) = .Visitor
                If TeamList.Item(.Home).Overall < 99 Then
                    TeamList.Item(.Home).Overall = TeamList.Item(.Home).Overall + 2
                Else
                    TeamList.Item(.Home).Overall = 100
                End If
                If TeamList.Item(.Visitor).Overall < 98 Then
                    TeamList.Item(.Visitor).Overall = TeamList.Item(.Visitor).Overall + 3
                Else
                    TeamList.Item(.Visitor).Overall = 100
                End If
            End If
            ' c1 counts the filled EuroRank slots and is the insertion point for every later
            ' append.
            c1 = 1
        End With
        ' The last game in ScheduleList(296) fills EuroRank(2) the same way with smaller bonuses:
        ' the winner gains 2 and the loser 1, capped at 100.
        With ScheduleList(296).Item((ScheduleList(296).Count() - 1))
            If .HomeScore > .VisitorScore Then
                EuroRank(2) = .Home
                If TeamList.Item(.Home).Overall < 99 Then
                    TeamList.Item(.Home).Overall = TeamList.Item(.Home).Overall + 2
                Else
                    TeamList.Item(.Home).Overall = 100
                End If
                If TeamList.Item(.Visitor).Overall < 100 Then
                    TeamList.Item(.Visitor).Overall = TeamList.Item(.Visitor).Overall + 1
                Else
                    TeamList.Item(.Visitor).Overall = 100
                End If
            Else
                EuroRank(2) = .Visitor
                If TeamList.Item(.Home).Overall < 100 Then
                    TeamList.Item(.Home).Overall = TeamList.Item(.Home).Overall + 1
                Else
                    TeamList.Item(.Home).Overall = 100
                End If
                If TeamList.Item(.Visitor).Overall < 99 Then
                    TeamList.Item(.Visitor).Overall = TeamList.Item(.Visitor).Overall + 2
                Else
                    TeamList.Item(.Visitor).Overall = 100
                End If
            End If
            c1 = 2
        End With
        ' Group g (0–8) spans positions 8g+49 to 8g+56, e.g. g=2 is 65–72. A team with exactly 3
        ' PlayoffWins is taken as the group winner and gains a point while under 90. If several
        ' teams match, the later position overwrites WID; if none match, WID keeps 0.
        For x1 = 0 To 8
            For c2 = ((x1 * 8) + 49) To ((x1 * 8) + 56)
                If TeamList.Item(c2).PlayoffWins = 3 Then
                    WID(x1 + 1) = TeamList.Item(c2).TeamID
                    If TeamList.Item(c2).Overall < 90 Then TeamList.Item(c2).Overall = TeamList.Item(c2).Overall + 1
                End If
            Next
        Next
        ' Group winners are appended after the two cup entries, skipping any already listed so
        ' that no team holds two slots.
        For x1 = 1 To 9
            Punted = False
            For c2 = 1 To c1
                If WID(x1) = EuroRank(c2) Then Punted = True
            Next
            If Not Punted Then c1 = c1 + 1 : EuroRank(c1) = WID(x1)
        Next


        ' Cup flags are cleared only after the rating pass above has read them.
        For x1 = 49 To 120
            TeamList.Item((x1)).EuroComp = 0
            TeamList.Item((x1)).EuroGroup = ""
        Next
        ' tteam sums each group's eight ratings, and trank starts as the identity so the swap sort
        ' below carries the group numbers along.
        For x1 = 0 To 8
            For c2 = ((x1 * 8) + 49) To ((x1 * 8) + 56)
                tteam(x1 + 1) = tteam(x1 + 1) + TeamList.Item((c2)).Overall
            Next
            trank(x1 + 1) = x1 + 1
        Next
        ' This descending bubble sort leaves trank(k) as the group number of the k-th strongest
        ' group; nine passes of eight neighbour comparisons are enough for nine items.
        For x1 = 1 To 9
            For c2 = 1 To 8
                If tteam(c2) < tteam(c2 + 1) Then
                    WR = tteam(c2)
                    tteam(c2) = tteam(c2 + 1)
                    tteam(c2 + 1) = WR
                    ssss1 = trank(c2)
                    trank(c2) = trank(c2 + 1)
                    trank(c2 + 1) = ssss1
                End If
            Next
        Next
        ' Quota passes repeat until 24 slots are filled. Base quotas by strength rank are 4, 3, 3,
        ' 3, 2, 2, 2, 2, 1 (22 in all), and copy raises every quota by one on each later pass.
        copy = 0
        Do Until c1 >= 24
            For x1 = 1 To 9
                If x1 = 1 Then
                    allocation = 4 + copy
                ElseIf x1 <= 4 Then
                    allocation = 3 + copy
                Else
                    If x1 <= 8 Then
                        allocation = 2 + copy
                    Else
                        allocation = 1 + copy
                    End If
                End If
                allocated = 0
                For counter1 = ((trank(x1) - 1) * 8 + 49) To ((trank(x1) - 1) * 8 + 56) ''populate the teams for their group
                    allocated = allocated + 1
                    sd(allocated) = TeamList.Item((counter1)).Overall
                    groupteam(allocated) = TeamList.Item((counter1)).TeamID
                Next
                ' Sorts the group's members by Overall, strongest first, so the quota is taken
                ' from the top.
                For c2 = 1 To 8
                    For counter1 = 1 To 7
                        If sd(counter1) < sd(counter1 + 1) Then
                            WR = sd(counter1)
                            sd(counter1) = sd(counter1 + 1)
                            sd(counter1 + 1) = WR
                            ssss1 = groupteam(counter1)
                            groupteam(counter1) = groupteam(counter1 + 1)
                            groupteam(counter1 + 1) = ssss1
                        End If
                    Next
                Next
                ''set the allocation for each team from their group if they haven't already been allocated
                For counter1 = 3 To c1
                    ' Teams already listed from slot 3 onward count against the group's quota; the
                    ' two cup entries do not. The test compares stored TeamIDs with the group's
                    ' TeamList position range. For example, the top group has a quota of 4, and if
                    ' its playoff winner is already listed, 3 more are added. On the next pass
                    ' copy=1 gives 5, minus the 4 now listed, so one more is added.
                    If EuroRank(counter1) >= ((trank(x1) - 1) * 8 + 49) And EuroRank(counter1) <= ((trank(x1) - 1) * 8 + 56) Then allocation = allocation - 1
                Next
                ' Walks the sorted group and appends unlisted teams until the remaining quota is
                ' used up.
                For counter1 = 1 To 8
                    If allocation > 0 Then
                        Punted = False
                        For c2 = 1 To c1
                            If EuroRank(c2) = groupteam(counter1) Then Punted = True
                        Next
                        If Not Punted Then
                            c1 = c1 + 1
                            EuroRank(c1) = groupteam(counter1)
                            allocation = allocation - 1
                        End If
                    End If
                Next
            Next
            copy = copy + 1
        Loop

        ''set the continental cup
        For x1 = 1 To 24
            ' Every team in the 24 EuroRank slots is flagged for the top cup.
            TeamList.Item((EuroRank(x1))).EuroComp = 1
        Next
        ' ss and sss are 1-based copies of the IDs and ratings for positions 49–120. Top-cup teams
        ' get rating 0, so they sort below every team with a positive rating.
        For x1 = 49 To 120
            If TeamList.Item((x1)).EuroComp = 0 Then
                ss(x1 - 48) = TeamList.Item((x1)).TeamID
                sss(x1 - 48) = TeamList.Item((x1)).Overall
            Else 'they are in the top division
                ss(x1 - 48) = TeamList.Item((x1)).TeamID
                sss(x1 - 48) = 0
            End If
        Next
        ' This descending bubble sort covers 72 entries; the first 32 IDs then get EuroComp 2, the
        ' second cup.
        For x1 = 1 To 72
            For c2 = 1 To 71
                If sss(c2) < sss(c2 + 1) Then
                    WR = sss(c2)
                    sss(c2) = sss(c2 + 1)
                    sss(c2 + 1) = WR
                    ssss1 = ss(c2)
                    ss(c2) = ss(c2 + 1)
                    ss(c2 + 1) = ssss1
                End If
            Next
        Next
        For x1 = 1 To 32
            TeamList.Item((ss(x1))).EuroComp = 2
        Next

        ''go through to assign budgets
        For x1 = 49 To 120
            ' The budget is 150,000 per Overall point, scaled by OwnerSpend: 5 gives 2.75x, 4
            ' gives 2x, 3 gives 1.25x, 2 gives 1x and 1 gives 0.75x. Any other value keeps the
            ' base. For example, Overall 70 gives 10,500,000, which becomes 21,000,000 at
            ' OwnerSpend 4.
            TeamList.Item((x1)).Cash = 150000 * TeamList.Item((x1)).Overall
            If TeamList.Item((x1)).OwnerSpend = 5 Then
                TeamList.Item((x1)).Cash = Int((TeamList.Item((x1)).Cash * 2.75))
            ElseIf TeamList.Item((x1)).OwnerSpend = 4 Then
                TeamList.Item((x1)).Cash = Int((TeamList.Item((x1)).Cash * 2))
            ElseIf TeamList.Item((x1)).OwnerSpend = 3 Then
                TeamList.Item((x1)).Cash = Int((TeamList.Item((x1)).Cash * 1.25))
            ElseIf TeamList.Item((x1)).OwnerSpend = 2 Then
                TeamList.Item((x1)).Cash = Int((TeamList.Item((x1)).Cash * 1))
            ElseIf TeamList.Item((x1)).OwnerSpend = 1 Then
                TeamList.Item((x1)).Cash = Int((TeamList.Item((x1)).Cash * 0.75))
            End If
        Next

        ' Only human-owned teams get mail. Their save file is found in the saves folder by the
        ' GM's first and last names from NonPlayerList.
        For x1 = 49 To 120
            If TeamList.Item((x1)).HumanOwned = True Then
                'Send an e-mail round to the cups and the team budget

                dbpath = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item((TeamList.Item((x1)).GMID)).GetFirstName & "_" & NonPlayerList.Item((TeamList.Item((x1)).GMID)).GetLastName & ".coa"
                DAODBEngine_definst.SetOption(62, 15000)
                db = DAODBEngine_definst.OpenDatabase(dbpath, True, False, ";pwd=DB_PASSWORD_PLACEHOLDER")
                ' Both messages go into the Emails table through one recordset, and each
                ' AddNew/Update pair writes one row.
                rs = db.OpenRecordset("Emails")

                rs.AddNew()
                rs.Fields("From").Value = "League Commissioner"
                ' + binds tighter than &, so the subject starts with the next season's number,
                ' e.g. SeasonID 5 gives "6 ...".
                rs.Fields("Subject").Value = League.SeasonID + 1 & " " & League.GetSaveName(3) & " Cup Seasons"
                ' The message is chosen from EuroComp as set above: 1 means the top cup, 2 the
                ' second cup, and anything else no cup.
                If TeamList.Item((x1)).EuroComp = 1 Then
                    rs.Fields("Message").Value = "Congratulations! Your club has qualified for the " & League.GetChampName(3) & "! This is the top level cup season - best of luck to you next year!"
                ElseIf TeamList.Item((x1)).EuroComp = 2 Then
                    rs.Fields("Message").Value = "Congratulations! Your club has qualified for the " & League.GetChampName(4) & "! Do your best and if you are successful in winning the cup you will get promoted to the " & League.GetChampName(3) & " the following season!"
                Else
                    rs.Fields("Message").Value = "I am sorry to report that your club has not qualified for either of the cup seasons for the upcoming season. Better luck next year."
                End If
                rs.Fields("Day").Value = League.GameDate
                rs.Fields("UserID").Value = TeamList.Item((x1)).GMID
                rs.Fields("ActionNeeded").Value = 0
                rs.Fields("ActionTaken").Value = 0
                rs.Fields("Read").Value = 0
                rs.Fields("Player").Value = 0
                rs.Fields("TeamID").Value = TeamList.Item((x1)).TeamID
                rs.Fields("Type").Value = "euronotify"
                rs.Update()
                rs.AddNew()

                rs.Fields("From").Value = "Team Ownership"
                rs.Fields("Subject").Value = League.SeasonID + 1 & " " & League.GetSaveName(3) & " Budget"
                ' The "0,000" format shows the budget with thousands separators, e.g. 21000000 as
                ' 21,000,000.
                rs.Fields("Message").Value = "We have set the budget for the club this year to be $" & Format(TeamList.Item((x1)).Cash, "0,000") & " - please see that you stay within our budget. Thank you."
                rs.Fields("Day").Value = League.GameDate
                rs.Fields("UserID").Value = TeamList.Item((x1)).GMID
                rs.Fields("ActionNeeded").Value = 0
                rs.Fields("ActionTaken").Value = 0
                rs.Fields("Read").Value = 0
                rs.Fields("Player").Value = 0
                rs.Fields("TeamID").Value = TeamList.Item((x1)).TeamID
                rs.Fields("Type").Value = "budget"
                rs.Update()
                ' The recordset is closed and released before the database, and both are released
                ' on each iteration because a new database is opened for every human-owned team.
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                db.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
            End If
        Next
    End Sub
End Class
