' Runs two day-schedule jobs over the league's shared global lists. DoTradeAI first rebuilds
' trade-block flags for players on computer-run teams from attitude, contract and standing rules.
' Then, depending on the GameDate window, it asks modCPUTradeAI.DoCPUTrades to attempt trades for
' selected computer teams. ProcessAging moves young players' index-1 ratings part way toward their
' index-2 values and recomputes Credits through CalcCredits; on GameDate 273 it also raises
' index-2 ratings for boom first-year players and develops and prices the rookie pool. It ends by
' calling ScoutRatings for each human non-player and refreshing frmTopBar, in that order.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmDaySchedule
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Trade-block flags are rebuilt for every eligible team on each call, and all of that finishes
	''' before any DoCPUTrades call in the same run.
	''' </summary>
	Private Sub DoTradeAI()
		'This does the CPU AI Trading
		
		Dim Team2 As Short
        ' Team position from 1 to League.NumTeams; TeamList is addressed by this position, while
        ' the team's TeamID is what gets passed to the trade routine.
        Dim it_Renamed As Short
		' Serves both as a roster slot from 1 to NumPlayers and as a depth chart slot from 9 to
		' 12.
		Dim x As Short

        For it_Renamed = 1 To League.NumTeams
            ' VB gives Or and OrElse equal precedence, so this reads (GMID = 0 OrElse not human)
            ' Or AutoManage: a team with no GM or a computer GM always qualifies, and human teams
            ' qualify only under league auto-manage. OrElse keeps NonPlayerList.Item(0) from being
            ' looked up when GMID is 0.
            If TeamList.Item(it_Renamed).GMID = 0 OrElse NonPlayerList.Item(TeamList.Item(it_Renamed).GMID).IsHuman = False Or League.AutoManage = True Then
                For x = 1 To TeamList.Item(it_Renamed).NumPlayers
                    ' Any one of the three attitude values at 20 or below puts the player on the
                    ' block; otherwise the flag is cleared, so a block from an earlier day lasts
                    ' only if a rule in this run sets it again.
                    If PlayerList.Item(TeamList.Item(it_Renamed).GetCurrentPlayers(x)).AttitudeC <= 20 Or PlayerList.Item(TeamList.Item(it_Renamed).GetCurrentPlayers(x)).AttitudeT <= 20 _
                      Or PlayerList.Item(TeamList.Item(it_Renamed).GetCurrentPlayers(x)).AttitudeO <= 20 Then
                        PlayerList.Item(TeamList.Item(it_Renamed).GetCurrentPlayers(x)).TradeBlock = True
                    Else
                        PlayerList.Item(TeamList.Item(it_Renamed).GetCurrentPlayers(x)).TradeBlock = False
                    End If
                Next x
                ' From GameDate 161 on, players in depth chart slots 9 through 12 join the block
                ' when Credits are at least 930, age is at least 26 and InjuryID is 0; a slot
                ' holding 0 is skipped. This rule only sets flags and never clears them.
                If (League.GameDate >= 161) Then
                    For x = 9 To 12
                        If TeamList.Item(it_Renamed).GetDepthChart(x) > 0 Then
                            If PlayerList.Item(TeamList.Item(it_Renamed).GetDepthChart(x)).Credits >= 930 And _
                              PlayerList.Item(TeamList.Item(it_Renamed).GetDepthChart(x)).Age >= 26 And PlayerList.Item(TeamList.Item(it_Renamed).GetDepthChart(x)).InjuryID = 0 Then
                                PlayerList.Item(TeamList.Item(it_Renamed).GetDepthChart(x)).TradeBlock = True
                            End If
                        End If
                    Next x
                End If
                ' From GameDate 233, a team with WinPct of 450 or less blocks every rostered
                ' player with Credits of 630 or more, age 26 or over and TimeInjured of 0; this
                ' test reads TimeInjured where the depth chart rule reads InjuryID.
                If (League.GameDate >= 233) Then
                    If TeamList.Item(it_Renamed).WinPct <= 450 Then
                        For x = 1 To TeamList.Item(it_Renamed).NumPlayers
                            If PlayerList.Item(TeamList.Item(it_Renamed).GetCurrentPlayers(x)).Credits >= 630 And PlayerList.Item(TeamList.Item(it_Renamed).GetCurrentPlayers(x)).Age >= 26 And PlayerList.Item(TeamList.Item(it_Renamed).GetCurrentPlayers(x)).TimeInjured = 0 Then
                                PlayerList.Item(TeamList.Item(it_Renamed).GetCurrentPlayers(x)).TradeBlock = True
                            End If
                        Next x
                    End If
                End If
            End If
        Next it_Renamed
		
		' Trade windows by GameDate: above 245 through 247, each qualifying team with WinPct of at
		' least 575 trades every day; from 242 to 245 and above 247 no trades start here; below
		' 242 small rosters get a random chance. These tests ignore AutoManage, so human-run teams
		' never trade from here.
		If League.GameDate > 245 And League.GameDate <= 247 Then
            For it_Renamed = 1 To League.NumTeams
                If (TeamList.Item(it_Renamed).GMID = 0 OrElse NonPlayerList.Item(TeamList.Item(it_Renamed).GMID).IsHuman = False) And TeamList.Item(it_Renamed).WinPct >= 575 Then
                    Call modCPUTradeAI.DoCPUTrades(TeamList.Item(it_Renamed).TeamID, False)
                End If
            Next it_Renamed
		ElseIf League.GameDate < 242 Then 
			' Before 233, a computer team with fewer than 15 players gets a 5 in 100 chance per
			' day to attempt a trade.
			If League.GameDate < 233 Then
                For it_Renamed = 1 To League.NumTeams
                    If (TeamList.Item(it_Renamed).GMID = 0 OrElse NonPlayerList.Item(TeamList.Item(it_Renamed).GMID).IsHuman = False) And TeamList.Item(it_Renamed).NumPlayers < 15 Then
                        ' Team2 is only a random roll here: Int(Rnd() * 100) + 1 gives 1 to 100
                        ' and only 1 to 5 passes, e.g. Rnd of 0.043 gives 5 and triggers a trade.
                        Team2 = Int(Rnd() * 100) + 1
                        If Team2 <= 5 Then
                            Call modCPUTradeAI.DoCPUTrades(TeamList.Item(it_Renamed).TeamID, False)
                        End If
                    End If
                Next it_Renamed
			Else
                For it_Renamed = 1 To League.NumTeams
                    If (TeamList.Item(it_Renamed).GMID = 0 OrElse NonPlayerList.Item(TeamList.Item(it_Renamed).GMID).IsHuman = False) And TeamList.Item(it_Renamed).NumPlayers < 15 Then
                        Team2 = Int(Rnd() * 100) + 1
                        If Team2 <= 5 Then
                            ' From 233 to 241 the same small-roster 5 percent roll applies, but
                            ' the team also needs WinPct of at least 525; the repeated NumPlayers
                            ' test always holds because the outer test already required it.
                            If TeamList.Item(it_Renamed).WinPct >= 525 And TeamList.Item(it_Renamed).NumPlayers < 15 Then
                                Call modCPUTradeAI.DoCPUTrades(TeamList.Item(it_Renamed).TeamID, False)
                            End If
                        End If
                    End If
                Next it_Renamed
            End If
		End If
		
	End Sub
	
	''' <summary>
	''' Applies one development step to players with under five combined experience, then handles
	''' GameDate 273 extras, then rescouts and refreshes the top bar. For each rating, index 1 is
	''' the value that changes and index 2 the value it moves toward.
	''' </summary>
	Private Sub ProcessAging()

		Dim Credit As Integer
		Dim Improve As Double
		Dim Future As Double
		Dim Blocking As Double
		Dim FGAverage As Double
		Dim Speed As Double
		Dim PassRisk As Double
		Dim Points As Double
		Dim Steals As Double
		Dim FGAtt As Double
		Dim FTAtt As Double
		Dim PointProd As Double
		' Holds a development percentage for existing players and is reused as a random percentage
		' offset for rookies.
		Dim Factor As Short
		Dim Bonus As Short
		' Bird serves only as the rookie credit random offset, in percent.
		Dim i, Bird As Short

        With PlayerList
            For i = 1 To .Count
                With PlayerList.Item(i)
                    ' Only players whose two experience values sum to under 5 develop or get
                    ' Credits recomputed; everyone else is left untouched.
                    If (.GetExperience(1) + .GetExperience(2)) < 5 Then
                        Factor = 0
                        ' Team ID bands choose the formula: 1 to 32 and 49 to 120 start at 30 and
                        ' add experience and minutes terms; other bands follow below. A player
                        ' matching no band keeps Factor 0 and gains nothing, yet still has Credits
                        ' recomputed.
                        If (.TeamID > 0 And .TeamID < 33) Or (.TeamID >= 49 And .TeamID < 121) Then
                            Factor = 30
                            If .BoomYear = 1 Then
                                Factor = Factor + 40
                            ElseIf .BustYear = 1 Then 
                                Factor = Factor - 30
                            End If

                            ' Simplifies to 10 times experience(1): experience 0 adds 0,
                            ' experience 3 adds 30.
                            Factor = Factor + (10 * (.GetExperience(1) - 1) + 10)

                            ' CurrentStatsList is read at the same index i as PlayerList, so both
                            ' lists must stay aligned by position. Minutes per game add up to 10
                            ' or take away up to 20, with zero minutes giving -20.
                            If CurrentStatsList.Item(i).MPG >= 24 Then
                                Factor = Factor + 10
                            ElseIf CurrentStatsList.Item(i).MPG >= 20 Then 
                                Factor = Factor + 8
                            ElseIf CurrentStatsList.Item(i).MPG >= 16 Then 
                                Factor = Factor + 6
                            ElseIf CurrentStatsList.Item(i).MPG >= 12 Then 
                                Factor = Factor + 4
                            ElseIf CurrentStatsList.Item(i).MPG >= 10 Then 
                                Factor = Factor + 2
                            ElseIf CurrentStatsList.Item(i).MPG >= 8 Then 
                                Factor = Factor + 0
                            ElseIf CurrentStatsList.Item(i).MPG >= 4 Then 
                                Factor = Factor - 10
                            ElseIf CurrentStatsList.Item(i).MPG > 0 Then 
                                Factor = Factor - 15
                            Else
                                Factor = Factor - 20
                            End If

                            If .WorkEthic >= 80 Then
                                Factor = Factor + 5
                            ElseIf .WorkEthic >= 60 Then 
                                Factor = Factor + 3
                            ElseIf .WorkEthic >= 40 Then 
                                Factor = Factor + 0
                            ElseIf .WorkEthic >= 20 Then 
                                Factor = Factor - 3
                            Else
                                Factor = Factor - 5
                            End If

                            ' The coach comes from slot 1 of the TeamList entry at the player's
                            ' TeamID, so every TeamID in these bands must be a valid TeamList
                            ' index.
                            If NonPlayerList.Item(TeamList.Item(PlayerList.Item(i).TeamID).GetCoachID(1)).GetDevPlayer(1) >= 90 Then
                                Factor = Factor + 5
                            ElseIf NonPlayerList.Item(TeamList.Item(PlayerList.Item(i).TeamID).GetCoachID(1)).GetDevPlayer(1) >= 75 Then
                                Factor = Factor + 3
                            ElseIf NonPlayerList.Item(TeamList.Item(PlayerList.Item(i).TeamID).GetCoachID(1)).GetDevPlayer(1) >= 55 Then
                                Factor = Factor + 0
                            ElseIf NonPlayerList.Item(TeamList.Item(PlayerList.Item(i).TeamID).GetCoachID(1)).GetDevPlayer(1) >= 40 Then
                                Factor = Factor - 3
                            Else
                                Factor = Factor - 5
                            End If
                        ' Teams 33 to 48 get a base of 10 and half the boom/bust swing, with no
                        ' experience or minutes terms.
                        ElseIf .TeamID >= 33 And .TeamID < 49 Then 
                            Factor = 10
                            If .BoomYear = 1 Then
                                Factor = Factor + 15
                            ElseIf .BustYear = 1 Then 
                                Factor = Factor - 15
                            End If

                            If .WorkEthic >= 80 Then
                                Factor = Factor + 5
                            ElseIf .WorkEthic >= 60 Then 
                                Factor = Factor + 3
                            ElseIf .WorkEthic >= 40 Then 
                                Factor = Factor + 0
                            ElseIf .WorkEthic >= 20 Then 
                                Factor = Factor - 3
                            Else
                                Factor = Factor - 5
                            End If

                            If NonPlayerList.Item(TeamList.Item(PlayerList.Item(i).TeamID).GetCoachID(1)).GetDevPlayer(1) >= 90 Then
                                Factor = Factor + 5
                            ElseIf NonPlayerList.Item(TeamList.Item(PlayerList.Item(i).TeamID).GetCoachID(1)).GetDevPlayer(1) >= 75 Then
                                Factor = Factor + 3
                            ElseIf NonPlayerList.Item(TeamList.Item(PlayerList.Item(i).TeamID).GetCoachID(1)).GetDevPlayer(1) >= 55 Then
                                Factor = Factor + 0
                            ElseIf NonPlayerList.Item(TeamList.Item(PlayerList.Item(i).TeamID).GetCoachID(1)).GetDevPlayer(1) >= 40 Then
                                Factor = Factor - 3
                            Else
                                Factor = Factor - 5
                            End If
                        ' Unattached players (TeamID 0) need rights held and age 27 or under; they
                        ' get no coach term because they have no team.
                        ElseIf .TeamID = 0 And .RightsHeld > 0 And .Age <= 27 Then 
                            Factor = 10
                            If .BoomYear = 1 Then
                                Factor = Factor + 15
                            ElseIf .BustYear = 1 Then 
                                Factor = Factor - 15
                            End If

                            If .WorkEthic >= 80 Then
                                Factor = Factor + 5
                            ElseIf .WorkEthic >= 60 Then 
                                Factor = Factor + 3
                            ElseIf .WorkEthic >= 40 Then 
                                Factor = Factor + 0
                            ElseIf .WorkEthic >= 20 Then 
                                Factor = Factor - 3
                            Else
                                Factor = Factor - 5
                            End If

                            ' Int(Rnd() * 11) - 5 adds a uniform whole number from -5 to +5.
                            Factor = Factor + Int(Rnd() * 11) - 5
                        End If

                        'Cap the gains...
                        If Factor > 0 Then
                            ' Worked example: base 30, boom +40, experience 1 +10, 22 MPG +8, work
                            ' ethic 65 +3, coach rating 80 +3 gives 94, under the cap. A zero or
                            ' negative Factor skips every rating change.
                            If Factor > 100 Then Factor = 100

                            'BBall IQ
                            Improve = Int((.GetBballIQ(2) - .GetBballIQ(1)) * (Factor / 100) / 3)
                            ' Each rating moves a third of its gap times Factor percent: current
                            ' 50, target 80 and Factor 90 give Int(30 * 0.9 / 3) = 9, so 59. Int
                            ' floors, so a target below current lowers the rating, e.g. a gap of
                            ' -4 at Factor 60 gives Int(-0.8) = -1.
                            .SetBballIQ(Int(.GetBballIQ(1) + Improve), 1)

                            'Blocks
                            Improve = Int((.GetBlock(2) - .GetBlock(1)) * (Factor / 100) / 3)
                            .SetBlock(Int(.GetBlock(1) + Improve), 1)

                            'Defense
                            Improve = Int((.GetDefender(2) - .GetDefender(1)) * (Factor / 100) / 3)
                            .SetDefender(Int(.GetDefender(1) + Improve), 1)

                            'Discipline
                            Improve = Int((.GetDiscipline(2) - .GetDiscipline(1)) * (Factor / 100) / 3)
                            .SetDiscipline(Int(.GetDiscipline(1) + Improve), 1)

                            'Draw Foul
                            Improve = Int((.GetDrawFoul(2) - .GetDrawFoul(1)) * (Factor / 100) / 3)
                            .SetDrawFoul(Int(.GetDrawFoul(1) + Improve), 1)

                            'Def Rebound
                            Improve = Int((.GetDReb(2) - .GetDReb(1)) * (Factor / 100) / 3)
                            .SetDReb(Int(.GetDReb(1) + Improve), 1)

                            '3 FG Range
                            Improve = Int((.GetFG3(2) - .GetFG3(1)) * (Factor / 100) / 3)
                            .SetFG3(Int(.GetFG3(1) + Improve), 1)

                            'FG Dunk
                            Improve = Int((.GetFGD(2) - .GetFGD(1)) * (Factor / 100) / 3)
                            .SetFGD(Int(.GetFGD(1) + Improve), 1)

                            'FG Inside
                            Improve = Int((.GetFGI(2) - .GetFGI(1)) * (Factor / 100) / 3)
                            .SetFGI(Int(.GetFGI(1) + Improve), 1)

                            'FG Jumper
                            Improve = Int((.GetFGJ(2) - .GetFGJ(1)) * (Factor / 100) / 3)
                            .SetFGJ(Int(.GetFGJ(1) + Improve), 1)

                            'Free Throws
                            Improve = Int((.GetFT(2) - .GetFT(1)) * (Factor / 100) / 3)
                            .SetFT(Int(.GetFT(1) + Improve), 1)

                            'Handling
                            Improve = Int((.GetHandling(2) - .GetHandling(1)) * (Factor / 100) / 3)
                            .SetHandling(Int(.GetHandling(1) + Improve), 1)

                            'Off Rebound
                            Improve = Int((.GetOReb(2) - .GetOReb(1)) * (Factor / 100) / 3)
                            .SetOReb(Int(.GetOReb(1) + Improve), 1)

                            'Passing
                            Improve = Int((.GetPassing(2) - .GetPassing(1)) * (Factor / 100) / 3)
                            .SetPassing(Int(.GetPassing(1) + Improve), 1)

                            'Scoring
                            Improve = Int((.GetScoring(2) - .GetScoring(1)) * (Factor / 100) / 3)
                            .SetScoring(Int(.GetScoring(1) + Improve), 1)

                            'Steals
                            Improve = Int((.GetSteal(2) - .GetSteal(1)) * (Factor / 100) / 3)
                            .SetSteal(Int(.GetSteal(1) + Improve), 1)
                        End If

                        ' Credits are recalculated from the updated ratings for every player in
                        ' the experience band, including those whose ratings did not change.
                        Credit = CalcCredits(i)
                        .Credits = Credit
                    End If
                End With
            Next i

        End With

        ' These extras run only on GameDate 273, after the regular step above has already used the
        ' older index-2 values.
        If League.GameDate = 273 Then

            With PlayerList
                For i = 1 To .Count
                    With PlayerList.Item(i)
                        ' First-year boom players on a league team (1 to NumTeams) get index-2
                        ' Scoring +10, plus Passing +5 at position 3 or below, or DReb +5
                        ' otherwise.
                        If .GetExperience(1) = 0 And .BoomYear = 1 And .TeamID > 0 And .TeamID <= League.NumTeams Then
                            .SetScoring(.GetScoring(2) + 10, 2)
                            If .Position <= 3 Then
                                .SetPassing(.GetPassing(2) + 5, 2)
                            Else
                                .SetDReb(.GetDReb(2) + 5, 2)
                            End If

                            ' All three are clamped to 100 even when unchanged, e.g. Scoring 95
                            ' becomes 105 and then 100.
                            If .GetScoring(2) > 100 Then .SetScoring(100, 2)
                            If .GetPassing(2) > 100 Then .SetPassing(100, 2)
                            If .GetDReb(2) > 100 Then .SetDReb(100, 2)
                        End If
                    End With
                Next i
            End With

            'NumCollegeRookies
            If League.UseOutsideRookies = False Then

                ' The rookie pool is developed only when outside rookies are not in use.
                With RookieList
                    For i = 1 To .Count
                        ' Int(Rnd() * 20 - 5) floors a value in [-5, 15), giving -5 to 14, shared
                        ' by all sixteen ratings of this rookie.
                        Factor = Int(Rnd() * 20 - 5)
                        With RookieList.Item(i)
                            ' Each rating gains Int(gap times (0.1 + 0.05 * Experience + Factor /
                            ' 100)): Experience 2 and Factor 5 give 0.25, so a gap of 40 adds 10.
                            ' The lowest Factor of -5 still leaves the multiplier at 0.05 or more.
                            .SetFGD(.GetFGD(1) + Int((.GetFGD(2) - .GetFGD(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetFGI(.GetFGI(1) + Int((.GetFGI(2) - .GetFGI(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetFGJ(.GetFGJ(1) + Int((.GetFGJ(2) - .GetFGJ(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetFT(.GetFT(1) + Int((.GetFT(2) - .GetFT(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetFG3(.GetFG3(1) + Int((.GetFG3(2) - .GetFG3(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetScoring(.GetScoring(1) + Int((.GetScoring(2) - .GetScoring(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetPassing(.GetPassing(1) + Int((.GetPassing(2) - .GetPassing(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetHandling(.GetHandling(1) + Int((.GetHandling(2) - .GetHandling(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetOReb(.GetOReb(1) + Int((.GetOReb(2) - .GetOReb(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetDReb(.GetDReb(1) + Int((.GetDReb(2) - .GetDReb(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetBlock(.GetBlock(1) + Int((.GetBlock(2) - .GetBlock(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetSteal(.GetSteal(1) + Int((.GetSteal(2) - .GetSteal(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetDefender(.GetDefender(1) + Int((.GetDefender(2) - .GetDefender(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetDiscipline(.GetDiscipline(1) + Int((.GetDiscipline(2) - .GetDiscipline(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetDrawFoul(.GetDrawFoul(1) + Int((.GetDrawFoul(2) - .GetDrawFoul(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)
                            .SetBballIQ(.GetBballIQ(1) + Int((.GetBballIQ(2) - .GetBballIQ(1)) * (0.1 + 0.05 * .Experience + Factor / 100)), 1)

                            'Now set credits...
                            Credit = 0
                            ' Int(Rnd() * 20) - 10 gives -10 to 9, applied below as a percentage
                            ' on the base credit.
                            Bird = Int(Rnd() * 20) - 10
                            ' Most terms read index-2 ratings, but FGAtt and FTAtt read index-1
                            ' values just updated, so these lines must stay after the rating
                            ' updates. E.g. Scoring(2) of 65 gives Points = 35 / 70 * 30 = 15.
                            FGAverage = (.GetScoring(2) - 20) / 4
                            FGAtt = .GetFGD(1) / 100 * .GetPrefDunk(1) + .GetFGI(1) / 100 * (.GetPrefPost(1) + .GetPrefDrive(1) / 2) + .GetFGJ(1) / 100 * (.GetPrefJumper(1) + .GetPrefDrive(1) / 2) _
                              + .GetFG3(1) / 100 * (.GetPrefPerim(1))
                            Points = (.GetScoring(2) - 30) / 70 * 30
                            PointProd = (.GetPassing(2) - 30) / 70 * 11
                            Blocking = (.GetOReb(2) - 30) / 70 * 4.5 + (.GetDReb(2) - 30) / 70 * 11
                            Speed = (.GetBlock(2) - 30) / 70 * 3.5
                            Steals = (.GetSteal(2) - 30) / 70 * 2.5
                            ' Math.Max keeps the handling divisor at least 1 / 70 * 4.5, so
                            ' handling of 30 or less never divides by zero.
                            PassRisk = PointProd / ((Math.Max(.GetHandling(2), 30) - 29) / 70 * 4.5)
                            FTAtt = (100 - .GetFT(1)) / 100 * ((.GetScoring(2) - 20) * 0.06 + .GetDrawFoul(1) * 0.22)

                            ' Future takes away a share of FGAverage that grows as FGAtt falls
                            ' below 100.
                            Future = (100 - FGAtt) / 100 * FGAverage
                            If .GetDefender(2) >= 85 Then
                                Bonus = 150
                            Else
                                Bonus = 0
                            End If

                            ' The net sum is multiplied by 82 and truncated, then 150 is added
                            ' when Defender(2) is 85 or more; a net of 10 gives 820, or 970 with
                            ' the bonus, and a Bird of -10 then makes 873.
                            Credit = Int((Points + PointProd + Blocking + Steals + Speed - PassRisk - FTAtt - Future) * 82) + Bonus
                            Credit = Int(Credit * (1 + Bird / 100))

                            ' Zero or negative results are raised to 1, so every rookie ends with
                            ' a positive Credits value.
                            If Credit <= 0 Then Credit = 1

                            .Credits = Credit
                        End With
                    Next i
                End With
            End If
        End If

        ' ScoutRatings is called once per human non-player, with its NonPlayerID and False, only
        ' after all rating changes above; computer non-players are skipped.
        For i = 1 To NonPlayerList.Count
            If NonPlayerList.Item(i).IsHuman = True Then
                Call ScoutRatings(NonPlayerList.Item(i).NonPlayerID, False)
            End If
        Next i

        ' Runs last so the top bar is rebuilt after scouting has been redone.
        frmTopBar.SetupRatingDisplay()

    End Sub

End Class
