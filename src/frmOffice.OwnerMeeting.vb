' Holds the end-of-season owner meeting for the user's team. The team is graded on three things:
' its wins against the owner's win plan, its payroll against the spending plan, and, when the GM
' also coaches, its average player credits per win. A random roll weighted by owner patience may
' halve the penalty. The net result moves the user's FireRating and sets the OwnerHappy field. The
' returned owner speech depends on whether the win and spending penalties are zero, and on
' OwnerHappy.
Partial Public Class frmOffice
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Set on every call to OwnerMeeting: True when firing is disabled or the user's FireRating
    ''' ends below 4, otherwise False.
    ''' </summary>
    Dim OwnerHappy As Boolean

    ''' <summary>
    ''' Returns the owner's speech. Every penalty and reward is assigned only non-negative values,
    ''' so exactly one of the four closing messages is always chosen.
    ''' </summary>
    Private Function OwnerMeeting() As String
        Dim GoodWinPct As Boolean
        Dim GoodWinPct3 As Boolean
        Dim sText As String
        Dim i As Integer
        Dim j As Integer
        Dim StartWin As Integer
        Dim StartSpend As Integer
        Dim StartSpend3 As Integer
        Dim Team1 As Integer
        Dim TempGrade As Long
        Dim TotalGrade As Integer
        Dim WinFire As Integer
        Dim TotalsFire As Integer
        Dim TmpGd1 As Integer
        Dim TotalGrade2 As Integer
        Dim NewTempGrade As Integer
        Dim OwnerRoll As Integer


        ' Scans every day from 1 to 365, so StartWin ends as the latest day on which the loaded
        ' team appears as home or visitor. It stays 0 if the team has no games.
        For i = 1 To 365
            For j = 1 To ScheduleList(i).Count
                If ScheduleList(i).Item(j).Home = League.TeamLoaded Or ScheduleList(i).Item(j).Visitor = League.TeamLoaded Then
                    StartWin = i
                End If
            Next j
        Next i

        'Increases the number of days before the
        'owner says anything for 22 team leagues
        'are given a longer number of days as
        'they started later in the season

        If League.NumTeams >= 22 Then

            ' A later final game day sets the flags. Leagues of 22 or more teams need day 330 for
            ' GoodWinPct3 and day 342 for GoodWinPct. For example, a 22-team league whose team
            ' last plays on day 335 gets GoodWinPct3 True and GoodWinPct False.
            If StartWin >= 330 Then
                GoodWinPct3 = True
            Else
                GoodWinPct3 = False
            End If

            If StartWin >= 342 Then
                GoodWinPct = True
            Else
                GoodWinPct = False
            End If
        ElseIf League.NumTeams = 16 Then
            ' Exactly 16 teams uses 318 and 330. Every other size, including 17 to 21 teams, falls
            ' to the 306 and 318 thresholds below.
            If StartWin >= 318 Then
                GoodWinPct3 = True
            Else
                GoodWinPct3 = False
            End If

            If StartWin >= 330 Then
                GoodWinPct = True
            Else
                GoodWinPct = False
            End If
        Else
            If StartWin >= 306 Then
                GoodWinPct3 = True
            Else
                GoodWinPct3 = False
            End If

            If StartWin >= 318 Then
                GoodWinPct = True
            Else
                GoodWinPct = False
            End If
        End If

        ' Reuses StartWin to find the latest day from 306 to 352 that has any game.
        StartWin = 0
        For i = 306 To 352

            If ScheduleList(i).Count > 0 Then
                StartWin = i
            End If
        Next i
        ' The first game on that day decides Team1. The home side wins only on a strictly higher
        ' score, so a tie credits the visitor. Team1 later gets a full win grade and no win
        ' penalty.
        If ScheduleList(StartWin).Item(1).HomeScore > ScheduleList(StartWin).Item(1).VisitorScore Then
            Team1 = ScheduleList(StartWin).Item(1).Home
        Else
            Team1 = ScheduleList(StartWin).Item(1).Visitor
        End If

        TotalsFire = 0
        WinFire = 0
        StartSpend = 0
        TotalGrade2 = 0
        TotalGrade = 0
        StartSpend3 = 0
        sText = ""

        ' WinPct is held times 1000, so 250 means 0.25. Higher PlanWin values set stricter goals.
        ' A miss sets WinFire, the penalty of 1 to 5, and a met goal sets TotalGrade to 1. A
        ' PlanWin outside 0 to 5 leaves both at zero.
        With TeamList.Item(League.TeamLoaded)
            If .PlanWin = 0 Then       'minor rebuilding
                If .WinPct / 1000 < 0.12 Then
                    WinFire = 1
                ElseIf .WinPct / 1000 > 0.36 Then
                    TotalGrade = 1
                End If
            ElseIf .PlanWin = 1 Then    'rebuilding
                If .WinPct / 1000 < 0.12 Then
                    WinFire = 2
                ElseIf .WinPct / 1000 < 0.3 Then
                    WinFire = 1
                ElseIf .PlayoffSeed > 0 Then
                    TotalGrade = 1
                End If
            ElseIf .PlanWin = 2 Then   'playoff contender
                If .WinPct / 1000 < 0.12 Then
                    WinFire = 3
                ElseIf .WinPct / 1000 < 0.3 Then
                    WinFire = 2
                ElseIf .PlayoffSeed = 0 Then
                    WinFire = 1
                ElseIf (.PlayoffSeed > 0) And (.PlayoffSeed <= League.NumDivisions / 2) Then
                    TotalGrade = 1
                End If
            ElseIf .PlanWin = 3 Then  'one of best
                If .WinPct / 1000 < 0.12 Then
                    WinFire = 4
                ElseIf .WinPct / 1000 < 0.3 Then
                    WinFire = 3
                ElseIf .PlayoffSeed = 0 Then
                    WinFire = 2
                ElseIf (.PlayoffSeed > 0) And (.PlayoffSeed > League.NumDivisions / 2) Then
                    WinFire = 1
                ElseIf GoodWinPct3 = True Then
                    TotalGrade = 1
                End If
            ElseIf .PlanWin = 4 Then    'best
                If .WinPct / 1000 < 0.12 Then
                    WinFire = 4
                ElseIf .WinPct / 1000 < 0.3 Then
                    WinFire = 3
                ElseIf .PlayoffSeed = 0 Then
                    WinFire = 2
                ElseIf (.PlayoffSeed > 0) And (GoodWinPct3 = False) Then
                    WinFire = 1
                ElseIf GoodWinPct = True Then
                    TotalGrade = 1
                End If
            ' This plan has no branch that sets TotalGrade. Even a playoff team past GoodWinPct3
            ' takes WinFire 1, unless the Team1 override below clears it.
            ElseIf .PlanWin = 5 Then   'the best
                If .WinPct / 1000 < 0.12 Then
                    WinFire = 5
                ElseIf .WinPct / 1000 < 0.3 Then
                    WinFire = 4
                ElseIf .PlayoffSeed = 0 Then
                    WinFire = 3
                ElseIf (.PlayoffSeed > 0) And (GoodWinPct3 = False) Then
                    WinFire = 2
                ElseIf (.PlayoffSeed > 0) And (GoodWinPct3 = True) Then
                    WinFire = 1
                End If
            End If
        End With

        ' Applied after the plan checks, so it overrides any WinFire set above.
        If League.TeamLoaded = Team1 Then
            TotalGrade = 1
            WinFire = 0
        End If

        With TeamList.Item(League.TeamLoaded)

            ' StartSpend3 = 1 rewards payroll well under the plan's ceiling. StartSpend grades
            ' overspending from 1 to 5 in bands. Payroll between the two zones sets neither. For
            ' example, with a 100M cap under PlanSpend 0, 97M scores nothing and 108M gives
            ' StartSpend 2.
            If .PlanSpend = 0 Then
                If .TeamSalary <= League.SalaryCap - 5000000 Then
                    StartSpend3 = 1
                ElseIf .TeamSalary >= League.SalaryCap Then
                    If .TeamSalary <= League.SalaryCap + 5000000 Then
                        StartSpend = 1
                    ElseIf .TeamSalary <= League.SalaryCap + 10000000 Then
                        StartSpend = 2
                    ElseIf .TeamSalary <= League.SalaryCap + 15000000 Then
                        StartSpend = 3
                    ElseIf .TeamSalary <= League.SalaryCap + 20000000 Then
                        StartSpend = 4
                    Else
                        StartSpend = 5
                    End If
                End If
            ElseIf .PlanSpend = 1 Then
                If .TeamSalary <= League.SalaryCap Then
                    StartSpend3 = 1
                ' Payroll up to 2M over the cap is tolerated under this plan and scores neither a
                ' reward nor a penalty.
                ElseIf .TeamSalary >= League.SalaryCap + 2000000 Then
                    If .TeamSalary <= League.SalaryCap + 5000000 Then
                        StartSpend = 1
                    ElseIf .TeamSalary <= League.SalaryCap + 10000000 Then
                        StartSpend = 2
                    ElseIf .TeamSalary <= League.SalaryCap + 15000000 Then
                        StartSpend = 3
                    ElseIf .TeamSalary <= League.SalaryCap + 20000000 Then
                        StartSpend = 4
                    Else
                        StartSpend = 5
                    End If
                End If
            ElseIf .PlanSpend = 2 Then
                If .TeamSalary <= League.SalaryCap + 5000000 Then
                    StartSpend3 = 1
                ElseIf .TeamSalary >= League.SalaryCap + 7000000 Then
                    If .TeamSalary <= League.SalaryCap + 12000000 Then
                        StartSpend = 1
                    ElseIf .TeamSalary <= League.SalaryCap + 15000000 Then
                        StartSpend = 2
                    ElseIf .TeamSalary <= League.SalaryCap + 20000000 Then
                        StartSpend = 3
                    ElseIf .TeamSalary <= League.SalaryCap + 25000000 Then
                        StartSpend = 4
                    Else
                        StartSpend = 5
                    End If
                End If
            ElseIf .PlanSpend = 3 Then
                If .TeamSalary <= League.SalaryCap + 15000000 Then
                    StartSpend3 = 1
                ' Payroll exactly at cap plus 15M is caught by the reward test first, so this
                ' branch covers only payroll above that.
                ElseIf .TeamSalary >= League.SalaryCap + 15000000 Then
                    If .TeamSalary <= League.SalaryCap + 18000000 Then
                        StartSpend = 1
                    ElseIf .TeamSalary <= League.SalaryCap + 21000000 Then
                        StartSpend = 2
                    ElseIf .TeamSalary <= League.SalaryCap + 24000000 Then
                        StartSpend = 3
                    ElseIf .TeamSalary <= League.SalaryCap + 27000000 Then
                        StartSpend = 4
                    Else
                        StartSpend = 5
                    End If
                End If
            ElseIf .PlanSpend = 4 Then
                ' This plan is measured against the luxury cap rather than the salary cap.
                If .TeamSalary <= League.LuxuryCap - 5000000 Then
                    StartSpend3 = 1
                ElseIf .TeamSalary >= League.LuxuryCap Then
                    If .TeamSalary <= League.LuxuryCap + 5000000 Then
                        StartSpend = 1
                    ElseIf .TeamSalary <= League.LuxuryCap + 10000000 Then
                        StartSpend = 2
                    ElseIf .TeamSalary <= League.LuxuryCap + 15000000 Then
                        StartSpend = 3
                    ElseIf .TeamSalary <= League.LuxuryCap + 20000000 Then
                        StartSpend = 4
                    Else
                        StartSpend = 5
                    End If
                End If
            ' The top spending plan never rewards or penalizes payroll. A PlanSpend outside 0 to 5
            ' also leaves both at zero.
            ElseIf .PlanSpend = 5 Then
                StartSpend3 = 0
                StartSpend = 0
            End If

        End With

        ' Rewards can total at most 2. Penalties can reach 10 before the patience roll.
        TotalGrade2 = TotalGrade + StartSpend3
        TotalsFire = WinFire + StartSpend
        NewTempGrade = 0

        ' Runs only when the GM is also coach 1 and the team index is 32 or less. Otherwise
        ' NewTempGrade stays 0.
        If TeamList.Item(League.TeamLoaded).GMID = TeamList.Item(League.TeamLoaded).GetCoachID(1) And League.TeamLoaded <= 32 Then
            TempGrade = 0
            For j = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
                ' Sums the Credits of every current player. The sum is then averaged per player
                ' and divided again by wins. Zero players or zero wins skip the matching division.
                TempGrade = TempGrade + PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(j)).Credits
            Next j

            If TeamList.Item(League.TeamLoaded).NumPlayers > 0 Then
                TempGrade = Int(TempGrade / TeamList.Item(League.TeamLoaded).NumPlayers)
            End If
            If TeamList.Item(League.TeamLoaded).Wins > 0 Then
                TempGrade = Int(TempGrade / TeamList.Item(League.TeamLoaded).Wins)
            End If

            ' Thresholds scale by 30/NumTeams. A 30-team league uses 25, 30, 35, 40, 45 and 55,
            ' and a 15-team league doubles them. The result ranges from -2 to +4 and is subtracted
            ' from the net grade later, so a high credits-per-win figure counts against the GM.
            If TempGrade < 25 * (30 / League.NumTeams) Then
                NewTempGrade = NewTempGrade - 2
            ElseIf TempGrade < 30 * (30 / League.NumTeams) Then
                NewTempGrade = NewTempGrade - 1
            ElseIf TempGrade < 35 * (30 / League.NumTeams) Then
                NewTempGrade = NewTempGrade
            ElseIf TempGrade < 40 * (30 / League.NumTeams) Then
                NewTempGrade = NewTempGrade + 1
            ElseIf TempGrade < 45 * (30 / League.NumTeams) Then
                NewTempGrade = NewTempGrade + 2
            ElseIf TempGrade < 55 * (30 / League.NumTeams) Then
                NewTempGrade = NewTempGrade + 3
            ElseIf TempGrade >= 55 * (30 / League.NumTeams) Then
                NewTempGrade = NewTempGrade + 4
            End If

            ' Team1 is exempt from the credits adjustment, as it is from the win penalty.
            If League.TeamLoaded = Team1 Then
                NewTempGrade = 0
            End If


        End If

        ' OwnerRoll is a whole number from 1 to 10.
        OwnerRoll = CInt(Int(10 * Rnd()) + 1)

        ' Greater patience makes halving the penalty more likely. Patience 1 halves only on a roll
        ' of 10, and patience 2, 3, 4 and 5 halve on 20, 40, 60 and 80 percent of rolls. Int
        ' truncates, so a penalty of 5 becomes 2. Other patience values never halve.
        If TeamList.Item(League.TeamLoaded).OwnerPatience = 1 Then
            If OwnerRoll < 10 Then
                TotalsFire = TotalsFire
            Else
                TotalsFire = Int(TotalsFire * 0.5)
            End If
        ElseIf TeamList.Item(League.TeamLoaded).OwnerPatience = 2 Then
            If OwnerRoll <= 8 Then
                TotalsFire = TotalsFire
            Else
                TotalsFire = Int(TotalsFire * 0.5)
            End If
        ElseIf TeamList.Item(League.TeamLoaded).OwnerPatience = 3 Then
            If OwnerRoll <= 6 Then
                TotalsFire = TotalsFire
            Else
                TotalsFire = Int(TotalsFire * 0.5)
            End If
        ElseIf TeamList.Item(League.TeamLoaded).OwnerPatience = 4 Then
            If OwnerRoll <= 4 Then
                TotalsFire = TotalsFire
            Else
                TotalsFire = Int(TotalsFire * 0.5)
            End If
        ElseIf TeamList.Item(League.TeamLoaded).OwnerPatience = 5 Then
            If OwnerRoll <= 2 Then
                TotalsFire = TotalsFire
            Else
                TotalsFire = Int(TotalsFire * 0.5)
            End If
        End If

        ' A positive net grade lowers FireRating and a negative one raises it. For example,
        ' TotalGrade2 1, TotalsFire 3 and NewTempGrade 0 give -2, so FireRating goes up by 2.
        TmpGd1 = TotalGrade2 - TotalsFire - NewTempGrade
        ' With firing disabled, FireRating is left untouched and the owner is always treated as
        ' happy.
        If League.CanBeFired = True Then
            NonPlayerList.Item(UserLoaded).FireRating = NonPlayerList.Item(UserLoaded).FireRating - TmpGd1
            ' FireRating is floored at 0, so good seasons cannot bank credit below zero. A rating
            ' of 4 or more after this meeting makes the owner unhappy.
            If NonPlayerList.Item(UserLoaded).FireRating < 0 Then
                NonPlayerList.Item(UserLoaded).FireRating = 0
            End If
            If NonPlayerList.Item(UserLoaded).FireRating >= 4 Then
                OwnerHappy = False
            Else
                OwnerHappy = True
            End If
        Else
            OwnerHappy = True
        End If

        ' The StartSpend3 and TotalGrade tests always hold, so only whether StartSpend and WinFire
        ' are zero picks the message. This first branch offers a return even when OwnerHappy is
        ' False.
        If StartSpend3 >= 0 And TotalGrade >= 0 And StartSpend = 0 And WinFire = 0 Then

            sText = "Well you met or exceeded the goals we talked about at the beginning of the season so I can't ask for much more than that."
            sText &= " Would you like to come back for another season?"
        ElseIf StartSpend > 0 And TotalGrade >= 0 And WinFire = 0 Then

            sText = "Well despite spending more than we had agreed upon you did a good job at least in terms of putting the quality team out there I expected."
            If OwnerHappy = True Then
                sText &= " Would you like to come back for another season?"
            Else
                sText &= " However, I think it's time we find a new GM."
            End If
        ElseIf StartSpend3 >= 0 And WinFire > 0 And StartSpend = 0 Then

            sText = "Well you did manage to at least stick to our agreed upon budget even though the team you put out there did not live up to what I was expecting."
            If OwnerHappy = True Then
                sText &= " Still, I'm willing to give you some more time. Would you like to return as GM?"
            Else
                sText &= " I think because of that we need to find ourselves a new GM."
            End If
        ElseIf StartSpend > 0 And WinFire > 0 Then

            sText = "Well you failed to put out there the team you told me you would and you spent more than we agreed upon. I can't say I'm pleased with that."
            If OwnerHappy = True Then
                sText &= " Despite all of that I'm willing to let you keep your job if you want to."
            Else
                sText &= " In fact after that performance I don't see why you should keep your job."
            End If
        End If


        Return sText

    End Function

End Class
