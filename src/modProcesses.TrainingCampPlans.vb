' Fills in pre-season training-camp allocations for teams and their rostered players, writing the
' shares straight into the shared TeamList and PlayerList entries. AITrainingCamp walks each team
' and works in three steps. It sets team-drill shares from its first coach's DefIntesity, then
' per-position drill shares from a table chosen by that same value, then a per-player plan scored
' from age, work ethic, credits and shooting numbers. Each group of shares adds up to 100, and one
' leftover field takes the remainder: scrimmage for teams, inside shots or agility for players. A
' second pass applies the same rules to team indices 49 to 120 unless League.IgnoreForeign is set.
Partial Module modProcesses
    ''' <summary>
    ''' Takes no arguments and returns nothing. It reads League, TeamList, NonPlayerList and
    ''' PlayerList, so each team, its coach at GetCoachID(1) and its current roster must already be
    ''' loaded when it is called. Every share is assigned outright rather than adjusted from an
    ''' older value, so running it again on unchanged data gives the same plan.
    ''' </summary>
    Public Sub AITrainingCamp()
        'This will be used to set training-camp for AI franchises 
        'See what Dev has said about developing prospects pre-season

        'Variables
        'Look for non-played and non-IPE-controlled teams and assign them new training goals
        'Set a TC variable and use the amount of playing time from last year
        Dim i, j As Short
        ' Running total of the shares handed out so far. It is zeroed once per team for the team
        ' drills and again for each player, and whatever is left of 100 becomes the last share in
        ' each group.
        Dim intNumPoints As Short

        'Work on non-IPE teams
        For i = 1 To League.NumTeams
            ' The loop visits every team index from 1 to League.NumTeams without checking who
            ' controls the team, so every team in that range has its plan replaced.
            intNumPoints = 0

            'Review coach's defensive intensity
            If NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).DefIntesity >= 9 Then
                ' Running, DefSet and OffSet total 65 in each of the top three tiers, so in those
                ' tiers the coach's intensity only changes the mix among the three. An intensity
                ' of 9 or more leans hardest toward defensive sets.
                TeamList.Item(i).TC_Team_Running = 15
                TeamList.Item(i).TC_Team_DefSet = 30
                TeamList.Item(i).TC_Team_OffSet = 20
                intNumPoints = intNumPoints + 65
            ElseIf NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).DefIntesity >= 7 Then
                ' Example: intensity 8 lands here, giving 10, 25 and 30.
                TeamList.Item(i).TC_Team_Running = 10
                TeamList.Item(i).TC_Team_DefSet = 25
                TeamList.Item(i).TC_Team_OffSet = 30
                intNumPoints = intNumPoints + 65
            ElseIf NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).DefIntesity >= 5 Then
                ' Intensity 5 or 6 moves five more points from defensive to offensive sets than
                ' the tier above does.
                TeamList.Item(i).TC_Team_Running = 10
                TeamList.Item(i).TC_Team_DefSet = 20
                TeamList.Item(i).TC_Team_OffSet = 35
                intNumPoints = intNumPoints + 65
            Else
                ' Below 5 the three shares total only 55, which leaves ten extra points for
                ' scrimmage.
                TeamList.Item(i).TC_Team_Running = 5
                TeamList.Item(i).TC_Team_DefSet = 15
                TeamList.Item(i).TC_Team_OffSet = 35
                intNumPoints = intNumPoints + 55
            End If
            ' Strategy and film are the same for every team and add 15 on top of the tier total.
            TeamList.Item(i).TC_Team_Strategy = 10
            intNumPoints = intNumPoints + 10
            TeamList.Item(i).TC_Team_Film = 5
            intNumPoints = intNumPoints + 5
            ' Scrimmage takes the remainder, so the six team shares total 100. For example, 65 +
            ' 10 + 5 = 80 leaves 20, and 55 + 10 + 5 = 70 leaves 30.
            TeamList.Item(i).TC_Team_Scrimmage = 100 - intNumPoints


            'Establish the position training for each position
            For j = 1 To 5 'number of positions
                'start with D-coach
                If NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).DefIntesity >= 7 Then
                    ' The cut of 7 is the same one used for player agility below, so a team gets
                    ' either both the defensive position table and the higher agility base, or
                    ' neither. j runs over five position slots. In every row of both tables,
                    ' handling, passing, rebounding, defense and offense add up to 100; for j = 1
                    ' here that is 20 + 20 + 10 + 25 + 25.
                    If j = 1 Then
                        TeamList.Item(i).SetTC_Pos_Hdl(20, j)
                        TeamList.Item(i).SetTC_Pos_Pass(20, j)
                        TeamList.Item(i).SetTC_Pos_Reb(10, j)
                        TeamList.Item(i).SetTC_Pos_Def(25, j)
                        TeamList.Item(i).SetTC_Pos_Off(25, j)
                    ElseIf j = 2 Then
                        TeamList.Item(i).SetTC_Pos_Hdl(15, j)
                        TeamList.Item(i).SetTC_Pos_Pass(15, j)
                        TeamList.Item(i).SetTC_Pos_Reb(10, j)
                        TeamList.Item(i).SetTC_Pos_Def(25, j)
                        TeamList.Item(i).SetTC_Pos_Off(35, j)
                    ElseIf j = 3 Then
                        TeamList.Item(i).SetTC_Pos_Hdl(15, j)
                        TeamList.Item(i).SetTC_Pos_Pass(15, j)
                        TeamList.Item(i).SetTC_Pos_Reb(20, j)
                        TeamList.Item(i).SetTC_Pos_Def(20, j)
                        TeamList.Item(i).SetTC_Pos_Off(30, j)
                    ElseIf j = 4 Then
                        TeamList.Item(i).SetTC_Pos_Hdl(10, j)
                        TeamList.Item(i).SetTC_Pos_Pass(10, j)
                        TeamList.Item(i).SetTC_Pos_Reb(25, j)
                        TeamList.Item(i).SetTC_Pos_Def(25, j)
                        TeamList.Item(i).SetTC_Pos_Off(30, j)
                    Else
                        ' The fifth slot gets this table's largest rebounding share, 30, balanced
                        ' by the lowest handling and passing shares.
                        TeamList.Item(i).SetTC_Pos_Hdl(10, j)
                        TeamList.Item(i).SetTC_Pos_Pass(10, j)
                        TeamList.Item(i).SetTC_Pos_Reb(30, j)
                        TeamList.Item(i).SetTC_Pos_Def(25, j)
                        TeamList.Item(i).SetTC_Pos_Off(25, j)
                    End If
                    'Go with O-Coach
                Else
                    ' Compared with the table above, points shift away from defense. For j = 3,
                    ' defense drops from 20 to 15 and rebounding rises from 20 to 25, and the row
                    ' still totals 100.
                    If j = 1 Then
                        TeamList.Item(i).SetTC_Pos_Hdl(20, j)
                        TeamList.Item(i).SetTC_Pos_Pass(20, j)
                        TeamList.Item(i).SetTC_Pos_Reb(10, j)
                        TeamList.Item(i).SetTC_Pos_Def(20, j)
                        TeamList.Item(i).SetTC_Pos_Off(30, j)
                    ElseIf j = 2 Then
                        TeamList.Item(i).SetTC_Pos_Hdl(20, j)
                        TeamList.Item(i).SetTC_Pos_Pass(15, j)
                        TeamList.Item(i).SetTC_Pos_Reb(10, j)
                        TeamList.Item(i).SetTC_Pos_Def(20, j)
                        TeamList.Item(i).SetTC_Pos_Off(35, j)
                    ElseIf j = 3 Then
                        TeamList.Item(i).SetTC_Pos_Hdl(15, j)
                        TeamList.Item(i).SetTC_Pos_Pass(15, j)
                        TeamList.Item(i).SetTC_Pos_Reb(25, j)
                        TeamList.Item(i).SetTC_Pos_Def(15, j)
                        TeamList.Item(i).SetTC_Pos_Off(30, j)
                    ElseIf j = 4 Then
                        TeamList.Item(i).SetTC_Pos_Hdl(10, j)
                        TeamList.Item(i).SetTC_Pos_Pass(10, j)
                        TeamList.Item(i).SetTC_Pos_Reb(25, j)
                        TeamList.Item(i).SetTC_Pos_Def(20, j)
                        TeamList.Item(i).SetTC_Pos_Off(35, j)
                    Else
                        ' Slots 4 and 5 use the same row in this table: 10, 10, 25, 20, 35.
                        TeamList.Item(i).SetTC_Pos_Hdl(10, j)
                        TeamList.Item(i).SetTC_Pos_Pass(10, j)
                        TeamList.Item(i).SetTC_Pos_Reb(25, j)
                        TeamList.Item(i).SetTC_Pos_Def(20, j)
                        TeamList.Item(i).SetTC_Pos_Off(35, j)
                    End If
                End If
            Next j

            'Establish player-by-player plans
            'Note:  Might read them all into screesn then write them at the end to cut down on modGlobal.PlayerList.Item() <-> variable switches...
            For j = 1 To TeamList.Item(i).NumPlayers

                ' Each player's plan is scored on its own. The six bands below add between 50 and
                ' 120 points, and the last step turns that total into shares that sum to 100.
                ' Players are reached through GetCurrentPlayers(j) as an index into PlayerList, so
                ' every write lands on the shared player record.
                intNumPoints = 0

                'Establish Free Time (if they are 32 or older or have a low work ethic)
                If PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Age >= 32 Or PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).WorkEthic <= 40 Then
                    ' The first matching branch wins even if a later test would also match. A
                    ' 25-year-old with work ethic 35 gets 15 here, not 5.
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FreeTime = 15

                    intNumPoints = intNumPoints + 15
                ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Age >= 27 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Age < 32 Or PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Credits >= 2750 Then
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FreeTime = 10
                    intNumPoints = intNumPoints + 10
                Else 'Standard...still working hard?
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FreeTime = 5
                    intNumPoints = intNumPoints + 5
                End If

                'Establish Weight Training
                If PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).WorkEthic <= 40 Then
                    ' Uses the same work-ethic cut of 40 as the free-time test, so a low-ethic
                    ' player gets both 15 free time and 10 weight training.
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_WeightTrain = 10
                    intNumPoints = intNumPoints + 10
                Else 'Standard
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_WeightTrain = 5
                    intNumPoints = intNumPoints + 5
                End If

                'Establish Agility
                If NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).DefIntesity >= 7 Then
                    ' Agility is written here before anything reads it. The bonus and overflow
                    ' steps later build on this value, so this assignment must stay ahead of them.
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_Agility = 25
                    intNumPoints = intNumPoints + 25
                Else
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_Agility = 20
                    intNumPoints = intNumPoints + 20
                End If

                'Establish 3pt focus
                If PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefPerim(1) <= 5 Then
                    ' A higher perimeter preference from GetPrefPerim(1) earns more three-point
                    ' work: 5 or less gives 5, up to 15 gives 10, up to 25 gives 15, and anything
                    ' higher gives 20. Example: a value of 12 gives 10.
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_3PT = 5
                    intNumPoints = intNumPoints + 5
                ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefPerim(1) > 5 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefPerim(1) <= 15 Then
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_3PT = 10
                    intNumPoints = intNumPoints + 10
                ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefPerim(1) > 15 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefPerim(1) <= 25 Then
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_3PT = 15
                    intNumPoints = intNumPoints + 15
                Else
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_3PT = 20
                    intNumPoints = intNumPoints + 20
                End If

                'Establish jumper-inside focus
                If PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) <= 5 Then
                    ' Follows the same idea with wider bands for the jumper preference. Cuts at 5,
                    ' 20, 35 and 50 give 5, 10, 15 or 20, and anything above 50 gives 25.
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGJ = 5
                    intNumPoints = intNumPoints + 5
                ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) > 5 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) <= 20 Then
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGJ = 10
                    intNumPoints = intNumPoints + 10
                ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) > 20 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) <= 35 Then
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGJ = 15
                    intNumPoints = intNumPoints + 15
                ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) > 35 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) <= 50 Then
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGJ = 20
                    intNumPoints = intNumPoints + 20
                Else
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGJ = 25
                    intNumPoints = intNumPoints + 25
                End If

                'Establish FT focus
                If PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetFT(1) >= 90 Then
                    ' This scale runs the other way: the better the free-throw value from
                    ' GetFT(1), the smaller the share. Values of 92, 85 and 75 give 10, 15 and 20,
                    ' and anything under 70 gives 25.
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FT = 10
                    intNumPoints = intNumPoints + 10
                ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetFT(1) < 90 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetFT(1) >= 80 Then
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FT = 15
                    intNumPoints = intNumPoints + 15
                ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetFT(1) < 80 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetFT(1) >= 70 Then
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FT = 20
                    intNumPoints = intNumPoints + 20
                Else
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FT = 25
                    intNumPoints = intNumPoints + 25
                End If

                'If only have forty or fewer points allocated, then add to agility
                If intNumPoints <= 40 Then
                    ' The bonus is added onto the agility share set above. The count rises by the
                    ' same 10 so the remainder step still sees the true total.
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_Agility = PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_Agility + 10
                    intNumPoints = intNumPoints + 10
                End If

                'Anything Left is placed as inside-usage
                If intNumPoints <= 95 Then
                    ' Inside shots take what is left, which is at least 5 because the total is at
                    ' most 95 in this branch. Example: free time 5, weights 5, agility 20,
                    ' three-point 10, jumper 10 and free throws 15 total 65, leaving 35.
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGI = 100 - intNumPoints
                Else
                    'Just reduce Agility
                    intNumPoints = intNumPoints + 5 - PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_Agility
                    ' The line above rebuilt the count without agility and with inside shots fixed
                    ' at 5, so agility can now be set to whatever remains of 100.
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGI = 5
                    ' Example: a total of 110 with agility 25 becomes 110 + 5 - 25 = 90, so
                    ' agility drops to 10 and the shares again total 100. The largest possible
                    ' total, 120 with agility 25, leaves agility at exactly 0.
                    PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_Agility = 100 - intNumPoints
                End If
            Next j
        Next i

        'Work on foreign teams
        If League.IgnoreForeign = False Then
            ' When foreign teams are not ignored, team indices 49 to 120 get a plan by the same
            ' rules as above. The range is fixed and does not depend on League.NumTeams, so those
            ' entries must exist in TeamList, with coaches in NonPlayerList. Any index also
            ' covered by the first loop is written again.
            For i = 49 To 120
                ' The count restarts for each team in this pass, just as it does in the first
                ' loop.
                intNumPoints = 0

                'Review coach's defensive intensity
                If NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).DefIntesity >= 9 Then
                    TeamList.Item(i).TC_Team_Running = 15
                    TeamList.Item(i).TC_Team_DefSet = 30
                    TeamList.Item(i).TC_Team_OffSet = 20
                    intNumPoints = intNumPoints + 65
                ElseIf NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).DefIntesity >= 7 Then
                    TeamList.Item(i).TC_Team_Running = 10
                    TeamList.Item(i).TC_Team_DefSet = 25
                    TeamList.Item(i).TC_Team_OffSet = 30
                    intNumPoints = intNumPoints + 65
                ElseIf NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).DefIntesity >= 5 Then
                    TeamList.Item(i).TC_Team_Running = 10
                    TeamList.Item(i).TC_Team_DefSet = 20
                    TeamList.Item(i).TC_Team_OffSet = 35
                    intNumPoints = intNumPoints + 65
                Else
                    TeamList.Item(i).TC_Team_Running = 5
                    TeamList.Item(i).TC_Team_DefSet = 15
                    TeamList.Item(i).TC_Team_OffSet = 35
                    ' As in the first loop, the lowest intensity tier totals 55 here instead of
                    ' 65.
                    intNumPoints = intNumPoints + 55
                End If
                TeamList.Item(i).TC_Team_Strategy = 10
                intNumPoints = intNumPoints + 10
                TeamList.Item(i).TC_Team_Film = 5
                intNumPoints = intNumPoints + 5
                ' Scrimmage again takes the remainder: 20 for the three upper tiers and 30 for the
                ' lowest.
                TeamList.Item(i).TC_Team_Scrimmage = 100 - intNumPoints


                'Establish the position training for each position
                For j = 1 To 5 'number of positions
                    'start with D-coach
                    If NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).DefIntesity >= 7 Then
                        ' Uses the same position tables and the same intensity cut of 7 as the
                        ' first loop. A change to either copy needs the matching change here to
                        ' keep both passes alike.
                        If j = 1 Then
                            TeamList.Item(i).SetTC_Pos_Hdl(20, j)
                            TeamList.Item(i).SetTC_Pos_Pass(20, j)
                            TeamList.Item(i).SetTC_Pos_Reb(10, j)
                            TeamList.Item(i).SetTC_Pos_Def(25, j)
                            TeamList.Item(i).SetTC_Pos_Off(25, j)
                        ElseIf j = 2 Then
                            TeamList.Item(i).SetTC_Pos_Hdl(15, j)
                            TeamList.Item(i).SetTC_Pos_Pass(15, j)
                            TeamList.Item(i).SetTC_Pos_Reb(10, j)
                            TeamList.Item(i).SetTC_Pos_Def(25, j)
                            TeamList.Item(i).SetTC_Pos_Off(35, j)
                        ElseIf j = 3 Then
                            TeamList.Item(i).SetTC_Pos_Hdl(15, j)
                            TeamList.Item(i).SetTC_Pos_Pass(15, j)
                            TeamList.Item(i).SetTC_Pos_Reb(20, j)
                            TeamList.Item(i).SetTC_Pos_Def(20, j)
                            TeamList.Item(i).SetTC_Pos_Off(30, j)
                        ElseIf j = 4 Then
                            TeamList.Item(i).SetTC_Pos_Hdl(10, j)
                            TeamList.Item(i).SetTC_Pos_Pass(10, j)
                            TeamList.Item(i).SetTC_Pos_Reb(25, j)
                            TeamList.Item(i).SetTC_Pos_Def(25, j)
                            TeamList.Item(i).SetTC_Pos_Off(30, j)
                        Else
                            TeamList.Item(i).SetTC_Pos_Hdl(10, j)
                            TeamList.Item(i).SetTC_Pos_Pass(10, j)
                            TeamList.Item(i).SetTC_Pos_Reb(30, j)
                            TeamList.Item(i).SetTC_Pos_Def(25, j)
                            TeamList.Item(i).SetTC_Pos_Off(25, j)
                        End If
                        'Go with O-Coach
                    Else
                        If j = 1 Then
                            TeamList.Item(i).SetTC_Pos_Hdl(20, j)
                            TeamList.Item(i).SetTC_Pos_Pass(20, j)
                            TeamList.Item(i).SetTC_Pos_Reb(10, j)
                            TeamList.Item(i).SetTC_Pos_Def(20, j)
                            TeamList.Item(i).SetTC_Pos_Off(30, j)
                        ElseIf j = 2 Then
                            TeamList.Item(i).SetTC_Pos_Hdl(20, j)
                            TeamList.Item(i).SetTC_Pos_Pass(15, j)
                            TeamList.Item(i).SetTC_Pos_Reb(10, j)
                            TeamList.Item(i).SetTC_Pos_Def(20, j)
                            TeamList.Item(i).SetTC_Pos_Off(35, j)
                        ElseIf j = 3 Then
                            TeamList.Item(i).SetTC_Pos_Hdl(15, j)
                            TeamList.Item(i).SetTC_Pos_Pass(15, j)
                            TeamList.Item(i).SetTC_Pos_Reb(25, j)
                            TeamList.Item(i).SetTC_Pos_Def(15, j)
                            TeamList.Item(i).SetTC_Pos_Off(30, j)
                        ElseIf j = 4 Then
                            TeamList.Item(i).SetTC_Pos_Hdl(10, j)
                            TeamList.Item(i).SetTC_Pos_Pass(10, j)
                            TeamList.Item(i).SetTC_Pos_Reb(25, j)
                            TeamList.Item(i).SetTC_Pos_Def(20, j)
                            TeamList.Item(i).SetTC_Pos_Off(35, j)
                        Else
                            TeamList.Item(i).SetTC_Pos_Hdl(10, j)
                            TeamList.Item(i).SetTC_Pos_Pass(10, j)
                            TeamList.Item(i).SetTC_Pos_Reb(25, j)
                            TeamList.Item(i).SetTC_Pos_Def(20, j)
                            TeamList.Item(i).SetTC_Pos_Off(35, j)
                        End If
                    End If
                Next j

                'Establish player-by-player plans
                'Note:  Might read them all into screesn then write them at the end to cut down on modGlobal.PlayerList.Item() <-> variable switches...
                For j = 1 To TeamList.Item(i).NumPlayers

                    ' The count restarts for each player. The bands that follow copy those in the
                    ' first loop, including the And-before-Or reading of the free-time test.
                    intNumPoints = 0

                    'Establish Free Time (if they are 32 or older or have a low work ethic)
                    If PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Age >= 32 Or PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).WorkEthic <= 40 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FreeTime = 15

                        intNumPoints = intNumPoints + 15
                    ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Age >= 27 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Age < 32 Or PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Credits >= 2750 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FreeTime = 10
                        intNumPoints = intNumPoints + 10
                    Else 'Standard...still working hard?
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FreeTime = 5
                        intNumPoints = intNumPoints + 5
                    End If

                    'Establish Weight Training
                    If PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).WorkEthic <= 40 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_WeightTrain = 10
                        intNumPoints = intNumPoints + 10
                    Else 'Standard
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_WeightTrain = 5
                        intNumPoints = intNumPoints + 5
                    End If

                    'Establish Agility
                    If NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).DefIntesity >= 7 Then
                        ' Set before the bonus and overflow steps read it, as in the first pass.
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_Agility = 25
                        intNumPoints = intNumPoints + 25
                    Else
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_Agility = 20
                        intNumPoints = intNumPoints + 20
                    End If

                    'Establish 3pt focus
                    If PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefPerim(1) <= 5 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_3PT = 5
                        intNumPoints = intNumPoints + 5
                    ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefPerim(1) > 5 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefPerim(1) <= 15 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_3PT = 10
                        intNumPoints = intNumPoints + 10
                    ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefPerim(1) > 15 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefPerim(1) <= 25 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_3PT = 15
                        intNumPoints = intNumPoints + 15
                    Else
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_3PT = 20
                        intNumPoints = intNumPoints + 20
                    End If

                    'Establish jumper-inside focus
                    If PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) <= 5 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGJ = 5
                        intNumPoints = intNumPoints + 5
                    ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) > 5 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) <= 20 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGJ = 10
                        intNumPoints = intNumPoints + 10
                    ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) > 20 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) <= 35 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGJ = 15
                        intNumPoints = intNumPoints + 15
                    ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) > 35 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetPrefJumper(1) <= 50 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGJ = 20
                        intNumPoints = intNumPoints + 20
                    Else
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGJ = 25
                        intNumPoints = intNumPoints + 25
                    End If

                    'Establish FT focus
                    If PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetFT(1) >= 90 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FT = 10
                        intNumPoints = intNumPoints + 10
                    ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetFT(1) < 90 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetFT(1) >= 80 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FT = 15
                        intNumPoints = intNumPoints + 15
                    ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetFT(1) < 80 And PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetFT(1) >= 70 Then
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FT = 20
                        intNumPoints = intNumPoints + 20
                    Else
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FT = 25
                        intNumPoints = intNumPoints + 25
                    End If

                    'If only have forty or fewer points allocated, then add to agility
                    If intNumPoints <= 40 Then
                        ' Adds the bonus on top of the agility share just set, and the count
                        ' follows by the same 10.
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_Agility = PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_Agility + 10
                        intNumPoints = intNumPoints + 10
                    End If

                    'Anything Left is placed as inside-usage
                    If intNumPoints <= 95 Then
                        ' Same remainder rule as before: 100 minus the total, so at the maximum of
                        ' 95 inside shots still get 5.
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGI = 100 - intNumPoints
                    Else
                        'Just reduce Agility
                        intNumPoints = intNumPoints + 5 - PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_Agility
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_FGI = 5
                        ' Setting agility to 100 minus the rebuilt count closes this player's
                        ' shares at 100, matching the first pass.
                        PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).TC_Agility = 100 - intNumPoints
                    End If
                Next j
            Next i

        End If

    End Sub
End Module
