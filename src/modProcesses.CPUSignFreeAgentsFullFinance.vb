' Builds contract offers from computer-run teams to free agents in four passes over one free-agent
' list, sorted from most to fewest credits. A setup block first works out each team's spending
' room after the offers already on the table, counts current players by position, and finds each
' team's weakest starting position. Every pass reads and updates these arrays. The passes go from
' one upgrade-or-star signing per team, to filling thin positions up to a ten-man roster, to
' re-signing a team's own players, to a last depth fill whose roster limit follows the owner's
' spending level. Each offer is written year by year into its free-agent entry, and
' PlayerDecisions runs last.
Partial Module modProcesses
  ''' <summary>
  ''' Teams without a human general manager take part, and so do human-run teams when the league's
  ''' auto-offseason setting is on. Every loop starts at index 1, so element 0 of each local array
  ''' stays unused. Team arrays are indexed up to 120 and the free-agent arrays up to 3000.
  ''' </summary>
  Private Sub CPUSignFreeAgentsFullFinance()
    ' For each team and position 1 to 5, holds current roster players plus offers counted by the
    ' passes. A player whose Position lies outside 1 to 5 would index outside this array.
    Dim posCount(120, 5) As Short
    ' Position of the team's lowest-scoring depth-chart starter, with weakScore holding that
    ' starter's score; an empty depth-chart slot counts as score 0.
    Dim weakPos(120) As Short
    Dim weakScore(120) As Short
    Dim firstTeam As Short
    Dim lastTeam As Short
    ' Running roster size per team. It starts at 0, the first pass adds only its own offers, and
    ' the second pass adds the current NumPlayers on top.
    Dim rosterCount() As Short
    ' Money a team may still commit. It starts from the team's cap status, or from cash for
    ' foreign teams, and drops with every offer counted or written here.
    Dim capRoom() As Integer
    ' faOrder(k) is the FAList index of the free agent ranked k-th by credits; faCredits holds the
    ' matching credit values while the sort runs.
    Dim faOrder() As Short
    Dim faCredits() As Short
    Dim Team, FA, FAC, Position, PL, F As Short
    Dim Temp, Temp2 As Short
    Dim Human, ExTempBool As Boolean
    Dim faRank As Short
    Dim maxSalary As Integer
    Dim raisePct As Double
    Dim maxYears As Short
    Dim offer, totalSalary, raise As Integer
    Dim years, minCredits As Short

    ReDim rosterCount(120)
    ReDim capRoom(120)
    ReDim faOrder(3000)
    ReDim faCredits(3000)
    Dim FAPlayer As clsPlayer

    ' firstTeam and lastTeam bound only the position count and weakest-position scan. With foreign
    ' teams included, that scan reaches index 120.
    If League.IgnoreForeign = True Then
      firstTeam = 1
      lastTeam = League.NumTeams
    Else
      firstTeam = 1
      lastTeam = 120
    End If

    ' League teams start from the cap status their team object reports.
    For Team = 1 To League.NumTeams
      capRoom(Team) = TeamList(Team).CapStatus
    Next Team

    ' Foreign teams, indexes 49 to 120, have no cap status here. Their room is cash minus current
    ' salary minus the first-year value GetCutSalary returns.
    If League.IgnoreForeign = False Then
      For Team = 49 To 120
        capRoom(Team) = TeamList(Team).Cash - TeamList(Team).TeamSalary - TeamList(Team).GetCutSalary(1)
      Next
    End If

    ' Takes each existing first-year offer off the offering team's room, so later offers only
    ' spend what is left.
    For FA = 1 To FAList.Count
      For Team = 1 To League.NumTeams
        ' A bid to a team's own departing player replaces that player's old first-year salary
        ' instead of adding to it. For example, room 5,000,000, a 3,000,000 offer and a 2,000,000
        ' old salary give 5,000,000 - 3,000,000 + 2,000,000 = 4,000,000. With no offer from the
        ' old team, its room is left as is.
        If PlayerList(FAList(FA).PlayerID).LastTeamID = Team Then
          If FAList(FA).GetSalaryOffer(Team, 1) > 0 Then
            capRoom(Team) = capRoom(Team) - FAList(FA).GetSalaryOffer(Team, 1) + PlayerList(FAList(FA).PlayerID).GetContractYear(1)
          End If
        Else
          ' For any other team the offer is subtracted whole; a team with no offer to this player
          ' subtracts the 0 that GetSalaryOffer then returns.
          capRoom(Team) = capRoom(Team) - FAList(FA).GetSalaryOffer(Team, 1)
        End If
      Next Team

      ' Foreign teams always subtract the full offer, with no credit for a player's old salary.
      If League.IgnoreForeign = False Then
        For Team = 49 To 120
          capRoom(Team) = capRoom(Team) - FAList(FA).GetSalaryOffer(Team, 1)
        Next
      End If
    Next FA

    ' Clears the slots before filling them, so entries past FAList.Count hold 0.
    For FA = 1 To 2000
      faOrder(FA) = 0
      faCredits(FA) = 0
    Next
    ' Starts in list order, with each free agent's credit total alongside.
    For FA = 1 To FAList.Count
      faOrder(FA) = FA
      faCredits(FA) = PlayerList(FAList(FA).PlayerID).Credits
    Next FA
    ' Bubble sort into descending credits, moving the index and the credits together. The test is
    ' a strict less-than, so players with equal credits keep their list order. Example: credits
    ' 900, 1500, 1200 become 1500, 1200, 900, with faOrder 2, 3, 1.
    For FA = 1 To FAList.Count
      For FAC = 1 To FAList.Count - 1
        If faCredits(FAC) < faCredits(FAC + 1) Then
          Temp = faOrder(FAC)
          faOrder(FAC) = faOrder(FAC + 1)
          faOrder(FAC + 1) = Temp
          Temp2 = faCredits(FAC)
          faCredits(FAC) = faCredits(FAC + 1)
          faCredits(FAC + 1) = Temp2
        End If
      Next
    Next

    ' Resets every team slot up to 120, including teams the scan below does not reach, so their
    ' counts and weakest position read as 0.
    For Team = 1 To 120
      For Position = 1 To 5
        posCount(Team, Position) = 0
      Next
      rosterCount(Team) = 0
      weakPos(Team) = 0
      weakScore(Team) = 0
    Next Team

    ' Counts positions and finds the weakest starter for each team in the firstTeam to lastTeam
    ' range.
    For Team = firstTeam To lastTeam
      ' Once the index passes the league's own teams it is set to 49, so with foreign teams
      ' included the scan goes on through indexes 49 to 120.
      If Team = League.NumTeams + 1 Then Team = 49

      ' Counts each current player under his Position; this count later limits how many players a
      ' team seeks at a position.
      For PL = 1 To TeamList(Team).NumPlayers
        posCount(Team, PlayerList(TeamList(Team).GetCurrentPlayers(PL)).Position) = posCount(Team, PlayerList(TeamList(Team).GetCurrentPlayers(PL)).Position) + 1
      Next PL

      ' Starts with position 5, then checks positions 4, 2, 1 and 3 in that order. A later
      ' position takes over only with a strictly lower score, so ties stay with the earlier one.
      ' Example: scores 60, 55, 70, 55, 80 in that order leave weakPos 4 with score 55.
      weakPos(Team) = 5
      ' An empty starter slot for position 5 sets the baseline to 0.
      If TeamList(Team).GetDepthChart(5) = 0 Then
        weakScore(Team) = 0
      Else
        weakScore(Team) = GetScore(PlayerList(TeamList(Team).GetDepthChart(5)).PlayerID)
      End If

      ' An empty slot takes over only while the current weakest score is above 0. So when two
      ' slots are empty, the first one checked stays as the weakest.
      If TeamList(Team).GetDepthChart(4) = 0 Then
        If 0 < weakScore(Team) Then
          weakPos(Team) = 4
          weakScore(Team) = 0
        End If
      Else
        ' GetScore runs on the depth-chart player's ID, and a lower score makes this position the
        ' new weakest.
        If GetScore(PlayerList(TeamList(Team).GetDepthChart(4)).PlayerID) < weakScore(Team) Then
          weakPos(Team) = 4
          weakScore(Team) = GetScore(PlayerList(TeamList(Team).GetDepthChart(4)).PlayerID)
        End If
      End If

      If TeamList(Team).GetDepthChart(2) = 0 Then
        If 0 < weakScore(Team) Then
          weakPos(Team) = 2
          weakScore(Team) = 0
        End If
      Else
        If GetScore(PlayerList(TeamList(Team).GetDepthChart(2)).PlayerID) < weakScore(Team) Then
          weakPos(Team) = 2
          weakScore(Team) = GetScore(PlayerList(TeamList(Team).GetDepthChart(2)).PlayerID)
        End If
      End If

      If TeamList(Team).GetDepthChart(1) = 0 Then
        If 0 < weakScore(Team) Then
          weakPos(Team) = 1
          weakScore(Team) = 0
        End If
      Else
        If GetScore(PlayerList(TeamList(Team).GetDepthChart(1)).PlayerID) < weakScore(Team) Then
          weakPos(Team) = 1
          weakScore(Team) = GetScore(PlayerList(TeamList(Team).GetDepthChart(1)).PlayerID)
        End If
      End If

      If TeamList(Team).GetDepthChart(3) = 0 Then
        If 0 < weakScore(Team) Then
          weakPos(Team) = 3
          weakScore(Team) = 0
        End If
      Else
        If GetScore(PlayerList(TeamList(Team).GetDepthChart(3)).PlayerID) < weakScore(Team) Then
          weakPos(Team) = 3
          weakScore(Team) = GetScore(PlayerList(TeamList(Team).GetDepthChart(3)).PlayerID)
        End If
      End If
    Next Team

    'AI free agency
    For Team = 1 To League.NumTeams
      ' A team with no general manager (GMID 0) is treated as computer-run. Otherwise the
      ' manager's IsHuman flag decides.
      If TeamList(Team).GMID > 0 Then
        Human = NonPlayerList(TeamList(Team).GMID).IsHuman
      Else
        Human = False
      End If
      ' Human-run teams join only when the league runs the offseason automatically.
      If Human = False Or League.AutoOffseason = True Then
        ' Walks free agents from most to fewest credits. A team leaves this pass at its first hit,
        ' so it adds at most one offer here.
        For FA = 1 To FAList.Count
          FAPlayer = PlayerList(FAList(faOrder(FA)).PlayerID)

          ' The affordability result is fetched before the test below and used as one of its
          ' conditions.
          ExTempBool = CanTeamAffordPlayer(Team, FAPlayer.PlayerID)
          ' And binds tighter than Or, so the first clause reads: (plays the weak position And
          ' outscores the current starter) Or has 1950+ credits. The remaining tests apply to both
          ' cases: RFA period over, CanTeamAffordPlayer True and no rights held. VB And and Or evaluate both
          ' sides, so GetScore runs for every player.
          If (FAPlayer.Position = weakPos(Team) And GetScore(FAPlayer.PlayerID) > weakScore(Team) Or FAPlayer.Credits >= 1950) And FAList(faOrder(FA)).RFADaysLeft = 0 And ExTempBool = True And FAPlayer.RightsHeld = 0 Then

            ' If the team already has an offer out to a qualifying player, it counts that player
            ' and stops this pass. Setting FA to FAList.Count makes Next step past the end and
            ' leave the loop.
            If FAList(faOrder(FA)).GetSalaryOffer(Team, 1) > 0 Then
              posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
              rosterCount(Team) = rosterCount(Team) + 1
              FA = FAList.Count
            Else
              'Additional validation depending on credits and whether trying to retain
              faRank = GetTeamRank(faOrder(FA), Team)
              ' The rank bound grows with the date as (GameDate - 25) * 2: date 30 allows rank 10,
              ' and date 25 or earlier allows none. And binds tighter than Or, so the first group
              ' reads: rank bound and at least 930 credits, or the team's own player with 1950+
              ' credits. Restricted free agents are offered only by other teams, or by their own
              ' team when they have 1950+ credits.
              If (faRank <= (League.GameDate - 25) * 2 And FAPlayer.Credits >= 930 Or (FAPlayer.LastTeamID = Team And FAPlayer.Credits >= 1950)) And (FAPlayer.IsRFA = False Or (FAPlayer.IsRFA = True And FAPlayer.LastTeamID <> Team) Or (FAPlayer.IsRFA = True And FAPlayer.LastTeamID = Team And FAPlayer.Credits >= 1950)) Then

                'Max in cap space to spend on player
                'Length of contract, but same as max year offer.

                If FAPlayer.LastTeamID = Team Then
                  ' For the team's own player, Bird years set the ceiling. Three or more allow the
                  ' league maximum, 10.5 percent raises and six years. Two allow the old
                  ' first-year salary times 1.75 / 1.3, capped at the maximum: 2,600,000 gives
                  ' 3,500,000.
                  If FAPlayer.BirdYears >= 3 Then
                    maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                    raisePct = 10.5
                    maxYears = 6
                  ElseIf FAPlayer.BirdYears = 2 Then
                    If Int(FAPlayer.GetContractYear(1) / 1.3 * 1.75) < League.GetLeagueMax(FAPlayer.GetExperience(1)) Then
                      maxSalary = Int(FAPlayer.GetContractYear(1) / 1.3 * 1.75)
                    Else
                      maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                    End If
                    raisePct = 10.5
                    maxYears = 5
                  Else
                    ' With fewer than two Bird years the ceiling is the old first-year salary,
                    ' capped at the league maximum, with 8 percent raises.
                    If Int(FAPlayer.GetContractYear(1)) < League.GetLeagueMax(FAPlayer.GetExperience(1)) Then
                      maxSalary = Int(FAPlayer.GetContractYear(1))
                    Else
                      maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                    End If
                    raisePct = 8
                    maxYears = 5
                  End If
                  ' Spending room larger than the Bird ceiling lifts the ceiling to that room, but
                  ' never above the league maximum for the player's experience.
                  If capRoom(Team) > maxSalary Then
                    If capRoom(Team) > League.GetLeagueMax(FAPlayer.GetExperience(1)) Then
                      maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                    Else
                      maxSalary = capRoom(Team)
                    End If
                  End If
                ElseIf capRoom(Team) > League.GetLeagueMin(FAPlayer.GetExperience(1)) Then
                  If capRoom(Team) > League.GetLeagueMax(FAPlayer.GetExperience(1)) Then
                    maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                  Else
                    maxSalary = capRoom(Team)
                  End If
                  raisePct = 8
                  maxYears = 5
                Else
                  ' With no room above the minimum, the team can still bid the league minimum, but
                  ' for two years at most.
                  maxSalary = League.GetLeagueMin(FAPlayer.GetExperience(1))
                  raisePct = 8
                  maxYears = 2
                End If

                ' The ceiling must reach half of what the player asks; otherwise the offer goes
                ' through the exception path below. Example: ceiling 3,000,000 and demand
                ' 6,000,000 pass at 0.5, while a 6,100,000 demand fails.
                If maxSalary / FAList(faOrder(FA)).SalaryDemand >= 0.5 Then
                  ' Values current-season stats per game: 395,000 per point, 200,000 per rebound
                  ' or block, and 135,000 per assist or steal. Example: 20 points, 5 rebounds and
                  ' 3 assists give 7,900,000 + 1,000,000 + 405,000 = 9,305,000.
                  offer = Int(CurrentStatsList(FAList(faOrder(FA)).PlayerID).PPG * 395000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).RPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).BPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).APG * 135000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).SPG * 135000)
                  ' Adds 6,400 per credit, scales by the cap over 58,680,000, halves the result
                  ' and rounds down to a 100,000 step. Continuing the example with 1,000 credits
                  ' and that exact cap: (9,305,000 + 6,400,000) / 2 = 7,852,500, which becomes
                  ' 7,800,000.
                  offer = Int((offer + FAPlayer.Credits * 6400) * (League.SalaryCap / 58680000) / 2 / 100000) * 100000
                  ' Popular players get a flat bonus: 1,000,000 at popularity 90 or more, and
                  ' 500,000 from 80 to 89.
                  If FAPlayer.Popularity >= 90 Then
                    offer = offer + 1000000
                  ElseIf FAPlayer.Popularity >= 80 Then
                    offer = offer + 500000
                  End If
                  ' The cap ratio is applied again here. The popularity bonus is scaled once,
                  ' while the stats-and-credits part has now been scaled twice.
                  offer = Int(offer * (League.SalaryCap / 58680000))
                  ' Owner spending level 1 to 5 scales the offer, with stronger effects in the
                  ' higher credit tiers. Example: 8,000,000 for a 1950-credit player at level 1
                  ' becomes 7,200,000. A level outside 1 to 5 matches no Case and leaves the offer
                  ' unchanged.
                  If FAPlayer.Credits >= 2140 Then
                    Select Case TeamList(Team).OwnerSpend
                      Case 1 : offer = Int(offer * 0.95)
                      Case 2 : offer = Int(offer * 1)
                      Case 3 : offer = Int(offer * 1)
                      Case 4 : offer = Int(offer * 1.05)
                      Case 5 : offer = Int(offer * 1.2)
                    End Select
                  ElseIf FAPlayer.Credits >= 1950 Then
                    Select Case TeamList(Team).OwnerSpend
                      Case 1 : offer = Int(offer * 0.9)
                      Case 2 : offer = Int(offer * 0.95)
                      Case 3 : offer = Int(offer * 1)
                      Case 4 : offer = Int(offer * 1.05)
                      Case 5 : offer = Int(offer * 1.15)
                    End Select
                  ElseIf FAPlayer.Credits >= 1250 Then
                    Select Case TeamList(Team).OwnerSpend
                      Case 1 : offer = Int(offer * 0.9)
                      Case 2 : offer = Int(offer * 0.95)
                      Case 3 : offer = Int(offer * 0.95)
                      Case 4 : offer = Int(offer * 1)
                      Case 5 : offer = Int(offer * 1.05)
                    End Select
                  Else
                    offer = Int(offer * 1)
                  End If
                  ' Clamps to the ceiling first. Because the minimum check sits in the ElseIf, a
                  ' ceiling below the league minimum wins over the minimum.
                  If offer > maxSalary Then
                    offer = maxSalary
                  ElseIf offer < League.GetLeagueMin(FAPlayer.GetExperience(1)) Then
                    offer = League.GetLeagueMin(FAPlayer.GetExperience(1))
                  End If

                  ' Writes the first contract year with no option. Later years are built on this
                  ' stored value.
                  FAList(faOrder(FA)).SetSalaryOffer(offer, Team, 1)
                  FAList(faOrder(FA)).SetOptionOffer(0, Team, 1)
                  FAList(faOrder(FA)).SetSalaryYears(1, Team)
                  ' Re-signing counts only the rise above the player's old first-year salary
                  ' against room. Example: old 4,000,000 and offer 5,000,000 lower room by
                  ' 1,000,000.
                  If FAPlayer.LastTeamID = Team Then
                    If offer < FAPlayer.GetContractYear(1) Then
                      capRoom(Team) = capRoom(Team)
                    Else
                      capRoom(Team) = capRoom(Team) + FAPlayer.GetContractYear(1) - offer
                    End If
                  Else
                    capRoom(Team) = capRoom(Team) - offer
                  End If
                  ' Sets the target length by credits: 1950 gives 6 years, 1600 gives 5, 1250
                  ' gives 4, 1085 gives 3, 630 gives 2, and less gives 1. The result is then
                  ' capped at the ceiling's maxYears.
                  If FAPlayer.Credits >= 1950 Then
                    years = 6
                  ElseIf FAPlayer.Credits >= 1600 Then
                    years = 5
                  ElseIf FAPlayer.Credits >= 1250 Then
                    years = 4
                  ElseIf FAPlayer.Credits >= 1085 Then
                    years = 3
                  ElseIf FAPlayer.Credits >= 630 Then
                    years = 2
                  Else
                    years = 1
                  End If
                  If years > maxYears Then years = maxYears

                  ' The raise is a fixed sum taken from year one, so salaries rise in equal steps
                  ' rather than compounding. Example: 5,000,000 at 8 percent gives 5,400,000,
                  ' 5,800,000 and 6,200,000.
                  raise = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, 1) * (raisePct / 100))
                  ' When the player's requested length fits within maxYears, the offer follows his
                  ' request in one of four ways. Otherwise it runs the full maxYears.
                  If FAList(faOrder(FA)).YearsDemand <= maxYears Then
                    ' An exact match fills every year up to the requested length.
                    If FAList(faOrder(FA)).YearsDemand = years Then
                      For F = 2 To FAList(faOrder(FA)).YearsDemand
                        offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                        FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                        FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                        FAList(faOrder(FA)).SetSalaryYears(F, Team)
                      Next
                    ElseIf FAList(faOrder(FA)).YearsDemand = years + 1 And FAPlayer.Credits >= 930 And years > 2 Then
                      For F = 2 To FAList(faOrder(FA)).YearsDemand
                        offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                        FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                        If F = FAList(faOrder(FA)).YearsDemand Then
                          FAList(faOrder(FA)).SetOptionOffer(2, Team, F)
                        Else
                          FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                        End If
                        FAList(faOrder(FA)).SetSalaryYears(F, Team)
                      Next
                    ElseIf FAList(faOrder(FA)).YearsDemand = years - 1 And years > 2 Then
                      For F = 2 To years
                        offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                        FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                        If F = years Then
                          FAList(faOrder(FA)).SetOptionOffer(1, Team, F)
                        Else
                          FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                        End If
                        FAList(faOrder(FA)).SetSalaryYears(F, Team)
                      Next
                    Else
                      ' Any other mismatch uses the shorter of the target and the request, all
                      ' years without options.
                      If years > FAList(faOrder(FA)).YearsDemand Then years = FAList(faOrder(FA)).YearsDemand
                      For F = 2 To years
                        offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                        FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                        FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                        FAList(faOrder(FA)).SetSalaryYears(F, Team)
                      Next
                    End If
                  Else
                    For F = 2 To maxYears
                      offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                      FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                      FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                      FAList(faOrder(FA)).SetSalaryYears(F, Team)
                    Next
                  End If

                  ' Outside the team's top ten by GetTeamRank, a 1250-credit player on a deal over
                  ' four years gets option type 3 on its last year.
                  If faRank > 10 And FAPlayer.Credits >= 1250 And FAList(faOrder(FA)).GetSalaryYears(Team) > 4 Then
                    FAList(faOrder(FA)).SetOptionOffer(3, Team, FAList(faOrder(FA)).GetSalaryYears(Team))
                  End If

                  ' Counts the signing so later checks on roster size and position see it.
                  rosterCount(Team) = rosterCount(Team) + 1
                  posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
                  ' The total sums all seven yearly slots of this team's offer, so it covers the
                  ' longest contract any branch here can write.
                  totalSalary = 0
                  For F = 1 To 7
                    totalSalary = totalSalary + FAList(faOrder(FA)).GetSalaryOffer(Team, F)
                  Next
                  FAList(faOrder(FA)).SetTotalSalary(totalSalary, Team)
                  ' Ends this team's first-pass search after one offer.
                  FA = FAList.Count
                Else
                  ' The exception path starts from the same stats, credits and popularity value,
                  ' but scales it by 1.1 and uses no owner factor.
                  offer = Int(CurrentStatsList(FAList(faOrder(FA)).PlayerID).PPG * 395000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).RPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).BPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).APG * 135000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).SPG * 135000)
                  offer = Int((offer + FAPlayer.Credits * 6400) * (League.SalaryCap / 58680000) / 2 / 100000) * 100000

                  If FAPlayer.Popularity >= 90 Then
                    offer = offer + 1000000
                  ElseIf FAPlayer.Popularity >= 80 Then
                    offer = offer + 500000
                  End If

                  offer = Int(offer * (League.SalaryCap / 58680000))
                  offer = Int(offer * 1.1)

                  ' The mid-level amount is 10.11 percent of the cap, rounded down to 100,000: a
                  ' 58,680,000 cap gives 5,900,000. A higher offer uses it only if the team has
                  ' neither used nor offered it.
                  If offer > Int(League.SalaryCap * 0.1011 / 100000) * 100000 Then
                    'Mid
                    If TeamList(Team).UsedMidException = False And TeamList(Team).OfferedMidException = False Then
                      ' The offer becomes exactly the mid-level amount. The team flag stops this
                      ' team from offering it again in the later passes.
                      offer = Int(League.SalaryCap * 0.1011 / 100000) * 100000
                      TeamList(Team).OfferedMidException = True
                      ' This length table tops out at 5 years, since 1950-credit players get no
                      ' 6-year tier here.
                      If FAPlayer.Credits >= 1600 Then
                        years = 5
                      ElseIf FAPlayer.Credits >= 1250 Then
                        years = 4
                      ElseIf FAPlayer.Credits >= 1085 Then
                        years = 3
                      ElseIf FAPlayer.Credits >= 630 Then
                        years = 2
                      Else
                        years = 1
                      End If
                      raisePct = 8
                      maxYears = 5
                      If years > maxYears Then years = maxYears

                      ' The raise is 8 percent of the mid-level first year and repeats unchanged
                      ' each year.
                      raise = Int(offer * (raisePct / 100))
                      FAList(faOrder(FA)).SetSalaryOffer(offer, Team, 1)
                      FAList(faOrder(FA)).SetSalaryYears(1, Team)
                      If FAList(faOrder(FA)).YearsDemand = years Then
                        For F = 2 To FAList(faOrder(FA)).YearsDemand
                          offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                          FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                          FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                          FAList(faOrder(FA)).SetSalaryYears(F, Team)
                        Next
                      ElseIf FAList(faOrder(FA)).YearsDemand = years + 1 And FAPlayer.Credits >= 930 And years > 2 And FAList(faOrder(FA)).YearsDemand <= 5 Then
                        For F = 2 To FAList(faOrder(FA)).YearsDemand
                          offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                          FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                          If F = FAList(faOrder(FA)).YearsDemand Then
                            FAList(faOrder(FA)).SetOptionOffer(2, Team, F)
                          Else
                            FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                          End If
                          FAList(faOrder(FA)).SetSalaryYears(F, Team)
                        Next
                      ElseIf FAList(faOrder(FA)).YearsDemand = years - 1 And years > 2 Then
                        For F = 2 To years
                          offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                          FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                          If F = years Then
                            FAList(faOrder(FA)).SetOptionOffer(1, Team, F)
                          Else
                            FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                          End If
                          FAList(faOrder(FA)).SetSalaryYears(F, Team)
                        Next
                      Else
                        If years > FAList(faOrder(FA)).YearsDemand Then years = FAList(faOrder(FA)).YearsDemand
                        For F = 2 To years
                          offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                          FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                          FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                          FAList(faOrder(FA)).SetSalaryYears(F, Team)
                        Next
                      End If

                      ' Marks the offer as an exception signing for this team.
                      FAList(faOrder(FA)).SetException(True, Team)
                      rosterCount(Team) = rosterCount(Team) + 1
                      posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
                      totalSalary = 0
                      For F = 1 To 7
                        totalSalary = totalSalary + FAList(faOrder(FA)).GetSalaryOffer(Team, F)
                      Next
                      FAList(faOrder(FA)).SetTotalSalary(totalSalary, Team)
                      ' The loop ends only once the mid-level offer is made. A team that has
                      ' already spent the exception keeps scanning lower-credit players.
                      FA = FAList.Count
                    End If
                  ElseIf offer > Int(League.SalaryCap * 0.03374 / 10000) * 10000 And offer < Int(League.SalaryCap * 0.1011 / 100000) * 100000 Then
                    If TeamList(Team).UsedLowException = False And TeamList(Team).OfferedLowException = False Then
                      'Low
                      offer = Int(League.SalaryCap * 0.03374 / 10000) * 10000
                      ' The low-level offer is always a single year, with no raise or options.
                      TeamList(Team).OfferedLowException = True
                      FAList(faOrder(FA)).SetSalaryOffer(offer, Team, 1)
                      FAList(faOrder(FA)).SetOptionOffer(0, Team, 1)
                      FAList(faOrder(FA)).SetSalaryYears(1, Team)
                      FAList(faOrder(FA)).SetException(True, Team)
                      rosterCount(Team) = rosterCount(Team) + 1
                      posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
                      totalSalary = FAList(faOrder(FA)).GetSalaryOffer(Team, 1)
                      FAList(faOrder(FA)).SetTotalSalary(totalSalary, Team)
                      FA = FAList.Count
                    End If
                  End If
                End If
              End If
            End If
          End If
          ' Clears the player reference before the next free agent.
          FAPlayer = Nothing
        Next FA
      End If
    Next Team

    'CPU free agency
    For Team = 1 To League.NumTeams
      ' This pass fills thin positions. It repeats the human check and handles the same set of
      ' teams.
      If TeamList(Team).GMID > 0 Then
        Human = NonPlayerList(TeamList(Team).GMID).IsHuman
      Else
        Human = False
      End If
      If Human = False Or League.AutoOffseason = True Then
        ' Adds the current roster to the count of first-pass offers. For example, 8 players plus 1
        ' offer give 9, leaving room for one more before the limit of 10.
        rosterCount(Team) = rosterCount(Team) + TeamList(Team).NumPlayers
        ' Unlike the first pass, a success does not end the loop. The team keeps offering until
        ' its roster count reaches 10.
        For FA = 1 To FAList.Count
          FAPlayer = PlayerList(FAList(faOrder(FA)).PlayerID)

          ExTempBool = CanTeamAffordPlayer(Team, FAPlayer.PlayerID)
          ' Each offer this team already holds adds to both counts, whether or not it meets the
          ' tests below.
          If FAList(faOrder(FA)).GetSalaryOffer(Team, 1) > 0 Then
            posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
            rosterCount(Team) = rosterCount(Team) + 1
          ElseIf posCount(Team, FAPlayer.Position) < 2 And FAList(faOrder(FA)).RFADaysLeft = 0 And ExTempBool = True And FAPlayer.RightsHeld = 0 Then
            'Additional validation depending on credits and whether trying to retain
            faRank = GetTeamRank(faOrder(FA), Team)
            ' The rank bound widens to (GameDate - 25) * 3, so date 30 allows rank 15. The player
            ' needs 630+ credits, and the caller has already required fewer than two at his
            ' position. Restricted free agents follow the same rule as in the first pass.
            If faRank <= (League.GameDate - 25) * 3 And FAPlayer.Credits >= 630 And (FAPlayer.IsRFA = False Or (FAPlayer.IsRFA = True And FAPlayer.LastTeamID <> Team) Or (FAPlayer.IsRFA = True And FAPlayer.LastTeamID = Team And FAPlayer.Credits >= 1950)) Then

              'Max in cap space to spend on player
              'Length of contract, but same as max year offer.

              If FAPlayer.LastTeamID = Team Then
                ' Here the team's own player gets only his Bird-year ceiling. Unlike the first
                ' pass, large spending room does not lift it.
                If FAPlayer.BirdYears >= 3 Then
                  maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                  raisePct = 10.5
                  maxYears = 6
                ElseIf FAPlayer.BirdYears = 2 Then
                  If Int(FAPlayer.GetContractYear(1) / 1.3 * 1.75) < League.GetLeagueMax(FAPlayer.GetExperience(1)) Then
                    maxSalary = Int(FAPlayer.GetContractYear(1) / 1.3 * 1.75)
                  Else
                    maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                  End If
                  raisePct = 10.5
                  maxYears = 5
                Else
                  If Int(FAPlayer.GetContractYear(1)) < League.GetLeagueMax(FAPlayer.GetExperience(1)) Then
                    maxSalary = Int(FAPlayer.GetContractYear(1))
                  Else
                    maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                  End If
                  raisePct = 8
                  maxYears = 5
                End If
              Else
                If capRoom(Team) > League.GetLeagueMin(FAPlayer.GetExperience(1)) Then
                  If capRoom(Team) > League.GetLeagueMax(FAPlayer.GetExperience(1)) Then
                    maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                  Else
                    maxSalary = capRoom(Team)
                  End If
                  raisePct = 8
                  maxYears = 5
                Else
                  maxSalary = League.GetLeagueMin(FAPlayer.GetExperience(1))
                  raisePct = 8
                  maxYears = 2
                End If
              End If

              ' Uses the same half-of-demand test. The stats and credits value below is built as
              ' in the first pass.
              If maxSalary / FAList(faOrder(FA)).SalaryDemand >= 0.5 Then
                offer = Int(CurrentStatsList(FAList(faOrder(FA)).PlayerID).PPG * 395000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).RPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).BPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).APG * 135000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).SPG * 135000)
                offer = Int((offer + FAPlayer.Credits * 6400) * (League.SalaryCap / 58680000) / 2 / 100000) * 100000
                If FAPlayer.Popularity >= 90 Then
                  offer = offer + 1000000
                ElseIf FAPlayer.Popularity >= 80 Then
                  offer = offer + 500000
                End If
                offer = Int(offer * (League.SalaryCap / 58680000))
                ' The owner tiers are stricter in this pass: the top tier starts at 2300 credits,
                ' and low spending levels cut more. Example: a 1250-credit player at level 1 gets
                ' 70 percent.
                If FAPlayer.Credits >= 2300 Then
                  Select Case TeamList(Team).OwnerSpend
                    Case 1 : offer = Int(offer * 0.85)
                    Case 2 : offer = Int(offer * 0.95)
                    Case 3 : offer = Int(offer * 1)
                    Case 4 : offer = Int(offer * 1.05)
                    Case 5 : offer = Int(offer * 1.2)
                  End Select
                ElseIf FAPlayer.Credits >= 1950 Then
                  Select Case TeamList(Team).OwnerSpend
                    Case 1 : offer = Int(offer * 0.8)
                    Case 2 : offer = Int(offer * 0.9)
                    Case 3 : offer = Int(offer * 0.95)
                    Case 4 : offer = Int(offer * 1)
                    Case 5 : offer = Int(offer * 1.1)
                  End Select
                ElseIf FAPlayer.Credits >= 1250 Then
                  Select Case TeamList(Team).OwnerSpend
                    Case 1 : offer = Int(offer * 0.7)
                    Case 2 : offer = Int(offer * 0.8)
                    Case 3 : offer = Int(offer * 0.9)
                    Case 4 : offer = Int(offer * 1)
                    Case 5 : offer = Int(offer * 1.05)
                  End Select
                Else
                  offer = Int(offer * 1)
                End If
                If offer > maxSalary Then
                  offer = maxSalary
                ElseIf offer < League.GetLeagueMin(FAPlayer.GetExperience(1)) Then
                  offer = League.GetLeagueMin(FAPlayer.GetExperience(1))
                End If

                ' Writes year one and adjusts room with the same rule for own players versus other
                ' teams' players as the first pass.
                FAList(faOrder(FA)).SetSalaryOffer(offer, Team, 1)
                FAList(faOrder(FA)).SetSalaryYears(1, Team)
                If FAPlayer.LastTeamID = Team Then
                  If offer < FAPlayer.GetContractYear(1) Then
                    capRoom(Team) = capRoom(Team)
                  Else
                    capRoom(Team) = capRoom(Team) + FAPlayer.GetContractYear(1) - offer
                  End If
                Else
                  capRoom(Team) = capRoom(Team) - offer
                End If
                ' Uses the same credit-to-length table, capped at maxYears.
                If FAPlayer.Credits >= 1950 Then
                  years = 6
                ElseIf FAPlayer.Credits >= 1600 Then
                  years = 5
                ElseIf FAPlayer.Credits >= 1250 Then
                  years = 4
                ElseIf FAPlayer.Credits >= 1085 Then
                  years = 3
                ElseIf FAPlayer.Credits >= 630 Then
                  years = 2
                Else
                  years = 1
                End If
                If years > maxYears Then years = maxYears

                raise = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, 1) * (raisePct / 100))
                ' Builds the later years with the same four request-matching rules as the first
                ' pass.
                If FAList(faOrder(FA)).YearsDemand <= maxYears Then
                  If FAList(faOrder(FA)).YearsDemand = years Then
                    For F = 2 To FAList(faOrder(FA)).YearsDemand
                      offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                      FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                      FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                      FAList(faOrder(FA)).SetSalaryYears(F, Team)
                    Next
                  ElseIf FAList(faOrder(FA)).YearsDemand = years + 1 And FAPlayer.Credits >= 930 And years > 2 Then
                    For F = 2 To FAList(faOrder(FA)).YearsDemand
                      offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                      FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                      If F = FAList(faOrder(FA)).YearsDemand Then
                        FAList(faOrder(FA)).SetOptionOffer(2, Team, F)
                      Else
                        FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                      End If
                      FAList(faOrder(FA)).SetSalaryYears(F, Team)
                    Next
                  ElseIf FAList(faOrder(FA)).YearsDemand = years - 1 And years > 2 Then
                    For F = 2 To years
                      offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                      FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                      If F = years Then
                        FAList(faOrder(FA)).SetOptionOffer(1, Team, F)
                      Else
                        FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                      End If
                      FAList(faOrder(FA)).SetSalaryYears(F, Team)
                    Next
                  Else
                    If years > FAList(faOrder(FA)).YearsDemand Then years = FAList(faOrder(FA)).YearsDemand
                    For F = 2 To years
                      offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                      FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                      FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                      FAList(faOrder(FA)).SetSalaryYears(F, Team)
                    Next
                  End If
                Else
                  For F = 2 To maxYears
                    offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                    FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                    FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                    FAList(faOrder(FA)).SetSalaryYears(F, Team)
                  Next
                End If

                ' Option type 3 on the final year follows the same rank, credit and length test as
                ' before.
                If faRank > 10 And FAPlayer.Credits >= 1250 And FAList(faOrder(FA)).GetSalaryYears(Team) > 4 Then
                  FAList(faOrder(FA)).SetOptionOffer(3, Team, FAList(faOrder(FA)).GetSalaryYears(Team))
                End If

                ' The offer counts toward the roster and position limits that govern the rest of
                ' this pass.
                rosterCount(Team) = rosterCount(Team) + 1
                posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
                totalSalary = 0
                For F = 1 To 7
                  totalSalary = totalSalary + FAList(faOrder(FA)).GetSalaryOffer(Team, F)
                Next
                FAList(faOrder(FA)).SetTotalSalary(totalSalary, Team)
              Else
                ' The exception path again uses the 1.1 uplift without an owner factor. Here,
                ' though, no branch ends the team's loop early.
                offer = Int(CurrentStatsList(FAList(faOrder(FA)).PlayerID).PPG * 395000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).RPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).BPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).APG * 135000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).SPG * 135000)
                offer = Int((offer + FAPlayer.Credits * 6400) * (League.SalaryCap / 58680000) / 2 / 100000) * 100000

                If FAPlayer.Popularity >= 90 Then
                  offer = offer + 1000000
                ElseIf FAPlayer.Popularity >= 80 Then
                  offer = offer + 500000
                End If

                offer = Int(offer * (League.SalaryCap / 58680000))
                offer = Int(offer * 1.1)

                ' Mid-level rules match the first pass, including the 5-year cap and the flag that
                ' blocks a second mid-level offer.
                If offer > Int(League.SalaryCap * 0.1011 / 100000) * 100000 Then
                  'Mid
                  If TeamList(Team).UsedMidException = False And TeamList(Team).OfferedMidException = False Then
                    offer = Int(League.SalaryCap * 0.1011 / 100000) * 100000
                    TeamList(Team).OfferedMidException = True
                    If FAPlayer.Credits >= 1600 Then
                      years = 5
                    ElseIf FAPlayer.Credits >= 1250 Then
                      years = 4
                    ElseIf FAPlayer.Credits >= 1085 Then
                      years = 3
                    ElseIf FAPlayer.Credits >= 630 Then
                      years = 2
                    Else
                      years = 1
                    End If
                    raisePct = 8
                    maxYears = 5
                    If years > maxYears Then years = maxYears

                    raise = Int(offer * (raisePct / 100))
                    FAList(faOrder(FA)).SetSalaryOffer(offer, Team, 1)
                    FAList(faOrder(FA)).SetSalaryYears(1, Team)
                    If FAList(faOrder(FA)).YearsDemand = years Then
                      For F = 2 To FAList(faOrder(FA)).YearsDemand
                        offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                        FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                        FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                        FAList(faOrder(FA)).SetSalaryYears(F, Team)
                      Next
                    ElseIf FAList(faOrder(FA)).YearsDemand = years + 1 And FAPlayer.Credits >= 930 And years > 2 And FAList(faOrder(FA)).YearsDemand <= 5 Then
                      For F = 2 To FAList(faOrder(FA)).YearsDemand
                        offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                        FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                        If F = FAList(faOrder(FA)).YearsDemand Then
                          FAList(faOrder(FA)).SetOptionOffer(2, Team, F)
                        Else
                          FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                        End If
                        FAList(faOrder(FA)).SetSalaryYears(F, Team)
                      Next
                    ElseIf FAList(faOrder(FA)).YearsDemand = years - 1 And years > 2 Then
                      For F = 2 To years
                        offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                        FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                        If F = years Then
                          FAList(faOrder(FA)).SetOptionOffer(1, Team, F)
                        Else
                          FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                        End If
                        FAList(faOrder(FA)).SetSalaryYears(F, Team)
                      Next
                    Else
                      If years > FAList(faOrder(FA)).YearsDemand Then years = FAList(faOrder(FA)).YearsDemand
                      For F = 2 To years
                        offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                        FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                        FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                        FAList(faOrder(FA)).SetSalaryYears(F, Team)
                      Next
                    End If

                    FAList(faOrder(FA)).SetException(True, Team)
                    rosterCount(Team) = rosterCount(Team) + 1
                    posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
                    totalSalary = 0
                    For F = 1 To 7
                      totalSalary = totalSalary + FAList(faOrder(FA)).GetSalaryOffer(Team, F)
                    Next
                    FAList(faOrder(FA)).SetTotalSalary(totalSalary, Team)
                  End If
                ElseIf offer > Int(League.SalaryCap * 0.03374 / 10000) * 10000 And offer < Int(League.SalaryCap * 0.1011 / 100000) * 100000 Then
                  ' The low-level exception also matches the first pass: one year at 3.374 percent
                  ' of the cap, once per team.
                  If TeamList(Team).UsedLowException = False And TeamList(Team).OfferedLowException = False Then
                    'Low
                    offer = Int(League.SalaryCap * 0.03374 / 10000) * 10000
                    TeamList(Team).OfferedLowException = True
                    FAList(faOrder(FA)).SetSalaryOffer(offer, Team, 1)
                    FAList(faOrder(FA)).SetOptionOffer(0, Team, 1)
                    FAList(faOrder(FA)).SetSalaryYears(1, Team)
                    FAList(faOrder(FA)).SetException(True, Team)
                    rosterCount(Team) = rosterCount(Team) + 1
                    posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
                    totalSalary = FAList(faOrder(FA)).GetSalaryOffer(Team, 1)
                    FAList(faOrder(FA)).SetTotalSalary(totalSalary, Team)
                  End If
                End If
              End If
            End If
          End If
          ' Checked after every free agent, whether or not an offer was made, so the team stops
          ' once its roster count reaches 10.
          If rosterCount(Team) >= 10 Then FA = FAList.Count
          FAPlayer = Nothing
        Next FA
      End If
    Next Team

    ' Sets the credit floor for re-signing own players, which falls as the offseason date
    ' advances. Date 28 or earlier needs 1950; date 33 needs 1250; after 44 it needs 370.
    If League.GameDate <= 28 Then
      minCredits = 1950
    ElseIf League.GameDate <= 31 Then
      minCredits = 1600
    ElseIf League.GameDate <= 34 Then
      minCredits = 1250
    ElseIf League.GameDate <= 37 Then
      minCredits = 1085
    ElseIf League.GameDate <= 42 Then
      minCredits = 930
    ElseIf League.GameDate <= 44 Then
      minCredits = 630
    Else
      minCredits = 370
    End If

    ' This pass handles re-signing: each team bids only for players whose last team it was.
    For Team = 1 To League.NumTeams
      If TeamList(Team).GMID > 0 Then
        Human = NonPlayerList(TeamList(Team).GMID).IsHuman
      Else
        Human = False
      End If
      If Human = False Or League.AutoOffseason = True Then
        For FA = 1 To FAList.Count
          FAPlayer = PlayerList(FAList(faOrder(FA)).PlayerID)

          ExTempBool = CanTeamAffordPlayer(Team, FAPlayer.PlayerID)
          ' Unlike the other passes, this test does not look at RightsHeld. Affordability and the
          ' date-based credit floor decide instead.
          If FAPlayer.LastTeamID = Team And FAPlayer.Credits >= minCredits And ExTempBool = True Then
            ' An existing offer to one's own player is counted, and the search moves on.
            If FAList(faOrder(FA)).GetSalaryOffer(Team, 1) > 0 Then
              posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
              rosterCount(Team) = rosterCount(Team) + 1
            ElseIf (posCount(Team, FAPlayer.Position) < 3 Or FAPlayer.Credits >= 1250) _
                   And FAList(faOrder(FA)).RFADaysLeft = 0 Then

              'Additional validation depending on credits and whether trying to retain
              faRank = GetTeamRank(faOrder(FA), Team)
              ' The rank bound becomes (GameDate - 25) * 4. The caller already allows a third
              ' player at a position, or any number for 1250-credit players.
              If faRank <= (League.GameDate - 25) * 4 _
                And (FAPlayer.IsRFA = False Or _
                (FAPlayer.IsRFA = True And FAPlayer.LastTeamID <> Team) _
                Or (FAPlayer.IsRFA = True And FAPlayer.LastTeamID = Team _
                And FAPlayer.Credits >= 1950)) Then

                'Max in cap space to spend on player
                'Length of contract, but same as max year offer.

                If FAPlayer.BirdYears >= 3 Then
                  ' The ceiling comes only from Bird years. Spending room is not used, because
                  ' every player here is the team's own.
                  maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                  raisePct = 10.5
                  maxYears = 6
                ElseIf FAPlayer.BirdYears = 2 Then
                  If Int(FAPlayer.GetContractYear(1) / 1.3 * 1.75) < League.GetLeagueMax(FAPlayer.GetExperience(1)) Then
                    maxSalary = Int(FAPlayer.GetContractYear(1) / 1.3 * 1.75)
                  Else
                    maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                  End If
                  raisePct = 10.5
                  maxYears = 5
                Else
                  If Int(FAPlayer.GetContractYear(1)) < League.GetLeagueMax(FAPlayer.GetExperience(1)) Then
                    maxSalary = Int(FAPlayer.GetContractYear(1))
                  Else
                    maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                  End If
                  raisePct = 8
                  maxYears = 5
                End If

                ' Falling short of half the demand sends the player to the exception path. Meeting
                ' it gives a cap-space style offer.
                If maxSalary / FAList(faOrder(FA)).SalaryDemand >= 0.5 Then
                  offer = Int(CurrentStatsList(FAList(faOrder(FA)).PlayerID).PPG * 395000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).RPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).BPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).APG * 135000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).SPG * 135000)
                  offer = Int((offer + FAPlayer.Credits * 6400) * (League.SalaryCap / 58680000) / 2 / 100000) * 100000
                  If FAPlayer.Popularity >= 90 Then
                    offer = offer + 1000000
                  ElseIf FAPlayer.Popularity >= 80 Then
                    offer = offer + 500000
                  End If

                  offer = Int(offer * (League.SalaryCap / 58680000))

                  ' A third set of owner factors applies when re-signing. The top tier starts
                  ' again at 2140 credits, and low spending levels cut the offer.
                  If FAPlayer.Credits >= 2140 Then
                    Select Case TeamList(Team).OwnerSpend
                      Case 1 : offer = Int(offer * 0.9)
                      Case 2 : offer = Int(offer * 0.95)
                      Case 3 : offer = Int(offer * 1)
                      Case 4 : offer = Int(offer * 1.05)
                      Case 5 : offer = Int(offer * 1.2)
                    End Select
                  ElseIf FAPlayer.Credits >= 1950 Then
                    Select Case TeamList(Team).OwnerSpend
                      Case 1 : offer = Int(offer * 0.8)
                      Case 2 : offer = Int(offer * 0.9)
                      Case 3 : offer = Int(offer * 0.95)
                      Case 4 : offer = Int(offer * 1)
                      Case 5 : offer = Int(offer * 1.1)
                    End Select
                  ElseIf FAPlayer.Credits >= 1250 Then
                    Select Case TeamList(Team).OwnerSpend
                      Case 1 : offer = Int(offer * 0.75)
                      Case 2 : offer = Int(offer * 0.85)
                      Case 3 : offer = Int(offer * 0.9)
                      Case 4 : offer = Int(offer * 1)
                      Case 5 : offer = Int(offer * 1.05)
                    End Select
                  Else
                    offer = Int(offer * 1)
                  End If
                  ' Clamps between the league minimum and the Bird ceiling, with the ceiling
                  ' checked first.
                  If offer > maxSalary Then
                    offer = maxSalary
                  ElseIf offer < League.GetLeagueMin(FAPlayer.GetExperience(1)) Then
                    offer = League.GetLeagueMin(FAPlayer.GetExperience(1))
                  End If

                  FAList(faOrder(FA)).SetSalaryOffer(offer, Team, 1)
                  FAList(faOrder(FA)).SetSalaryYears(1, Team)
                  ' Every player here is the team's own, so only a rise above his old first-year
                  ' salary reduces room.
                  If offer < FAPlayer.GetContractYear(1) Then
                    capRoom(Team) = capRoom(Team)
                  Else
                    capRoom(Team) = capRoom(Team) + FAPlayer.GetContractYear(1) - offer
                  End If
                  ' Uses the same credit-to-length table as the other passes, capped by the
                  ' Bird-year maxYears.
                  If FAPlayer.Credits >= 1950 Then
                    years = 6
                  ElseIf FAPlayer.Credits >= 1600 Then
                    years = 5
                  ElseIf FAPlayer.Credits >= 1250 Then
                    years = 4
                  ElseIf FAPlayer.Credits >= 1085 Then
                    years = 3
                  ElseIf FAPlayer.Credits >= 630 Then
                    years = 2
                  Else
                    years = 1
                  End If
                  If years > maxYears Then years = maxYears

                  raise = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, 1) * (raisePct / 100))
                  ' Later years follow the same four request-matching rules, and the raise is a
                  ' fixed sum taken from year one.
                  If FAList(faOrder(FA)).YearsDemand <= maxYears Then
                    If FAList(faOrder(FA)).YearsDemand = years Then
                      For F = 2 To FAList(faOrder(FA)).YearsDemand
                        offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                        FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                        FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                        FAList(faOrder(FA)).SetSalaryYears(F, Team)
                      Next
                    ElseIf FAList(faOrder(FA)).YearsDemand = years + 1 And FAPlayer.Credits >= 930 And years > 2 Then
                      For F = 2 To FAList(faOrder(FA)).YearsDemand
                        offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                        FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                        If F = FAList(faOrder(FA)).YearsDemand Then
                          FAList(faOrder(FA)).SetOptionOffer(2, Team, F)
                        Else
                          FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                        End If
                        FAList(faOrder(FA)).SetSalaryYears(F, Team)
                      Next
                    ElseIf FAList(faOrder(FA)).YearsDemand = years - 1 And years > 2 Then
                      For F = 2 To years
                        offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                        FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                        If F = years Then
                          FAList(faOrder(FA)).SetOptionOffer(1, Team, F)
                        Else
                          FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                        End If
                        FAList(faOrder(FA)).SetSalaryYears(F, Team)
                      Next
                    Else
                      If years > FAList(faOrder(FA)).YearsDemand Then years = FAList(faOrder(FA)).YearsDemand
                      For F = 2 To years
                        offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                        FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                        FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                        FAList(faOrder(FA)).SetSalaryYears(F, Team)
                      Next
                    End If
                  Else
                    For F = 2 To maxYears
                      offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                      FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                      FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                      FAList(faOrder(FA)).SetSalaryYears(F, Team)
                    Next
                  End If

                  ' Long deals for players outside the team's top ten get option type 3 on the
                  ' final year, as in the other passes.
                  If faRank > 10 And FAPlayer.Credits >= 1250 And FAList(faOrder(FA)).GetSalaryYears(Team) > 4 Then FAList(faOrder(FA)).SetOptionOffer(3, Team, FAList(faOrder(FA)).GetSalaryYears(Team))

                  ' Counts the re-signing so later passes see the filled roster spot and position.
                  rosterCount(Team) = rosterCount(Team) + 1
                  posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
                  totalSalary = 0
                  For F = 1 To 7
                    totalSalary = totalSalary + FAList(faOrder(FA)).GetSalaryOffer(Team, F)
                  Next
                  FAList(faOrder(FA)).SetTotalSalary(totalSalary, Team)
                  ' Each team makes at most one new re-signing offer per call.
                  FA = FAList.Count
                Else
                  ' Own players who would need an exception get the same 1.1-scaled value and the
                  ' same mid and low rules as before.
                  offer = Int(CurrentStatsList(FAList(faOrder(FA)).PlayerID).PPG * 395000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).RPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).BPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).APG * 135000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).SPG * 135000)
                  offer = Int((offer + FAPlayer.Credits * 6400) * (League.SalaryCap / 58680000) / 2 / 100000) * 100000

                  If FAPlayer.Popularity >= 90 Then
                    offer = offer + 1000000
                  ElseIf FAPlayer.Popularity >= 80 Then
                    offer = offer + 500000
                  End If

                  offer = Int(offer * (League.SalaryCap / 58680000))
                  offer = Int(offer * 1.1)

                  If offer > Int(League.SalaryCap * 0.1011 / 100000) * 100000 Then
                    'Mid
                    If TeamList(Team).UsedMidException = False And TeamList(Team).OfferedMidException = False Then
                      offer = Int(League.SalaryCap * 0.1011 / 100000) * 100000
                      TeamList(Team).OfferedMidException = True
                      If FAPlayer.Credits >= 1600 Then
                        years = 5
                      ElseIf FAPlayer.Credits >= 1250 Then
                        years = 4
                      ElseIf FAPlayer.Credits >= 1085 Then
                        years = 3
                      ElseIf FAPlayer.Credits >= 630 Then
                        years = 2
                      Else
                        years = 1
                      End If
                      raisePct = 8
                      maxYears = 5
                      If years > maxYears Then years = maxYears

                      raise = Int(offer * (raisePct / 100))
                      FAList(faOrder(FA)).SetSalaryOffer(offer, Team, 1)
                      FAList(faOrder(FA)).SetSalaryYears(1, Team)
                      If FAList(faOrder(FA)).YearsDemand = years Then
                        For F = 2 To FAList(faOrder(FA)).YearsDemand
                          offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                          FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                          FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                          FAList(faOrder(FA)).SetSalaryYears(F, Team)
                        Next
                      ElseIf FAList(faOrder(FA)).YearsDemand = years + 1 And FAPlayer.Credits >= 930 And years > 2 And FAList(faOrder(FA)).YearsDemand <= 5 Then
                        For F = 2 To FAList(faOrder(FA)).YearsDemand
                          offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                          FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                          If F = FAList(faOrder(FA)).YearsDemand Then
                            FAList(faOrder(FA)).SetOptionOffer(2, Team, F)
                          Else
                            FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                          End If
                          FAList(faOrder(FA)).SetSalaryYears(F, Team)
                        Next
                      ElseIf FAList(faOrder(FA)).YearsDemand = years - 1 And years > 2 Then
                        For F = 2 To years
                          offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                          FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                          If F = years Then
                            FAList(faOrder(FA)).SetOptionOffer(1, Team, F)
                          Else
                            FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                          End If
                          FAList(faOrder(FA)).SetSalaryYears(F, Team)
                        Next
                      Else
                        If years > FAList(faOrder(FA)).YearsDemand Then years = FAList(faOrder(FA)).YearsDemand
                        For F = 2 To years
                          offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                          FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                          FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                          FAList(faOrder(FA)).SetSalaryYears(F, Team)
                        Next
                      End If

                      FAList(faOrder(FA)).SetException(True, Team)
                      rosterCount(Team) = rosterCount(Team) + 1
                      posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
                      totalSalary = 0
                      For F = 1 To 7
                        totalSalary = totalSalary + FAList(faOrder(FA)).GetSalaryOffer(Team, F)
                      Next
                      FAList(faOrder(FA)).SetTotalSalary(totalSalary, Team)
                      ' Only a completed mid-level offer ends this team's loop; otherwise the scan
                      ' continues.
                      FA = FAList.Count
                    End If
                  ElseIf offer > Int(League.SalaryCap * 0.03374 / 10000) * 10000 And offer < Int(League.SalaryCap * 0.1011 / 100000) * 100000 Then
                    If TeamList(Team).UsedLowException = False And TeamList(Team).OfferedLowException = False Then
                      'Low
                      offer = Int(League.SalaryCap * 0.03374 / 10000) * 10000
                      TeamList(Team).OfferedLowException = True
                      FAList(faOrder(FA)).SetSalaryOffer(offer, Team, 1)
                      FAList(faOrder(FA)).SetOptionOffer(0, Team, 1)
                      FAList(faOrder(FA)).SetSalaryYears(1, Team)
                      FAList(faOrder(FA)).SetException(True, Team)
                      rosterCount(Team) = rosterCount(Team) + 1
                      posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
                      totalSalary = FAList(faOrder(FA)).GetSalaryOffer(Team, 1)
                      FAList(faOrder(FA)).SetTotalSalary(totalSalary, Team)
                      FA = FAList.Count
                    End If
                  End If
                End If
              End If
            End If
          End If
          FAPlayer = Nothing
        Next FA
      End If
    Next Team

    ' This last pass fills out depth up to a roster size that depends on the owner's spending
    ' level.
    For Team = 1 To League.NumTeams
      If TeamList(Team).GMID > 0 Then
        Human = NonPlayerList(TeamList(Team).GMID).IsHuman
      Else
        Human = False
      End If
      If Human = False Or League.AutoOffseason = True Then
        For FA = 1 To FAList.Count
          FAPlayer = PlayerList(FAList(faOrder(FA)).PlayerID)

          ExTempBool = CanTeamAffordPlayer(Team, FAPlayer.PlayerID)
          ' Existing offers are counted first, so they count toward the roster limit checked at
          ' the bottom of the loop.
          If FAList(faOrder(FA)).GetSalaryOffer(Team, 1) > 0 Then
            posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
            rosterCount(Team) = rosterCount(Team) + 1
          ElseIf posCount(Team, FAPlayer.Position) < 3 And FAList(faOrder(FA)).RFADaysLeft = 0 And ExTempBool = True And FAPlayer.RightsHeld = 0 Then
            'Additional validation depending on credits and whether trying to retain
            faRank = GetTeamRank(faOrder(FA), Team)
            ' This is the widest rank bound, (GameDate - 25) * 5, so date 30 allows rank 25. The
            ' player needs only 370 credits, with fewer than three at his position.
            If faRank <= (League.GameDate - 25) * 5 And FAPlayer.Credits >= 370 And (FAPlayer.IsRFA = False Or (FAPlayer.IsRFA = True And FAPlayer.LastTeamID <> Team) Or (FAPlayer.IsRFA = True And FAPlayer.LastTeamID = Team And FAPlayer.Credits >= 1950)) Then

              'Max in cap space to spend on player
              'Length of contract, but same as max year offer.

              If FAPlayer.LastTeamID = Team Then
                ' Ceilings follow the same rules as the second pass: Bird years for own players,
                ' and spending room capped at the league maximum for others.
                If FAPlayer.BirdYears >= 3 Then
                  maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                  raisePct = 10.5
                  maxYears = 6
                ElseIf FAPlayer.BirdYears = 2 Then
                  If Int(FAPlayer.GetContractYear(1) / 1.3 * 1.75) < League.GetLeagueMax(FAPlayer.GetExperience(1)) Then
                    maxSalary = Int(FAPlayer.GetContractYear(1) / 1.3 * 1.75)
                  Else
                    maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                  End If
                  raisePct = 10.5
                  maxYears = 5
                Else
                  If Int(FAPlayer.GetContractYear(1)) < League.GetLeagueMax(FAPlayer.GetExperience(1)) Then
                    maxSalary = Int(FAPlayer.GetContractYear(1))
                  Else
                    maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                  End If
                  raisePct = 8
                  maxYears = 5
                End If
              Else
                If capRoom(Team) > League.GetLeagueMin(FAPlayer.GetExperience(1)) Then
                  If capRoom(Team) > League.GetLeagueMax(FAPlayer.GetExperience(1)) Then
                    maxSalary = League.GetLeagueMax(FAPlayer.GetExperience(1))
                  Else
                    maxSalary = capRoom(Team)
                  End If
                  raisePct = 8
                  maxYears = 5
                Else
                  maxSalary = League.GetLeagueMin(FAPlayer.GetExperience(1))
                  raisePct = 8
                  maxYears = 2
                End If
              End If

              ' The half-of-demand test and the offer value are computed as in the earlier passes.
              If maxSalary / FAList(faOrder(FA)).SalaryDemand >= 0.5 Then
                offer = Int(CurrentStatsList(FAList(faOrder(FA)).PlayerID).PPG * 395000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).RPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).BPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).APG * 135000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).SPG * 135000)
                offer = Int((offer + FAPlayer.Credits * 6400) * (League.SalaryCap / 58680000) / 2 / 100000) * 100000
                If FAPlayer.Popularity >= 90 Then
                  offer = offer + 1000000
                ElseIf FAPlayer.Popularity >= 80 Then
                  offer = offer + 500000
                End If
                offer = Int(offer * (League.SalaryCap / 58680000))
                ' Owner factors match the second pass's stricter table.
                If FAPlayer.Credits >= 2300 Then
                  Select Case TeamList(Team).OwnerSpend
                    Case 1 : offer = Int(offer * 0.85)
                    Case 2 : offer = Int(offer * 0.95)
                    Case 3 : offer = Int(offer * 1)
                    Case 4 : offer = Int(offer * 1.05)
                    Case 5 : offer = Int(offer * 1.2)
                  End Select
                ElseIf FAPlayer.Credits >= 1950 Then
                  Select Case TeamList(Team).OwnerSpend
                    Case 1 : offer = Int(offer * 0.8)
                    Case 2 : offer = Int(offer * 0.9)
                    Case 3 : offer = Int(offer * 0.95)
                    Case 4 : offer = Int(offer * 1)
                    Case 5 : offer = Int(offer * 1.1)
                  End Select
                ElseIf FAPlayer.Credits >= 1250 Then
                  Select Case TeamList(Team).OwnerSpend
                    Case 1 : offer = Int(offer * 0.7)
                    Case 2 : offer = Int(offer * 0.8)
                    Case 3 : offer = Int(offer * 0.9)
                    Case 4 : offer = Int(offer * 1)
                    Case 5 : offer = Int(offer * 1.05)
                  End Select
                Else
                  offer = Int(offer * 1)
                End If
                If offer > maxSalary Then
                  offer = maxSalary
                ElseIf offer < League.GetLeagueMin(FAPlayer.GetExperience(1)) Then
                  offer = League.GetLeagueMin(FAPlayer.GetExperience(1))
                End If

                FAList(faOrder(FA)).SetSalaryOffer(offer, Team, 1)
                FAList(faOrder(FA)).SetSalaryYears(1, Team)
                ' Room is charged in full for other teams' players, and only for a salary rise for
                ' own players.
                If FAPlayer.LastTeamID = Team Then
                  If offer < FAPlayer.GetContractYear(1) Then
                    capRoom(Team) = capRoom(Team)
                  Else
                    capRoom(Team) = capRoom(Team) + FAPlayer.GetContractYear(1) - offer
                  End If
                Else
                  capRoom(Team) = capRoom(Team) - offer
                End If
                If FAPlayer.Credits >= 1950 Then
                  years = 6
                ElseIf FAPlayer.Credits >= 1600 Then
                  years = 5
                ElseIf FAPlayer.Credits >= 1250 Then
                  years = 4
                ElseIf FAPlayer.Credits >= 1085 Then
                  years = 3
                ElseIf FAPlayer.Credits >= 630 Then
                  years = 2
                Else
                  years = 1
                End If
                If years > maxYears Then years = maxYears

                ' This pass writes no options at all. Length is the shorter of the credit target
                ' and the request, or maxYears when the request exceeds it.
                raise = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, 1) * (raisePct / 100))
                If FAList(faOrder(FA)).YearsDemand <= maxYears Then
                  If years > FAList(faOrder(FA)).YearsDemand Then years = FAList(faOrder(FA)).YearsDemand
                  For F = 2 To years
                    offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                    FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                    FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                    FAList(faOrder(FA)).SetSalaryYears(F, Team)
                  Next
                Else
                  For F = 2 To maxYears
                    offer = Int(FAList(faOrder(FA)).GetSalaryOffer(Team, F - 1) + raise)
                    FAList(faOrder(FA)).SetSalaryOffer(offer, Team, F)
                    FAList(faOrder(FA)).SetOptionOffer(0, Team, F)
                    FAList(faOrder(FA)).SetSalaryYears(F, Team)
                  Next
                End If

                ' Counts the depth signing for the roster limit at the bottom of the loop.
                rosterCount(Team) = rosterCount(Team) + 1
                posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
                totalSalary = 0
                For F = 1 To 7
                  totalSalary = totalSalary + FAList(faOrder(FA)).GetSalaryOffer(Team, F)
                Next
                FAList(faOrder(FA)).SetTotalSalary(totalSalary, Team)
              Else
                ' The exception value here is scaled by the owner factor instead of a flat 1.1.
                ' For example, level 1 keeps 75 percent and level 5 adds 15 percent.
                offer = Int(CurrentStatsList(FAList(faOrder(FA)).PlayerID).PPG * 395000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).RPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).BPG * 200000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).APG * 135000 + CurrentStatsList(FAList(faOrder(FA)).PlayerID).SPG * 135000)
                offer = Int((offer + FAPlayer.Credits * 6400) * (League.SalaryCap / 58680000) / 2 / 100000) * 100000

                If FAPlayer.Popularity >= 90 Then
                  offer = offer + 1000000
                ElseIf FAPlayer.Popularity >= 80 Then
                  offer = offer + 500000
                End If

                offer = Int(offer * (League.SalaryCap / 58680000))
                Select Case TeamList(Team).OwnerSpend
                  Case 1 : offer = Int(offer * 0.75)
                  Case 2 : offer = Int(offer * 0.85)
                  Case 3 : offer = Int(offer * 0.95)
                  Case 4 : offer = Int(offer * 1.05)
                  Case 5 : offer = Int(offer * 1.15)
                End Select

                ' In this pass the mid-level offer is a single year with no raise. The team flag
                ' is set, as elsewhere.
                If offer > Int(League.SalaryCap * 0.1011 / 100000) * 100000 Then
                  'Mid
                  If TeamList(Team).UsedMidException = False And TeamList(Team).OfferedMidException = False Then
                    offer = Int(League.SalaryCap * 0.1011 / 100000) * 100000
                    TeamList(Team).OfferedMidException = True
                    FAList(faOrder(FA)).SetSalaryOffer(offer, Team, 1)
                    FAList(faOrder(FA)).SetOptionOffer(0, Team, 1)
                    FAList(faOrder(FA)).SetSalaryYears(1, Team)
                    FAList(faOrder(FA)).SetException(True, Team)
                    rosterCount(Team) = rosterCount(Team) + 1
                    posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
                    totalSalary = FAList(faOrder(FA)).GetSalaryOffer(Team, 1)
                    FAList(faOrder(FA)).SetTotalSalary(totalSalary, Team)
                  End If
                ElseIf offer > Int(League.SalaryCap * 0.03374 / 10000) * 10000 And offer < Int(League.SalaryCap * 0.1011 / 100000) * 100000 Then
                  If TeamList(Team).UsedLowException = False And TeamList(Team).OfferedLowException = False Then
                    'Low
                    offer = Int(League.SalaryCap * 0.03374 / 10000) * 10000
                    TeamList(Team).OfferedLowException = True
                    FAList(faOrder(FA)).SetSalaryOffer(offer, Team, 1)
                    FAList(faOrder(FA)).SetOptionOffer(0, Team, 1)
                    FAList(faOrder(FA)).SetSalaryYears(1, Team)
                    FAList(faOrder(FA)).SetException(True, Team)
                    rosterCount(Team) = rosterCount(Team) + 1
                    posCount(Team, FAPlayer.Position) = posCount(Team, FAPlayer.Position) + 1
                    totalSalary = FAList(faOrder(FA)).GetSalaryOffer(Team, 1)
                    FAList(faOrder(FA)).SetTotalSalary(totalSalary, Team)
                  End If
                End If
              End If
            End If
          End If
          ' The roster limit rises with owner spending: 12 at levels 1 and 2, then 13, 14 and 15
          ' at levels 3, 4 and 5. A level above 5 sets no limit, so the whole list is scanned.
          If TeamList(Team).OwnerSpend <= 2 Then
            If rosterCount(Team) >= 12 Then FA = FAList.Count
          ElseIf TeamList(Team).OwnerSpend = 3 Then
            If rosterCount(Team) >= 13 Then FA = FAList.Count
          ElseIf TeamList(Team).OwnerSpend = 4 Then
            If rosterCount(Team) >= 14 Then FA = FAList.Count
          ElseIf TeamList(Team).OwnerSpend = 5 Then
            If rosterCount(Team) >= 15 Then FA = FAList.Count
          End If
          FAPlayer = Nothing
        Next FA
      End If
    Next Team

    ' Runs once every pass has written its offers to the free-agent entries.
    PlayerDecisions()
  End Sub

End Module
