' Loads draft-pool rookies from the save's DraftPool.rkf file, derives their current ratings and a
' Credits value, and moves current ratings toward potential. ImportRookieData turns each Rookies
' row into a clsRookie and appends it to RookieList. Index 1 of each rating holds the plain column
' and index 2 holds the _POT column. RookieRatings sets depth-chart flags and caps potentials. It
' then overwrites most index-1 ratings with randomly scaled potentials, applies floors, and
' estimates Credits from per-game production formulas. DevelopPlayer closes part of each rating's
' gap to potential, scaled by Experience and one shared random swing.
Imports DAO
Partial Public Class CRookieGen
    Private Sub RookieRatings(ByVal oRookie As clsRookie)
        Dim scoreBase, shotPct, assistValue, blockValue, missedShotValue, pointsValue, reboundValue, stealValue, turnoverValue, foulValue As Double
        Dim factor(2) As Double
        Dim defenseBonus As Short
        Dim level, roll As Short
        Dim credits As Integer
        With oRookie
            ' Point guard eligibility: position 1, or position 2 with handling potential at least
            ' 50, or any position with handling potential at least 65.
            If .Position = 1 Or (.Position = 2 And .GetHandling(2) >= 50) Or .GetHandling(2) >= 65 Then .DepthPG = True Else .DepthPG = False
            ' Shooting guard: position 2, or handling potential at least 50 with height 72 to 80
            ' and a perimeter preference of at least 5.
            If .Position = 2 Or ((.GetHandling(2) >= 50 And .Height > 71) And .Height < 81 And .GetPrefPerim(1) >= 5) Then .DepthSG = True Else .DepthSG = False
            ' Small forward: position 3, or any position above 1 with height over 75 and either
            ' handling potential at least 45 or jumper plus perimeter preference at least 45.
            If .Position = 3 Or (.Height > 75 And (.GetHandling(2) >= 45 Or (.GetPrefJumper(1) + .GetPrefPerim(1)) >= 45) And .Position > 1) Then .DepthSF = True Else .DepthSF = False
            If .Position = 4 Or (.Height > 79 And .Weight >= 215 And .Position > 2) Then .DepthPF = True Else .DepthPF = False
            If .Position = 5 Or (.Height > 81 And .Weight >= 220 And .Position > 2) Then .DepthC = True Else .DepthC = False
            ' Potentials are capped at 99 before they are used below to derive current ratings and
            ' the credit formulas.
            If .GetPassing(2) >= 100 Then .SetPassing(99, 2)
            If .GetOReb(2) >= 100 Then .SetOReb(99, 2)
            If .GetDReb(2) >= 100 Then .SetDReb(99, 2)
            If .GetBlock(2) >= 100 Then .SetBlock(99, 2)
            If .GetSteal(2) >= 100 Then .SetSteal(99, 2)
            If .GetHandling(2) >= 100 Then .SetHandling(99, 2)
            ' A roll of 1 to 100 picks a band, and lower rolls give larger factors. For example, a
            ' roll of 37 gives 0.95 and 0.55. factor(1) scales shooting percentages whole, while
            ' factor(2) scales only the part of a rating above 30.
            roll = Int(100 * Rnd()) + 1
            If roll <= 5 Then
                factor(1) = 0.99
                factor(2) = 0.75
            ElseIf roll <= 10 Then
                factor(1) = 0.98
                factor(2) = 0.7
            ElseIf roll <= 20 Then
                factor(1) = 0.97
                factor(2) = 0.65
            ElseIf roll <= 30 Then
                factor(1) = 0.96
                factor(2) = 0.6
            ElseIf roll <= 40 Then
                factor(1) = 0.95
                factor(2) = 0.55
            ElseIf roll <= 50 Then
                factor(1) = 0.94
                factor(2) = 0.45
            ElseIf roll <= 60 Then
                factor(1) = 0.93
                factor(2) = 0.35
            ElseIf roll <= 70 Then
                factor(1) = 0.92
                factor(2) = 0.25
            ElseIf roll <= 85 Then
                factor(1) = 0.91
                factor(2) = 0.15
            Else
                factor(1) = 0.9
                factor(2) = 0.1
            End If
            ' Example: an FGD potential of 60 with factor(1) 0.95 gives Int(57.0) = 57.
            .SetFGD(Int(.GetFGD(2) * factor(1)), 1)
            .SetFGI(Int(.GetFGI(2) * factor(1)), 1)
            .SetFGJ(Int(.GetFGJ(2) * factor(1)), 1)
            .SetFT(Int(.GetFT(2) * factor(1)), 1)
            .SetFG3(Int(.GetFG3(2) * factor(1)), 1)
            ' Example: a scoring potential of 80 with factor(2) 0.55 gives 30 + Int(27.5) = 57. A
            ' potential under 30 yields a value under 30, which the floor loop below raises.
            .SetScoring(30 + Int((.GetScoring(2) - 30) * factor(2)), 1)
            .SetPassing(30 + Int((.GetPassing(2) - 30) * factor(2)), 1)
            ' Handling and draw foul scale the whole potential by factor(1) minus 0.2, a
            ' multiplier from 0.70 to 0.79. Handling gets an immediate 30 floor, but draw foul has
            ' none.
            .SetHandling(Int(.GetHandling(2) * (factor(1) - 0.2)), 1)
            If .GetHandling(1) < 30 Then .SetHandling(30, 1)
            .SetOReb(30 + Int((.GetOReb(2) - 30) * factor(2)), 1)
            .SetDReb(30 + Int((.GetDReb(2) - 30) * factor(2)), 1)
            .SetBlock(30 + Int((.GetBlock(2) - 30) * factor(2)), 1)
            .SetSteal(30 + Int((.GetSteal(2) - 30) * factor(2)), 1)
            .SetDefender(30 + Int((.GetDefender(2) - 30) * factor(2)), 1)
            .SetDiscipline(30 + Int((.GetDiscipline(2) - 30) * factor(2)), 1)
            .SetDrawFoul(Int(.GetDrawFoul(2) * (factor(1) - 0.2)), 1)
            .SetBballIQ(30 + Int((.GetBballIQ(2) - 30) * factor(2)), 1)
            ' Floors both current and potential at 30 for ten ratings. This runs after the current
            ' values are derived, so the credit formulas below see potentials of at least 30.
            For level = 1 To 2
                If .GetScoring(level) < 30 Then .SetScoring(30, level)
                If .GetPassing(level) < 30 Then .SetPassing(30, level)
                If .GetHandling(level) < 30 Then .SetHandling(30, level)
                If .GetOReb(level) < 30 Then .SetOReb(30, level)
                If .GetDReb(level) < 30 Then .SetDReb(30, level)
                If .GetSteal(level) < 30 Then .SetSteal(30, level)
                If .GetBlock(level) < 30 Then .SetBlock(30, level)
                If .GetDefender(level) < 30 Then .SetDefender(30, level)
                If .GetDiscipline(level) < 30 Then .SetDiscipline(30, level)
                If .GetBballIQ(level) < 30 Then .SetBballIQ(30, level)
            Next level
            ' Minimum inside and jumper percentages depend on position: 45/35 for positions up to
            ' 3, and 50/33 above.
            If .Position <= 3 Then
                If .GetFGI(1) < 45 Then .SetFGI(45, 1)
                If .GetFGJ(1) < 35 Then .SetFGJ(35, 1)
            Else
                If .GetFGI(1) < 50 Then .SetFGI(50, 1)
                If .GetFGJ(1) < 33 Then .SetFGJ(33, 1)
            End If
            ' Copies current shot preferences into the potential slot so both indices agree.
            .SetPrefDrive(.GetPrefDrive(1), 2)
            .SetPrefDunk(.GetPrefDunk(1), 2)
            .SetPrefJumper(.GetPrefJumper(1), 2)
            .SetPrefPerim(.GetPrefPerim(1), 2)
            .SetPrefPost(.GetPrefPost(1), 2)
            credits = 0
            ' Roll is reused as a swing from -10 to 9, applied later as a percentage adjustment to
            ' credits.
            roll = Int(Rnd() * 20) - 10
            scoreBase = (.GetScoring(2) - 20) / 4
            ' Blends each shot type's percentage by its preference weight. Drive preference is
            ' split evenly between inside and jumper shots.
            shotPct = .GetFGD(1) / 100 * .GetPrefDunk(1) + .GetFGI(1) / 100 * (.GetPrefPost(1) + .GetPrefDrive(1) / 2) + .GetFGJ(1) / 100 * (.GetPrefJumper(1) + .GetPrefDrive(1) / 2) + .GetFG3(1) / 100 * .GetPrefPerim(1)
            ' Each value maps a potential from 30 to 100 onto 0 to a fixed maximum. For example,
            ' scoring 80 gives 50/70*30, about 21.4.
            pointsValue = (.GetScoring(2) - 30) / 70 * 30
            assistValue = (.GetPassing(2) - 30) / 70 * 11
            reboundValue = (.GetOReb(2) - 30) / 70 * 4.5 + (.GetDReb(2) - 30) / 70 * 11
            blockValue = (.GetBlock(2) - 30) / 70 * 3.5
            stealValue = (.GetSteal(2) - 30) / 70 * 2.5
            ' Turnovers are assists divided by a handling term. The 30 floor on handling keeps the
            ' divisor positive: handling 99 divides by 4.5, while handling 30 divides by about
            ' 0.064, multiplying assists by about 15.6.
            turnoverValue = assistValue / ((.GetHandling(2) - 29) / 70 * 4.5)
            ' Estimates free-throw chances from scoring and draw foul, then weights them by the
            ' missed free-throw fraction.
            foulValue = (100 - .GetFT(1)) / 100 * ((.GetScoring(2) - 20) * 0.06 + .GetDrawFoul(1) * 0.22)
            ' Penalty for missed field goals: the miss fraction of the blended percentage times
            ' scoreBase.
            missedShotValue = (100 - shotPct) / 100 * scoreBase
            If .GetDefender(2) >= 85 Then
                defenseBonus = 150
            Else
                defenseBonus = 0
            End If
            ' Nets the per-game values, multiplies by 82, truncates, and adds 150 for a defender
            ' potential of 85 or more.
            credits = Int((pointsValue + assistValue + reboundValue + stealValue + blockValue - turnoverValue - foulValue - missedShotValue) * 82) + defenseBonus
            ' Example: 1000 credits with a swing of -4 gives Int(960) = 960.
            credits = Int(credits * (1 + (roll / 100)))
            ' Zero or negative results become 1, so Credits is always positive.
            If credits <= 0 Then credits = 1
            .Credits = credits
        End With
    End Sub
    ''' <summary>
    ''' Each current rating gains Int(gap * (0.1 + 0.05*Experience + swing/100)) toward its
    ''' potential, with one swing from -10 to 9 shared by all ratings. Example: Experience 2 and
    ''' swing 3 give 0.23, so FGD 50 with potential 70 becomes 50 + Int(4.6) = 54. No clamps apply,
    ''' so a rating above its potential moves down.
    ''' </summary>
    Public Sub DevelopPlayer(ByVal oRookie As clsRookie)
        Dim swing As Short = Int((Rnd() * 20) - 10)
        Dim i As Integer
        With oRookie
            .SetFGD(.GetFGD(1) + Int((.GetFGD(2) - .GetFGD(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetFGI(.GetFGI(1) + Int((.GetFGI(2) - .GetFGI(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetFGJ(.GetFGJ(1) + Int((.GetFGJ(2) - .GetFGJ(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetFT(.GetFT(1) + Int((.GetFT(2) - .GetFT(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetFG3(.GetFG3(1) + Int((.GetFG3(2) - .GetFG3(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetScoring(.GetScoring(1) + Int((.GetScoring(2) - .GetScoring(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetPassing(.GetPassing(1) + Int((.GetPassing(2) - .GetPassing(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetHandling(.GetHandling(1) + Int((.GetHandling(2) - .GetHandling(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetOReb(.GetOReb(1) + Int((.GetOReb(2) - .GetOReb(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetDReb(.GetDReb(1) + Int((.GetDReb(2) - .GetDReb(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetBlock(.GetBlock(1) + Int((.GetBlock(2) - .GetBlock(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetSteal(.GetSteal(1) + Int((.GetSteal(2) - .GetSteal(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetDefender(.GetDefender(1) + Int((.GetDefender(2) - .GetDefender(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetDiscipline(.GetDiscipline(1) + Int((.GetDiscipline(2) - .GetDiscipline(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetDrawFoul(.GetDrawFoul(1) + Int((.GetDrawFoul(2) - .GetDrawFoul(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            .SetBballIQ(.GetBballIQ(1) + Int((.GetBballIQ(2) - .GetBballIQ(1)) * (0.1 + (0.05 * .Experience) + (swing / 100))), 1)
            i = 0
        End With
    End Sub
    ''' <summary>
    ''' Reads every row of the Rookies table and appends a fully populated clsRookie per row to
    ''' RookieList, advancing the progress popup as it goes.
    ''' </summary>
    Private Sub ImportRookieData()
        Dim db As Database
        Dim o As New clsRookie
        ' Opens the save's draft pool file exclusively and read-only through DAO.
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DraftPool.rkf", True, True)
        ' The Finally block closes the database and releases the COM object even if a field read
        ' throws partway through.
        Try
        Dim rs As Recordset
        rs = db.OpenRecordset("SELECT * FROM Rookies")
        Do Until rs.EOF
            ' A fresh object per row keeps each list entry distinct.
            o = New clsRookie
            With o
                .SetFirstName(rs.Fields("FirstName").Value)
                .SetLastName(rs.Fields("LastName").Value)
                ' Photos: a 20% chance draws from numbers 500 to 499+WhiteEnd, otherwise from 1 to
                ' BlackEnd. Numbers are zero-padded to three digits, and default.jpg is used when
                ' the range count is zero.
                If Rand(1, 100) <= 20 Then
                    If WhiteEnd > 0 Then .SetPhoto(Format(Rand(500, 499 + WhiteEnd), "000") & ".jpg") Else .SetPhoto("default.jpg")
                Else
                    If BlackEnd > 0 Then .SetPhoto(Format(Rand(1, BlackEnd), "000") & ".jpg") Else .SetPhoto("default.jpg")
                End If
                .Position = rs.Fields("Position").Value
                .Height = rs.Fields("Height").Value
                .SetDisplayHeight(rs.Fields("DisplayHeight").Value)
                .Weight = rs.Fields("Weight").Value
                ' Rank and Credits start at zero.
                .Rank = 0
                .LastRank = 0
                .Credits = 0
                .Country = 1
                .SetCollege(rs.Fields("College").Value)
                ' Experience is age minus 18, capped at 4. Age 21 gives 3 and age 23 gives 4.
                ' There is no lower bound.
                .Experience = rs.Fields("Age").Value - 18
                If .Experience > 4 Then .Experience = 4
                .Age = rs.Fields("Age").Value
                .Consistency = rs.Fields("Consistency").Value
                .Greed = rs.Fields("Greed").Value
                .Loyalty = rs.Fields("Loyalty").Value
                .PlayForWinner = rs.Fields("PlayForWinner").Value
                .Personality = rs.Fields("Personality").Value
                .Durability = rs.Fields("Durability").Value
                .WorkEthic = rs.Fields("WorkEthic").Value
                .Popularity = rs.Fields("Popularity").Value
                .PlayingTime = rs.Fields("PlayingTime").Value
                ' Shot preferences are written to both indices with the same value.
                .SetPrefDunk(rs.Fields("Dunk").Value, 1)
                .SetPrefDunk(rs.Fields("Dunk").Value, 2)
                .SetPrefDrive(rs.Fields("Drive").Value, 1)
                .SetPrefDrive(rs.Fields("Drive").Value, 2)
                .SetPrefPost(rs.Fields("Post").Value, 1)
                .SetPrefPost(rs.Fields("Post").Value, 2)
                .SetPrefJumper(rs.Fields("Jumper").Value, 1)
                .SetPrefJumper(rs.Fields("Jumper").Value, 2)
                .SetPrefPerim(rs.Fields("Three").Value, 1)
                .SetPrefPerim(rs.Fields("Three").Value, 2)
                ' Plain rating columns fill index 1, and the _POT columns fill index 2.
                .SetFGD(rs.Fields("FGD").Value, 1)
                .SetFGI(rs.Fields("FGI").Value, 1)
                .SetFGJ(rs.Fields("FGJ").Value, 1)
                .SetFT(rs.Fields("FT").Value, 1)
                .SetFG3(rs.Fields("FG3").Value, 1)
                .SetScoring(rs.Fields("Scoring").Value, 1)
                .SetPassing(rs.Fields("Passing").Value, 1)
                .SetHandling(rs.Fields("Handling").Value, 1)
                .SetOReb(rs.Fields("OReb").Value, 1)
                .SetDReb(rs.Fields("DReb").Value, 1)
                .SetBlock(rs.Fields("Block").Value, 1)
                .SetSteal(rs.Fields("Steal").Value, 1)
                .SetDrawFoul(rs.Fields("DrawFoul").Value, 1)
                .SetDefender(rs.Fields("Defender").Value, 1)
                .SetDiscipline(rs.Fields("Discipline").Value, 1)
                .SetBballIQ(rs.Fields("BBallIQ").Value, 1)
                .SetFGD(rs.Fields("FGD_POT").Value, 2)
                .SetFGI(rs.Fields("FGI_POT").Value, 2)
                .SetFGJ(rs.Fields("FGJ_POT").Value, 2)
                .SetFT(rs.Fields("FT_POT").Value, 2)
                .SetFG3(rs.Fields("FG3_POT").Value, 2)
                .SetScoring(rs.Fields("Scoring_POT").Value, 2)
                .SetPassing(rs.Fields("Passing_POT").Value, 2)
                .SetHandling(rs.Fields("Handling_POT").Value, 2)
                .SetOReb(rs.Fields("OReb_POT").Value, 2)
                .SetDReb(rs.Fields("DReb_POT").Value, 2)
                .SetBlock(rs.Fields("Block_POT").Value, 2)
                .SetSteal(rs.Fields("Steal_POT").Value, 2)
                .SetDrawFoul(rs.Fields("DrawFoul_POT").Value, 2)
                .SetDefender(rs.Fields("Defender_POT").Value, 2)
                .SetDiscipline(rs.Fields("Discipline_POT").Value, 2)
                .SetBballIQ(rs.Fields("BBallIQ_POT").Value, 2)
                ' A null MPG zeroes all seven per-game stats. Otherwise the six other columns are
                ' read as they are.
                If IsDBNull(rs.Fields("MPG").Value) Then
                    .MPG = 0
                    .PPG = 0
                    .APG = 0
                    .RPG = 0
                    .BPG = 0
                    .SPG = 0
                    .TOPG = 0
                Else
                    .MPG = rs.Fields("MPG").Value
                    .PPG = rs.Fields("PPG").Value
                    .APG = rs.Fields("APG").Value
                    .RPG = rs.Fields("RPG").Value
                    .BPG = rs.Fields("BPG").Value
                    .SPG = rs.Fields("SPG").Value
                    .TOPG = rs.Fields("TOPG").Value
                End If
                ' Shooting and foul averages always start at zero regardless of the file.
                .FPG = 0
                .FGAPG = 0
                .FGPercent = 0
                .FTPercent = 0
                .FG3Percent = 0
                .FG3APG = 0
                ' IDs follow list order: with three entries already present, the new rookie gets
                ' 4.
                o.RookieID = RookieList.Count + 1
                RookieList.Add(o)
                ' Advances the progress counter and bar once per imported row.
                iIncrements += 1
                frmPopup.MoveBar()
            End With
            ' Advancing the recordset here is what lets the loop reach EOF.
            rs.MoveNext()
        Loop
        Finally
        ' Closes the file, then releases the DAO COM reference.
        db.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
        End Try
    End Sub
End Class
