' Generates a European point guard's profile by filling a clsPlayer with random values, each drawn
' from banded distributions. Shot-type preferences are set first with second argument 1, then
' rescaled so they total 100. Shooting, rebounding, defence, passing, handling, foul-drawing and
' discipline ratings are then set with second argument 2. Some draws depend on earlier results:
' dunk preference gates FGD, perimeter preference gates FG3, and GetScoring(2) picks the DrawFoul
' band. The class-level m_dEuroSkillBudget scales the five ratings split from TotType.
Imports Microsoft.VisualBasic
Partial Public Class CEuroGen
    ''' <summary>
    ''' Multiplier for the five TotType-derived ratings in PGGenerator. It is only read in this
    ''' file.
    ''' </summary>
    Private m_dEuroSkillBudget As Double
#Region " European Player Generator "
    ''' <summary>
    ''' Mutates oPlayer in place. Each Int(Rnd() * n) + k draw yields k to k+n-1. Each roll i =
    ''' 1..100 picks a band through cumulative thresholds: in the drive roll, i &lt;= 5 is a 5%
    ''' chance of 6..10, and 6..20 is a 15% chance of 8..12.
    ''' </summary>
    Public Sub PGGenerator(ByVal oPlayer As clsPlayer)

        Dim i As Short
        Dim z As Short
        Dim j As Short
        Dim TotType(6) As Short
        Dim x As clsPlayer
        x = oPlayer

        ' j accumulates the raw drive, post, jumper and perimeter preferences as the denominator
        ' for renormalization. Drive is at least 6, so j is never zero.
        j = 0

        ' Players 74 or shorter never prefer dunks. Taller players draw 0..4, and that value is
        ' kept out of the renormalization.
        If x.Height <= 74 Then
            Call x.SetPrefDunk(0, 1)
        Else
            Call x.SetPrefDunk(Int(Rnd() * 5), 1)
        End If

        i = Int(Rnd() * 100) + 1
        If i <= 5 Then
            Call x.SetPrefDrive(Int(Rnd() * 5) + 6, 1)
        ElseIf i <= 20 Then
            Call x.SetPrefDrive(Int(Rnd() * 5) + 8, 1)
        ElseIf i <= 30 Then
            Call x.SetPrefDrive(Int(Rnd() * 4) + 11, 1)
        ElseIf i <= 40 Then
            Call x.SetPrefDrive(Int(Rnd() * 3) + 15, 1)
        ElseIf i <= 55 Then
            Call x.SetPrefDrive(Int(Rnd() * 2) + 18, 1)
        ElseIf i <= 65 Then
            Call x.SetPrefDrive(Int(Rnd() * 3) + 20, 1)
        ElseIf i <= 75 Then
            Call x.SetPrefDrive(Int(Rnd() * 3) + 23, 1)
        ElseIf i <= 80 Then
            Call x.SetPrefDrive(Int(Rnd() * 4) + 26, 1)
        ElseIf i <= 90 Then
            Call x.SetPrefDrive(Int(Rnd() * 4) + 30, 1)
        ElseIf i <= 95 Then
            Call x.SetPrefDrive(Int(Rnd() * 3) + 34, 1)
        Else
            Call x.SetPrefDrive(Int(Rnd() * 4) + 37, 1)
        End If
        j = j + x.GetPrefDrive(1)

        ' Post preference is 0 in 60% of players. Higher bands taper to a 2% chance of 31..35.
        i = Int(Rnd() * 100) + 1
        If i <= 60 Then
            Call x.SetPrefPost(0, 1)
        ElseIf i <= 85 Then
            Call x.SetPrefPost(Int(Rnd() * 5) + 1, 1)
        ElseIf i <= 90 Then
            Call x.SetPrefPost(Int(Rnd() * 5) + 6, 1)
        ElseIf i <= 95 Then
            Call x.SetPrefPost(Int(Rnd() * 10) + 11, 1)
        ElseIf i <= 98 Then
            Call x.SetPrefPost(Int(Rnd() * 10) + 21, 1)
        Else
            Call x.SetPrefPost(Int(Rnd() * 5) + 31, 1)
        End If
        j = j + x.GetPrefPost(1)

        ' Jumper has the widest spread, from 15 up to 80. It usually dominates j before
        ' renormalization.
        i = Int(Rnd() * 100) + 1
        If i <= 2 Then
            Call x.SetPrefJumper(Int(Rnd() * 16) + 15, 1)
        ElseIf i <= 15 Then
            Call x.SetPrefJumper(Int(Rnd() * 4) + 30, 1)
        ElseIf i <= 25 Then
            Call x.SetPrefJumper(Int(Rnd() * 6) + 34, 1)
        ElseIf i <= 35 Then
            Call x.SetPrefJumper(Int(Rnd() * 3) + 40, 1)
        ElseIf i <= 50 Then
            Call x.SetPrefJumper(Int(Rnd() * 3) + 43, 1)
        ElseIf i <= 55 Then
            Call x.SetPrefJumper(Int(Rnd() * 5) + 46, 1)
        ElseIf i <= 60 Then
            Call x.SetPrefJumper(Int(Rnd() * 4) + 51, 1)
        ElseIf i <= 65 Then
            Call x.SetPrefJumper(Int(Rnd() * 2) + 55, 1)
        ElseIf i <= 70 Then
            Call x.SetPrefJumper(Int(Rnd() * 3) + 57, 1)
        ElseIf i <= 80 Then
            Call x.SetPrefJumper(Int(Rnd() * 3) + 60, 1)
        ElseIf i <= 90 Then
            Call x.SetPrefJumper(Int(Rnd() * 6) + 63, 1)
        ElseIf i <= 95 Then
            Call x.SetPrefJumper(Int(Rnd() * 4) + 69, 1)
        Else
            Call x.SetPrefJumper(Int(Rnd() * 9) + 72, 1)
        End If
        j = j + x.GetPrefJumper(1)

        ' Perimeter is always at least 1 here, but it can truncate to 0 after renormalization when
        ' j is large.
        i = Int(Rnd() * 100) + 1
        If i <= 10 Then
            Call x.SetPrefPerim(Int(Rnd() * 5) + 1, 1)
        ElseIf i <= 20 Then
            Call x.SetPrefPerim(Int(Rnd() * 5) + 6, 1)
        ElseIf i <= 30 Then
            Call x.SetPrefPerim(Int(Rnd() * 5) + 11, 1)
        ElseIf i <= 40 Then
            Call x.SetPrefPerim(Int(Rnd() * 5) + 16, 1)
        ElseIf i <= 50 Then
            Call x.SetPrefPerim(Int(Rnd() * 3) + 21, 1)
        ElseIf i <= 60 Then
            Call x.SetPrefPerim(Int(Rnd() * 6) + 24, 1)
        ElseIf i <= 70 Then
            Call x.SetPrefPerim(Int(Rnd() * 2) + 30, 1)
        ElseIf i <= 85 Then
            Call x.SetPrefPerim(Int(Rnd() * 4) + 32, 1)
        ElseIf i <= 90 Then
            Call x.SetPrefPerim(Int(Rnd() * 6) + 36, 1)
        ElseIf i <= 95 Then
            Call x.SetPrefPerim(Int(Rnd() * 9) + 42, 1)
        Else
            Call x.SetPrefPerim(Int(Rnd() * 10) + 51, 1)
        End If
        j = j + x.GetPrefPerim(1)

        'renormalize preferences
        Call x.SetPrefDrive(Int((x.GetPrefDrive(1) / j) * 1 * (100 - x.GetPrefDunk(1))), 1)
        Call x.SetPrefPost(Int((x.GetPrefPost(1) / j) * 1 * (100 - x.GetPrefDunk(1))), 1)
        Call x.SetPrefPerim(Int((x.GetPrefPerim(1) / j) * 1 * (100 - x.GetPrefDunk(1))), 1)
        Call x.SetPrefJumper(100 - x.GetPrefDunk(1) - x.GetPrefDrive(1) - x.GetPrefPost(1) - x.GetPrefPerim(1), 1)

        'gen ability fgd,fgi,fgj,fg3,ft
        If x.GetPrefDunk(1) > 0 Then
            i = Int(Rnd() * 100) + 1
            If i <= 35 Then
                Call x.SetFGD(Int(Rnd() * 10) + 80, 2)
            Else
                Call x.SetFGD(Int(Rnd() * 9) + 90, 2)
            End If
        Else
            Call x.SetFGD(70, 2)
        End If

        i = Int(Rnd() * 100) + 1
        If i <= 2 Then
            Call x.SetFGI(Int(Rnd() * 5) + 40, 2)
        ElseIf i <= 22 Then
            Call x.SetFGI(Int(Rnd() * 5) + 45, 2)
        ElseIf i <= 54 Then
            Call x.SetFGI(Int(Rnd() * 5) + 50, 2)
        ElseIf i <= 79 Then
            Call x.SetFGI(Int(Rnd() * 5) + 55, 2)
        ElseIf i <= 95 Then
            Call x.SetFGI(Int(Rnd() * 5) + 60, 2)
        Else
            Call x.SetFGI(Int(Rnd() * 2) + 65, 2)
        End If

        i = Int(Rnd() * 100) + 1
        If i <= 5 Then
            Call x.SetFGJ(Int(Rnd() * 5) + 30, 2)
        ElseIf i <= 53 Then
            Call x.SetFGJ(Int(Rnd() * 5) + 35, 2)
        ElseIf i <= 95 Then
            Call x.SetFGJ(Int(Rnd() * 5) + 40, 2)
        Else
            Call x.SetFGJ(Int(Rnd() * 6) + 42, 2)
        End If

        ' Reads the renormalized perimeter preference. A player whose share truncated to 0 gets an
        ' FG3 of only 1..3.
        If x.GetPrefPerim(1) > 0 Then
            i = Int(Rnd() * 100) + 1
            If i <= 7 Then
                Call x.SetFG3(Int(Rnd() * 5) + 20, 2)
            ElseIf i <= 16 Then
                Call x.SetFG3(Int(Rnd() * 5) + 25, 2)
            ElseIf i <= 49 Then
                Call x.SetFG3(Int(Rnd() * 5) + 30, 2)
            ElseIf i <= 97 Then
                Call x.SetFG3(Int(Rnd() * 5) + 35, 2)
            Else
                Call x.SetFG3(Int(Rnd() * 5) + 38, 2)
            End If
        Else
            Dim y As Short
            y = Int(Rnd() * 3) + 1
            Call x.SetFG3(y, 2)
        End If

        ' Free throws cluster in 75..89, about 57% of rolls. Only 2% reach 90..94.
        i = Int(Rnd() * 100) + 1
        If i <= 4 Then
            Call x.SetFT(Int(Rnd() * 5) + 60, 2)
        ElseIf i <= 8 Then
            Call x.SetFT(Int(Rnd() * 5) + 65, 2)
        ElseIf i <= 25 Then
            Call x.SetFT(Int(Rnd() * 5) + 70, 2)
        ElseIf i <= 51 Then
            Call x.SetFT(Int(Rnd() * 5) + 75, 2)
        ElseIf i <= 82 Then
            Call x.SetFT(Int(Rnd() * 5) + 80, 2)
        ElseIf i <= 98 Then
            Call x.SetFT(Int(Rnd() * 5) + 85, 2)
        Else
            Call x.SetFT(Int(Rnd() * 5) + 90, 2)
        End If

        ' TotType(6) is the running total and must start at 0 before the sum loop. Index 0 is
        ' never used.
        For z = 1 To 6
            TotType(z) = 0
        Next
        ' Random weights for OReb, DReb, Block, Steal and Passing. The smallest possible total is
        ' 3+10+0+5+35 = 53, so the later division never hits zero.
        TotType(1) = Int(Rnd() * 15) + 3
        TotType(2) = Int(Rnd() * 32) + 10
        TotType(3) = Int(Rnd() * 12) + 0
        TotType(4) = Int(Rnd() * 25) + 5
        TotType(5) = Int(Rnd() * 34) + 35

        For z = 1 To 5
            TotType(6) = TotType(6) + TotType(z)
        Next

        ' Converts each weight into a truncated percentage of the total, so the shares sum to 100
        ' or slightly less. Example: weights 10, 20, 5, 15, 50 total 100 and stay 10, 20, 5, 15,
        ' 50.
        For z = 1 To 5
            TotType(z) = Int((TotType(z) / TotType(6)) * 100)
        Next

        ' Each rating is 30 plus its share of m_dEuroSkillBudget, divided by a per-stat constant and scaled by
        ' 70. With share 10 and m_dEuroSkillBudget 45, OReb = Int(0.1*45/4.5*70 + 30) = 100. No upper bound is
        ' applied here, and a m_dEuroSkillBudget of 0 leaves all five at 30.
        Call x.SetOReb(Int(((TotType(1) / 100) * m_dEuroSkillBudget / 4.5 * 70) + 30), 2)
        Call x.SetDReb(Int(((TotType(2) / 100) * m_dEuroSkillBudget / 11 * 70) + 30), 2)
        Call x.SetBlock(Int(((TotType(3) / 100) * m_dEuroSkillBudget / 3.5 * 70) + 30), 2)
        Call x.SetSteal(Int(((TotType(4) / 100) * m_dEuroSkillBudget / 3 * 70) + 30), 2)
        Call x.SetPassing(Int(((TotType(5) / 100) * m_dEuroSkillBudget / 11 * 70) + 30), 2)
        ' Handling is at least 50. Half of players fall in 66..71 (rolls 16..70).
        i = Int(Rnd() * 100) + 1
        If i <= 10 Then
            Call x.SetHandling(Int(Rnd() * 6) + 50, 2)
        ElseIf i <= 15 Then
            Call x.SetHandling(Int(Rnd() * 10) + 56, 2)
        ElseIf i <= 25 Then
            Call x.SetHandling(Int(Rnd() * 2) + 66, 2)
        ElseIf i <= 55 Then
            Call x.SetHandling(Int(Rnd() * 2) + 68, 2)
        ElseIf i <= 70 Then
            Call x.SetHandling(Int(Rnd() * 2) + 70, 2)
        ElseIf i <= 85 Then
            Call x.SetHandling(Int(Rnd() * 3) + 72, 2)
        Else
            Call x.SetHandling(Int(Rnd() * 3) + 75, 2)
        End If

        ' Uses the scoring rating read back with argument 2 to choose the band: 80 or more gives
        ' 9..15, 65..79 gives 7..15, and lower gives 2..10.
        If x.GetScoring(2) >= 80 Then
            Call x.SetDrawFoul(Int(Rnd() * 7) + 9, 2)
        ElseIf x.GetScoring(2) >= 65 Then
            Call x.SetDrawFoul(Int(Rnd() * 9) + 7, 2)
        Else
            Call x.SetDrawFoul(Int(Rnd() * 9) + 2, 2)
        End If

        ' 3% of players get a wide 30..99 discipline draw. The rest sit in 70..84.
        i = Int(Rnd() * 100) + 1
        If i <= 3 Then
            Call x.SetDiscipline(Int(Rnd() * 70) + 30, 2)
        Else
            Call x.SetDiscipline(Int(Rnd() * 15) + 70, 2)
        End If

        ' Clears only the local reference. The caller's oPlayer still points to the same, now
        ' filled, object.
        x = Nothing

    End Sub

#End Region
End Class
