Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmCollegeDraft
	Inherits System.Windows.Forms.Form
	' This module uses the scout module to simulate scouting under the AI's
	' control.  It generates the draft ballot list (which ALL teams functions from).
	
	Private Sub BuildFreeAgentList()

		' Purpose of this routine is to setup the "FreeAgency" list.  This list contains the
		' players signed during FA and participatees in the UFA draft process.  The AI behaves
		' about this list the same as it does in the college draft list.

		Dim x As clsFA
		Dim PlayerNum As Short
		Dim TeamNum As Short
		Dim i As Short
		Dim m As Short
		Dim z As Short

        x = New clsFA

        If League.IgnoreForeign = False Then
            ' With foreign teams included, the loop below covers slots up to 120. Otherwise it
            ' covers only the league's own teams.
            m = 120
        Else
            m = League.NumTeams
        End If


        For PlayerNum = 1 To PlayerList.Count
            With PlayerList.Item(PlayerNum)
                ' A TeamID of 500 is turned into 0 before the check below, so those players enter
                ' the list as unsigned. The change stays on the player record after this routine.
                If .TeamID = 500 Then
                    .TeamID = 0
                End If

                ' IsRFA is cleared for every player, signed or not, because it sits outside the
                ' unsigned check.
                .IsRFA = False

                ' Only players with TeamID 0 whose first name is not "rookie" get an entry. All
                ' others are left out of FAList.
                If .TeamID = 0 And .GetFirstName <> "rookie" Then
                    ' This function would not be accessible unless a player was eligible to become
                    ' a Free Agent.  That being true, the default will be given for their demands.

                    x = New clsFA
                    With x
                        .PlayerID = PlayerList.Item(PlayerNum).PlayerID

                        ' Each new entry starts with no best offer and no days available.
                        .BestOffer = 0
                        .DaysAvailable = 0

                        ' Generate some random salary demands for each player - this function must
                        ' simulate the demands that players have in their contract right now or that
                        ' they think that they should get as talented baseball players.

                        ' Limit this - the most ANY player would get an offer sheet for is
                        ' the maximum allowed in the league.  (Don't make the player greedy!)
                        ' Never offer a player LESS than the minimum contract!

                        If PlayerList.Item(PlayerNum).Credits >= 1950 Then
                            ' top 25 players	
                            .SalaryDemand = League.GetLeagueMax(PlayerList.Item(PlayerNum).GetExperience(1))
                        ElseIf PlayerList.Item(PlayerNum).Credits >= 1770 Then
                            ' 26 to 50
                            .SalaryDemand = Int(League.GetLeagueMax(PlayerList.Item(PlayerNum).GetExperience(1)) * 0.95 / 100) * 100
                        ElseIf PlayerList.Item(PlayerNum).Credits >= 1600 Then
                            ' 51 to 75
                            .SalaryDemand = Int(League.GetLeagueMax(PlayerList.Item(PlayerNum).GetExperience(1)) * 0.9 / 100) * 100
                        ElseIf PlayerList.Item(PlayerNum).Credits >= 1250 Then
                            ' 76 to 125
                            If PlayerList.Item(PlayerNum).Greed >= 80 Then
                                ' Within each per-credit tier the greed bands cover every value,
                                ' so SalaryDemand is always set. The demand is credits times a
                                ' fixed rate: 1300 credits at greed 80 or more asks 1300 × 11000 =
                                ' 14,300,000 before the clamp.
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 11000)
                            ElseIf PlayerList.Item(PlayerNum).Greed >= 60 And PlayerList.Item(PlayerNum).Greed < 80 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 10500)
                            ElseIf PlayerList.Item(PlayerNum).Greed >= 40 And PlayerList.Item(PlayerNum).Greed < 60 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 10000)
                            ElseIf PlayerList.Item(PlayerNum).Greed >= 20 And PlayerList.Item(PlayerNum).Greed < 40 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 9500)
                            ElseIf PlayerList.Item(PlayerNum).Greed < 20 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 9000)
                            End If

                        ElseIf PlayerList.Item(PlayerNum).Credits >= 1085 Then
                            ' 126-174
                            If PlayerList.Item(PlayerNum).Greed >= 80 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 8000)
                            ElseIf PlayerList.Item(PlayerNum).Greed >= 60 And PlayerList.Item(PlayerNum).Greed < 80 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 7500)
                            ElseIf PlayerList.Item(PlayerNum).Greed >= 40 And PlayerList.Item(PlayerNum).Greed < 60 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 7000)
                            ElseIf PlayerList.Item(PlayerNum).Greed >= 20 And PlayerList.Item(PlayerNum).Greed < 40 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 6500)
                            ElseIf PlayerList.Item(PlayerNum).Greed < 20 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 6000)
                            End If


                        ElseIf PlayerList.Item(PlayerNum).Credits >= 630 Then
                            ' 169-231
                            If PlayerList.Item(PlayerNum).Greed >= 80 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 6000)
                            ElseIf PlayerList.Item(PlayerNum).Greed >= 60 And PlayerList.Item(PlayerNum).Greed < 80 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 5500)
                            ElseIf PlayerList.Item(PlayerNum).Greed >= 40 And PlayerList.Item(PlayerNum).Greed < 60 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 5000)
                            ElseIf PlayerList.Item(PlayerNum).Greed >= 20 And PlayerList.Item(PlayerNum).Greed < 40 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 4500)
                            ElseIf PlayerList.Item(PlayerNum).Greed < 20 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 4000)
                            End If

                        ElseIf PlayerList.Item(PlayerNum).Credits >= 370 Then
                            ' 232-308 Players 
                            If PlayerList.Item(PlayerNum).Greed >= 80 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 3000)
                            ElseIf PlayerList.Item(PlayerNum).Greed >= 60 And PlayerList.Item(PlayerNum).Greed < 80 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 2750)
                            ElseIf PlayerList.Item(PlayerNum).Greed >= 40 And PlayerList.Item(PlayerNum).Greed < 60 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 2500)

                            ElseIf PlayerList.Item(PlayerNum).Greed >= 20 And PlayerList.Item(PlayerNum).Greed < 40 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 2250)
                            ElseIf PlayerList.Item(PlayerNum).Greed < 20 Then
                                .SalaryDemand = Int(PlayerList.Item(PlayerNum).Credits * 2000)
                            End If

                        Else
                            ' Rest of the Players
                            .SalaryDemand = Int(League.GetLeagueMin(PlayerList.Item(PlayerNum).GetExperience(1)) * 1.1 / 100) * 100
                        End If

                        ' Must keep it between league max and min offerable
                        If .SalaryDemand > League.GetLeagueMax(PlayerList.Item(PlayerNum).GetExperience(1)) Then
                            ' The clamp runs after every tier, so even the per-credit amounts end
                            ' inside the limits for the player's experience. In the lowest tier,
                            ' 1.1 times a 500,000 minimum floored to hundreds gives 550,000.
                            .SalaryDemand = League.GetLeagueMax(PlayerList.Item(PlayerNum).GetExperience(1))
                        ElseIf .SalaryDemand < League.GetLeagueMin(PlayerList.Item(PlayerNum).GetExperience(1)) Then
                            .SalaryDemand = League.GetLeagueMin(PlayerList.Item(PlayerNum).GetExperience(1))
                        End If

                        'demands should reflect length of contract he expects 36yrs old max
                        If PlayerList.Item(PlayerNum).Credits >= 2140 Then
                            ' Years are 36 minus age, held between 1 and the tier's cap: 6 at 1600
                            ' credits or more, then 5, 4, 3 and 2. At 1700 credits a 31-year-old
                            ' asks 5 years, a 34-year-old asks 2, and anyone 36 or older still
                            ' asks 1. The 2140 and 1600 branches give the same result. These tiers
                            ' split at 930, not at the salary tiers' 1085 and 370.
                            .YearsDemand = 36 - PlayerList.Item(PlayerNum).Age
                            If .YearsDemand > 6 Then
                                .YearsDemand = 6
                            ElseIf .YearsDemand < 1 Then
                                .YearsDemand = 1
                            End If
                        ElseIf PlayerList.Item(PlayerNum).Credits >= 1600 Then
                            .YearsDemand = 36 - PlayerList.Item(PlayerNum).Age
                            If .YearsDemand > 6 Then
                                .YearsDemand = 6
                            ElseIf .YearsDemand < 1 Then
                                .YearsDemand = 1
                            End If
                        ElseIf PlayerList.Item(PlayerNum).Credits >= 1250 Then
                            .YearsDemand = 36 - PlayerList.Item(PlayerNum).Age
                            If .YearsDemand > 5 Then
                                .YearsDemand = 5
                            ElseIf .YearsDemand < 1 Then
                                .YearsDemand = 1
                            End If
                        ElseIf PlayerList.Item(PlayerNum).Credits >= 930 Then
                            .YearsDemand = 36 - PlayerList.Item(PlayerNum).Age
                            If .YearsDemand > 4 Then
                                .YearsDemand = 4
                            ElseIf .YearsDemand < 1 Then
                                .YearsDemand = 1
                            End If
                        ElseIf PlayerList.Item(PlayerNum).Credits >= 630 Then
                            .YearsDemand = 36 - PlayerList.Item(PlayerNum).Age
                            If .YearsDemand > 3 Then
                                .YearsDemand = 3
                            ElseIf .YearsDemand < 1 Then
                                .YearsDemand = 1
                            End If
                        Else
                            .YearsDemand = 36 - PlayerList.Item(PlayerNum).Age
                            If .YearsDemand > 2 Then
                                .YearsDemand = 2
                            ElseIf .YearsDemand < 1 Then
                                .YearsDemand = 1
                            End If
                        End If

                        ' Generate Salary Offers / Value of signing these players
                        ' Default is NO player offered by ANY TEAM

                        ' If all 30 teams are the league, we are going to contact
                        ' all 120, but we also need to check to end away from team #31

                        For TeamNum = 1 To m

                            ' skip blanks between 31 - 48 right now all are blank
                            If TeamNum = League.NumTeams + 1 Then
                                ' When the counter reaches NumTeams + 1 it jumps to 49. This pass
                                ' then runs for slot 49 and Next moves on to 50, so slots NumTeams
                                ' + 1 through 48 are never written. With IgnoreForeign set, m
                                ' equals NumTeams and this jump never fires.
                                TeamNum = 49
                            End If

                            ' z is reset for each team so that a -100 or -1 from one slot never
                            ' carries into the next.
                            z = 0

                            ' For every possible free agent signing...
                            ' Default (no offers, var = 0 if not used)
                            .SetAvgSalary(0, TeamNum)
                            .SetSalaryYears(0, TeamNum)
                            .SetTotalSalary(0, TeamNum)

                            For i = 1 To 7
                                .SetSalaryOffer(0, TeamNum, i)
                                .SetOptionOffer(0, TeamNum, i)

                            Next i

                            .SetException(False, TeamNum)
                            ' if flag is 120 team then no need to set nose on rookies
                            If TeamNum <= 32 Then
                                ' generated late in the draft they want to sign with just a team
                                If (PlayerList.Item(PlayerNum).Country > 1 And PlayerList.Item(PlayerNum).GetExperience(1) = 0) And (PlayerList.Item(PlayerNum).DraftRound = 0) Then
                                    ' For slots up to 32, only a player with country above 1, no
                                    ' experience and DraftRound 0 gets -100. Every other player
                                    ' keeps 0 there, whatever his country.
                                    z = -100
                                End If
                            Else
                                ' if flag is 120 not going to set all FAA's as nose for all teams here
                                ' so needs to check for same country.  in case of Draft ONLY
                                ' n/a for bg date based
                                If (PlayerList.Item(PlayerNum).Country <> 1) And (PlayerList.Item(PlayerNum).Country <> TeamList.Item(TeamNum).Country) Then
                                    ' Slots above 32 are checked against the team's own country. A
                                    ' player whose country is not 1 gets -100 at a team of another
                                    ' country. A country-1 player gets -1. A player whose country
                                    ' matches the team's keeps 0.
                                    z = -100
                                ElseIf PlayerList.Item(PlayerNum).Country = 1 Then
                                    ' American ok to sign with next team
                                    z = -1
                                End If
                            End If

                            ' for loop so sets by teams
                            .SetWillPlayFor(z, TeamNum)

                        Next TeamNum


                        ' A new clsFA is built for each player before this, so every FAList entry
                        ' is its own object and later players do not overwrite earlier ones.
                        modGlobal.FAList.Add(x)

                    End With

                End If
            End With
        Next PlayerNum
    End Sub
End Class
