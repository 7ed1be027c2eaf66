' Builds a shooting guard rookie's shot mix and ratings from tiered random draws, then derives
' rebounding, blocking, stealing and passing ratings from an estimated possession count. Shot
' preferences are stored at index 1 and ratings at index 2. Later steps read earlier results: FGD
' depends on the dunk share, FG3 on the perimeter share, and the board ratings on scoring,
' handling, free throws and shooting. The class fields act as scratch values for the possession
' estimate. seasonPossessions and GetScoring(2) are read here but never set.
Partial Public Class CRookieGen
    ''' <summary>
    ''' Season total; dividing it by 82 gives the per-game base of the possession estimate.
    ''' </summary>
    Private seasonPossessions As Integer
    ''' <summary>
    ''' Truncated per-game estimate that scales every board rating at the end of SGGenerator.
    ''' </summary>
    Private possessionsPerGame As Double
    ''' <summary>
    ''' Set to (scoring - 20) / 4, so a scoring rating of 80 gives 15.
    ''' </summary>
    Private leaguePPG As Double
    ''' <summary>
    ''' Made-shot share: each field goal percentage is weighted by the share of shots it covers, and
    ''' the shares sum to 100.
    ''' </summary>
    Private tempPPP As Double
    Private tempFTStat As Double
    Private tempShootingStat As Double
    Private tempFoulingStat As Double
    Public Sub SGGenerator(ByVal oRookie As clsRookie)
        Dim i As Short, tempR As Short, TotalHR As Short
        ' Elements 0 to 6 exist but index 0 is never used. Indexes 1 to 5 hold the raw board draws
        ' and index 6 holds their total.
        Dim pct(6) As Short
        With oRookie
            TotalHR = 0
            ' Each draw yields an integer from 1 to 100, so a cutoff of 15 is a 15% chance.
            tempR = CShort(Int(Rnd() * 100) + 1) 'Random Range  r = Int(Rnd*(B-A+1))+A
            'Dunk
            If .Height <= 74 Then
                ' A guard 74 or shorter never gets a dunk share. The remaining shares then split
                ' the full 100.
                .SetPrefDunk(0, 1)
            Else
                ' The tiers read cumulatively: 15% get no dunks, 40% get 1–2, 26% get 3–5, 11% get
                ' 6–8, 5% get 9–10 and 3% get 11–15. For example, tempR 60 gives a share from 3 to
                ' 5.
                If tempR <= 15 Then
                    .SetPrefDunk(0, 1)
                ElseIf tempR <= 55 Then
                    .SetPrefDunk(CShort(Int(Rnd() * 2) + 1), 1)
                ElseIf tempR <= 81 Then
                    .SetPrefDunk(CShort(Int(Rnd() * 3) + 3), 1)
                ElseIf tempR <= 92 Then
                    .SetPrefDunk(CShort(Int(Rnd() * 3) + 6), 1)
                ElseIf tempR <= 97 Then
                    .SetPrefDunk(CShort(Int(Rnd() * 2) + 9), 1)
                Else
                    .SetPrefDunk(CShort(Int(Rnd() * 5) + 11), 1)
                End If
            End If
            'Drive
            tempR = CShort(Int(Rnd() * 100) + 1)
            ' Raw drive weight from 6 to 40; it is rescaled after all four raw weights are drawn.
            If tempR <= 5 Then
                .SetPrefDrive(CShort(Int(Rnd() * 5) + 6), 1)
            ElseIf tempR <= 20 Then
                .SetPrefDrive(CShort(Int(Rnd() * 5) + 10), 1)
            ElseIf tempR <= 35 Then
                .SetPrefDrive(CShort(Int(Rnd() * 4) + 13), 1)
            ElseIf tempR <= 45 Then
                .SetPrefDrive(CShort(Int(Rnd() * 3) + 17), 1)
            ElseIf tempR <= 55 Then
                .SetPrefDrive(CShort(Int(Rnd() * 2) + 20), 1)
            ElseIf tempR <= 75 Then
                .SetPrefDrive(CShort(Int(Rnd() * 3) + 22), 1)
            ElseIf tempR <= 90 Then
                .SetPrefDrive(CShort(Int(Rnd() * 3) + 25), 1)
            ElseIf tempR <= 95 Then
                .SetPrefDrive(CShort(Int(Rnd() * 4) + 29), 1)
            Else
                .SetPrefDrive(CShort(Int(Rnd() * 8) + 33), 1)
            End If
            ' TotalHR sums only the raw drive, post, jumper and perimeter weights. Dunk stays out
            ' because its share is kept as drawn.
            TotalHR = TotalHR + .GetPrefDrive(1)
            'Post up
            tempR = CShort(Int(Rnd() * 100) + 1)
            ' One draw in four leaves the player with no post-up weight.
            If tempR <= 25 Then
                .SetPrefPost(0, 1)
            ElseIf tempR <= 60 Then
                .SetPrefPost(CShort(Int(Rnd() * 2) + 1), 1)
            ElseIf tempR <= 80 Then
                .SetPrefPost(CShort(Int(Rnd() * 2) + 3), 1)
            ElseIf tempR <= 90 Then
                .SetPrefPost(CShort(Int(Rnd() * 2) + 5), 1)
            ElseIf tempR <= 95 Then
                .SetPrefPost(CShort(Int(Rnd() * 4) + 7), 1)
            ElseIf tempR <= 98 Then
                .SetPrefPost(CShort(Int(Rnd() * 4) + 11), 1)
            Else
                .SetPrefPost(CShort(Int(Rnd() * 20) + 16), 1)
            End If
            TotalHR = TotalHR + .GetPrefPost(1)
            'Jumper
            tempR = CShort(Int(Rnd() * 100) + 1)
            ' Raw jumper weight is at least 20, so TotalHR can never be zero in the division that
            ' follows.
            If tempR <= 5 Then
                .SetPrefJumper(CShort(Int(Rnd() * 5) + 20), 1)
            ElseIf tempR <= 10 Then
                .SetPrefJumper(CShort(Int(Rnd() * 5) + 25), 1)
            ElseIf tempR <= 15 Then
                .SetPrefJumper(CShort(Int(Rnd() * 5) + 30), 1)
            ElseIf tempR <= 25 Then
                .SetPrefJumper(CShort(Int(Rnd() * 5) + 35), 1)
            ElseIf tempR <= 40 Then
                .SetPrefJumper(CShort(Int(Rnd() * 6) + 40), 1)
            ElseIf tempR <= 55 Then
                .SetPrefJumper(CShort(Int(Rnd() * 5) + 46), 1)
            ElseIf tempR <= 65 Then
                .SetPrefJumper(CShort(Int(Rnd() * 4) + 51), 1)
            ElseIf tempR <= 75 Then
                .SetPrefJumper(CShort(Int(Rnd() * 5) + 55), 1)
            ElseIf tempR <= 85 Then
                .SetPrefJumper(CShort(Int(Rnd() * 4) + 60), 1)
            ElseIf tempR <= 90 Then
                .SetPrefJumper(CShort(Int(Rnd() * 5) + 64), 1)
            ElseIf tempR <= 95 Then
                .SetPrefJumper(CShort(Int(Rnd() * 3) + 69), 1)
            Else
                .SetPrefJumper(CShort(Int(Rnd() * 4) + 72), 1)
            End If
            TotalHR = TotalHR + .GetPrefJumper(1)
            'Perim
            tempR = CShort(Int(Rnd() * 100) + 1)
            ' Raw perimeter weight from 1 to 50.
            If tempR <= 5 Then
                .SetPrefPerim(CShort(Int(Rnd() * 5) + 1), 1)
            ElseIf tempR <= 15 Then
                .SetPrefPerim(CShort(Int(Rnd() * 4) + 6), 1)
            ElseIf tempR <= 25 Then
                .SetPrefPerim(CShort(Int(Rnd() * 6) + 10), 1)
            ElseIf tempR <= 35 Then
                .SetPrefPerim(CShort(Int(Rnd() * 5) + 16), 1)
            ElseIf tempR <= 45 Then
                .SetPrefPerim(CShort(Int(Rnd() * 4) + 21), 1)
            ElseIf tempR <= 55 Then
                .SetPrefPerim(CShort(Int(Rnd() * 4) + 24), 1)
            ElseIf tempR <= 65 Then
                .SetPrefPerim(CShort(Int(Rnd() * 3) + 28), 1)
            ElseIf tempR <= 80 Then
                .SetPrefPerim(CShort(Int(Rnd() * 5) + 31), 1)
            ElseIf tempR <= 90 Then
                .SetPrefPerim(CShort(Int(Rnd() * 5) + 36), 1)
            Else
                .SetPrefPerim(CShort(Int(Rnd() * 10) + 41), 1)
            End If
            TotalHR = TotalHR + .GetPrefPerim(1)

            ' Rescales drive, post and perimeter so they split 100 minus dunk in proportion to
            ' their raw weights, and jumper takes whatever is left. Example: dunk 4, drive 20,
            ' post 0, jumper 50 and perimeter 30 give TotalHR 100, drive Int(20/100*96)=19 and
            ' perimeter 28. Jumper becomes 100-4-19-0-28=49, absorbing truncation so the five
            ' shares total exactly 100.
            .SetPrefDrive(CShort(Int(.GetPrefDrive(1) / TotalHR * (100 - .GetPrefDunk(1)))), 1)
            .SetPrefPost(CShort(Int(.GetPrefPost(1) / TotalHR * (100 - .GetPrefDunk(1)))), 1)
            .SetPrefPerim(CShort(Int(.GetPrefPerim(1) / TotalHR * (100 - .GetPrefDunk(1)))), 1)
            .SetPrefJumper(100 - .GetPrefDunk(1) - .GetPrefDrive(1) - .GetPrefPost(1) - .GetPrefPerim(1), 1)

            'FGD
            If .GetPrefDunk(1) > 0 Then
                tempR = CShort(Int(Rnd() * 100) + 1)
                If tempR <= 35 Then
                    .SetFGD(CShort(Int(Rnd() * 10) + 80), 2)
                Else
                    .SetFGD(CShort(Int(Rnd() * 9) + 90), 2)
                End If
            Else
                .SetFGD(70, 2)
            End If
            '; FGI
            tempR = CShort(Int(Rnd() * 100) + 1)
            ' Close-range percentage from 45 to 66, weighted toward 55–64.
            If tempR <= 7 Then
                .SetFGI(CShort(Int(Rnd() * 5) + 45), 2)
            ElseIf tempR <= 17 Then
                .SetFGI(CShort(Int(Rnd() * 5) + 50), 2)
            ElseIf tempR <= 47 Then
                .SetFGI(CShort(Int(Rnd() * 5) + 55), 2)
            ElseIf tempR <= 85 Then
                .SetFGI(CShort(Int(Rnd() * 5) + 60), 2)
            Else
                .SetFGI(CShort(Int(Rnd() * 2) + 65), 2)
            End If
            'FGJ
            tempR = CShort(Int(Rnd() * 100) + 1)
            ' Jump shot percentage from 33 to 56.
            If tempR <= 2 Then
                .SetFGJ(CShort(Int(Rnd() * 5) + 33), 2)
            ElseIf tempR <= 32 Then
                .SetFGJ(CShort(Int(Rnd() * 5) + 36), 2)
            ElseIf tempR <= 63 Then
                .SetFGJ(CShort(Int(Rnd() * 5) + 41), 2)
            ElseIf tempR <= 91 Then
                .SetFGJ(CShort(Int(Rnd() * 5) + 46), 2)
            Else
                .SetFGJ(CShort(Int(Rnd() * 6) + 51), 2)
            End If
            'FG3
            tempR = CShort(Int(Rnd() * 100) + 1)
            ' Truncation can zero a small perimeter share. For example, a raw weight of 1 with
            ' TotalHR 120 and no dunks gives Int(1/120*100)=0. That player then gets a three-point
            ' percentage of only 1–3.
            If .GetPrefPerim(1) > 0 Then
                tempR = CShort(Int(Rnd() * 100) + 1)
                If tempR <= 4 Then
                    .SetFG3(CShort(Int(Rnd() * 3) + 28), 2)
                ElseIf tempR <= 24 Then
                    .SetFG3(CShort(Int(Rnd() * 5) + 30), 2)
                ElseIf tempR <= 49 Then
                    .SetFG3(CShort(Int(Rnd() * 3) + 35), 2)
                ElseIf tempR <= 70 Then
                    .SetFG3(CShort(Int(Rnd() * 4) + 37), 2)
                Else
                    .SetFG3(CShort(Int(Rnd() * 6) + 40), 2)
                End If
            Else
                .SetFG3(CShort(Int(Rnd() * 3) + 1), 2)
            End If
            'FT
            tempR = CShort(Int(Rnd() * 100) + 1)
            ' Free throw percentage from 60 to 94. Over three quarters of draws land between 70
            ' and 89.
            If tempR <= 3 Then
                .SetFT(CShort(Int(Rnd() * 5) + 60), 2)
            ElseIf tempR <= 6 Then
                .SetFT(CShort(Int(Rnd() * 5) + 65), 2)
            ElseIf tempR <= 26 Then
                .SetFT(CShort(Int(Rnd() * 5) + 70), 2)
            ElseIf tempR <= 50 Then
                .SetFT(CShort(Int(Rnd() * 5) + 75), 2)
            ElseIf tempR <= 83 Then
                .SetFT(CShort(Int(Rnd() * 5) + 80), 2)
            ElseIf tempR <= 98 Then
                .SetFT(CShort(Int(Rnd() * 5) + 85), 2)
            Else
                .SetFT(CShort(Int(Rnd() * 5) + 90), 2)
            End If
            'Handling
            tempR = CShort(Int(Rnd() * 100) + 1)
            ' Handling always falls between 44 and 76 here.
            If tempR <= 5 Then
                .SetHandling(CShort(Int(Rnd() * 3) + 44), 2)
            ElseIf tempR <= 15 Then
                .SetHandling(CShort(Int(Rnd() * 3) + 47), 2)
            ElseIf tempR <= 30 Then
                .SetHandling(CShort(Int(Rnd() * 3) + 50), 2)
            ElseIf tempR <= 40 Then
                .SetHandling(CShort(Int(Rnd() * 4) + 53), 2)
            ElseIf tempR <= 50 Then
                .SetHandling(CShort(Int(Rnd() * 2) + 57), 2)
            ElseIf tempR <= 65 Then
                .SetHandling(CShort(Int(Rnd() * 3) + 59), 2)
            ElseIf tempR <= 75 Then
                .SetHandling(CShort(Int(Rnd() * 4) + 62), 2)
            ElseIf tempR <= 85 Then
                .SetHandling(CShort(Int(Rnd() * 3) + 66), 2)
            ElseIf tempR <= 95 Then
                .SetHandling(CShort(Int(Rnd() * 4) + 69), 2)
            Else
                .SetHandling(CShort(Int(Rnd() * 4) + 73), 2)
            End If
            'Draw foul and dicipline
            If .GetScoring(2) >= 80 Then
                .SetDrawFoul(CShort(Int(Rnd() * 7) + 9), 2)
            ElseIf .GetScoring(2) >= 65 Then
                .SetDrawFoul(CShort(Int(Rnd() * 9) + 7), 2)
            Else
                .SetDrawFoul(CShort(Int(Rnd() * 9) + 3), 2)
            End If
            tempR = CShort(Int(Rnd() * 100) + 1)
            ' A 3% chance of a wide 30–99 discipline rating; otherwise it is 70–84.
            If tempR <= 3 Then
                .SetDiscipline(CShort(Int(Rnd() * 70) + 30), 2)
            Else
                .SetDiscipline(CShort(Int(Rnd() * 15) + 70), 2)
            End If
            '***************************
            'FTA
            leaguePPG = (.GetScoring(2) - 20) / 4
            '; Compensate for allowance made for the poor finishers that dunk
            tempPPP = .GetFGD(2) / 100 * .GetPrefDunk(1) + .GetFGI(2) / 100 * (.GetPrefPost(1) + .GetPrefDrive(1) / 2) + _
                  .GetFGJ(2) / 100 * (.GetPrefJumper(1) + .GetPrefDrive(1) / 2) + .GetFG3(2) / 100 * .GetPrefPerim(1)
            ' Falls linearly from 3 at handling 29 to -1.5 at 99. For example, handling 64 gives 3
            ' - 35/70*4.5 = 0.75. With handling drawn from 44 to 76, the Else branch is not
            ' reached in this method.
            If .GetHandling(2) >= 30 Then
                tempFoulingStat = 3 - (.GetHandling(2) - 29) / 70 * 4.5 '; 5% difference between best handling and an average professional
            Else
                tempFoulingStat = 3
            End If
            ' The missed free throw fraction times a foul volume built from scoring and draw-foul.
            ' For example, FT 80, scoring 70 and draw-foul 10 give 0.2*(3+2.2)=1.04.
            tempFTStat = (100 - .GetFT(2)) / 100 * ((.GetScoring(2) - 20) * (6 / 100) + .GetDrawFoul(2) * (22 / 100)) '; draw foul doubly impacts your free throw attempts made; 10% difference between best fouling draw and best professional
            ' Because tempPPP is on a 0–100 scale, 100 - tempPPP is the missed share, scaled by
            ' leaguePPG.
            tempShootingStat = (100 - tempPPP) / 100 * leaguePPG
            ' Starts from season possessions per game and subtracts 30 * (scoring - 30) / 70,
            ' which is 0 at scoring 30 and 30 at scoring 100. The fouling, free throw and shooting
            ' terms are added back before truncation.
            possessionsPerGame = Int(seasonPossessions / 82 - (.GetScoring(2) - 30) / 70 * 30 + (tempFoulingStat + tempFTStat + tempShootingStat))
            'Board stuff
            For i = 1 To 6
                ' pct(6) must start at 0 because the next loop accumulates into it.
                pct(i) = 0
            Next i
            '; OREB
            pct(1) = CShort(Int(Rnd() * 28) + 3)
            '; DREB
            pct(2) = CShort(Int(Rnd() * 33) + 23)
            '; BLOCK
            pct(3) = CShort(Int(Rnd() * 10) + 1)
            '; STEAL
            pct(4) = CShort(Int(Rnd() * 16) + 4)
            '; PASSING
            pct(5) = CShort(Int(Rnd() * 43) + 15)

            ' Totals the five raw draws so each can become a share of that total.
            For i = 1 To 5
                pct(6) = pct(6) + pct(i)
            Next i
            For i = 1 To 5
                ' Converts each raw draw to a truncated percentage, so the five shares can total
                ' slightly under 100. For example, 10, 30, 5, 10 and 45 stay as they are because
                ' their total is 100.
                pct(i) = Int(pct(i) / pct(6) * 100)
            Next i
            ' Each rating takes the stat's share of the estimated possessions, divides it by a
            ' per-stat constant and maps one unit of that to 70 points above a base of 30. For
            ' example, share 10 and 90 possessions give 0.1*90/4.5*70+30=170, which the cap below
            ' cuts to 60.
            .SetOReb(CShort(Int(pct(1) / 100 * possessionsPerGame / 4.5 * 70 + 30)), 2)
            .SetDReb(CShort(Int(pct(2) / 100 * possessionsPerGame / 11 * 70 + 30)), 2)
            .SetBlock(CShort(Int(pct(3) / 100 * possessionsPerGame / 3.5 * 70 + 30)), 2)
            .SetSteal(CShort(Int(pct(4) / 100 * possessionsPerGame / 3 * 70 + 30)), 2)
            '; Keep in mind bogus steal/passing inverse
            .SetPassing(CShort(Int(pct(5) / 100 * possessionsPerGame / 11 * 70 + 30)), 2)
            ' Caps are applied after each value is stored: 60 for offensive rebounds, 65 for
            ' defensive rebounds, 50 for blocks, 100 for steals and 85 for passing.
            If .GetOReb(2) > 60 Then
                .SetOReb(60, 2)
            End If
            If .GetDReb(2) > 65 Then
                .SetDReb(65, 2)
            End If
            If .GetBlock(2) > 50 Then
                .SetBlock(50, 2)
            End If
            If .GetSteal(2) > 100 Then
                .SetSteal(100, 2)
            End If
            If .GetPassing(2) > 85 Then
                .SetPassing(85, 2)
            End If
        End With
    End Sub
End Class
