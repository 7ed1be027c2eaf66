' Rebuilds the league with made-up identities: each player whose first name is not "rookie" gets a
' fresh random team placement, age, country, personal traits, size, name, college, photo and
' rating adjustments, and each non-human entry in NonPlayerList gets a new US name and photo.
' Names, colleges and country names come from tables in the setup database, which FictionalPlayers
' opens once, queries through the shared rs recordset, and closes after both passes. Team
' placement uses three per-team counters so each position group is spread across teams under a
' cap, and players who cannot be placed, or whose first scoring rating is 35 or lower, are left
' with TeamID 0 and an empty contract. Within each player the order matters: ratings are jittered
' first, depth-chart flags are then derived from the jittered values and the newly drawn height
' and weight, and only after that are ratings clamped.
Option Strict Off
Option Explicit On
Imports System.Math
Module modFictPlayers
	''' <summary>
	''' Shared DAO connection for the whole run; it is opened at the start of FictionalPlayers and
	''' closed only after both passes, so every lookup in between depends on it.
	''' </summary>
	Private db As DAO.Database
	''' <summary>
	''' One recordset variable is reused for every query; each use is closed and released before the
	''' variable is reassigned, so only one recordset is open at a time.
	''' </summary>
	Private rs As DAO.Recordset
	Private dbfile As String

	Public Sub FictionalPlayers()
        ' qq counts placement attempts and also holds table record counts; x holds the drawn team,
        ' every random roll, and the rating-slot index in the clamp loops.
        Dim qq, x, j As Short
        Dim oka, doit As Boolean
        ' Per-team counters indexed by team number 1..32, with index 0 unused: ctpg counts placed
        ' players of positions 1-2, ctsg positions 3-4, and ctpf position 5, enforcing caps of 5,
        ' 5 and 3 per team.
        Dim ctpg(32), ctsg(32), ctpf(32) As Short

        For j = 1 To 32
            ctpg(j) = 0
            ctsg(j) = 0
            ctpf(j) = 0
        Next j

        dbfile = My.Application.Info.DirectoryPath & "\setup\default.dat"
        ' OpenDatabase's second and third arguments open the file exclusively and read-only; this
        ' routine only reads name, college and country rows from it.
        db = DAODBEngine_definst.OpenDatabase(dbfile, True, True)
        For j = 1 To PlayerList.Count
            With PlayerList.Item(j)
                ' A player whose first name is exactly "rookie" skips everything below and keeps
                ' all current data.
                If .GetFirstName <> "rookie" Then
                    ' Only players on team ids 1..499 are placed or released here; any other
                    ' TeamID, such as 0, keeps its team and contract but still gets the attribute
                    ' redraw below.
                    If .TeamID > 0 And .TeamID < 500 Then
                        ' A Scoring(1) above 35 keeps the player on a new random team; 35 or lower
                        ' sends him to the Else branch, which sets TeamID 0 and clears the
                        ' contract.
                        If .GetScoring(1) > 35 Then
                            oka = False
                            qq = 0
                            Do While oka = False
                                qq = qq + 1
                                ' Draws a team in 1..NumTeams; for example, with 30 teams and
                                ' Rnd() = 0.5, Int(15) + 1 gives team 16.
                                x = (Int(Rnd() * League.NumTeams) + 1)
                                ' A draw that lands on a team whose group is full leaves oka
                                ' False, and the loop draws again.
                                If .Position <= 2 Then
                                    If ctpg(x) < 5 Then
                                        oka = True
                                        ctpg(x) = ctpg(x) + 1
                                    End If
                                ElseIf .Position <= 4 Then
                                    If ctsg(x) < 5 Then
                                        oka = True
                                        ctsg(x) = ctsg(x) + 1
                                    End If
                                ElseIf .Position = 5 Then
                                    If ctpf(x) < 3 Then
                                        oka = True
                                        ctpf(x) = ctpf(x) + 1
                                    End If
                                End If

                                If oka = True Then
                                    .TeamID = x
                                End If

                                ' After more than 1000 draws with no open slot, the player is
                                ' released as in the Else branch. This also happens for any
                                ' position outside 1..5, since no branch accepts it. DoEvents lets
                                ' the UI process messages. The For loop below reuses qq, but oka
                                ' is already True, so the Do loop still exits.
                                If qq > 1000 Then
                                    System.Windows.Forms.Application.DoEvents()
                                    oka = True
                                    .TeamID = 0
                                    .ContractValue = 0
                                    .ContractYears = 0
                                    .ContractYearsLeft = 0
                                    ' Zeroes all seven contract-year slots.
                                    For qq = 1 To 7
                                        .SetContractYear(0, qq)
                                    Next qq
                                    .Exception = False
                                    .BirdYears = 0
                                    .CanBeExtended = False
                                    .RookieOptionAvailable = False
                                End If
                            Loop
                        Else
                            .TeamID = 0
                            .ContractValue = 0
                            .ContractYears = 0
                            .ContractYearsLeft = 0
                            For qq = 1 To 7
                                .SetContractYear(0, qq)
                            Next qq
                            .Exception = False
                            .BirdYears = 0
                            .CanBeExtended = False
                            .RookieOptionAvailable = False
                        End If
                    End If

                    doit = False
                    'EQUATE TO RANDOMIZE EACH ATTRIBUTE OF EACH PLAYER
                    x = Int(Rnd() * 3) - 1
                    ' Age shifts by -1, 0 or +1, then is floored at 19; for example, 19 with x =
                    ' -1 gives 18, which is raised back to 19.
                    .Age = .Age + x
                    If .Age <= 19 Then .Age = 19


                    ' Country 1 is kept as-is; any other country is redrawn uniformly in 2..26, so
                    ' non-US players can change nationality but never become country 1.
                    If .Country > 1 Then .Country = (Int(Rnd() * 25) + 2)

                    ' Each trait uses the same pattern: a roll of 1..100 picks a band, and a
                    ' second roll picks a value inside it. For Consistency, 2% get 1-20, 3% 21-40,
                    ' 13% 41-60, 67% 61-80 and 15% 80-99, because the top band Int(Rnd*20+80)
                    ' spans 80..99.
                    x = Int(100 * Rnd() + 1)
                    If x <= 2 Then
                        .Consistency = Int(Rnd() * 20 + 1)
                    ElseIf x <= 5 Then
                        .Consistency = Int(Rnd() * 20 + 21)
                    ElseIf x <= 18 Then
                        .Consistency = Int(Rnd() * 20 + 41)
                    ElseIf x <= 85 Then
                        .Consistency = Int(Rnd() * 20 + 61)
                    Else
                        .Consistency = Int(Rnd() * 20 + 80)
                    End If
                    ' Durability bands: 1% 1-20, 4% 21-40, 15% 41-60, 50% 61-80, 30% 80-99.
                    x = Int(100 * Rnd() + 1)
                    If x <= 1 Then
                        .Durability = Int(Rnd() * 20 + 1)
                    ElseIf x <= 5 Then
                        .Durability = Int(Rnd() * 20 + 21)
                    ElseIf x <= 20 Then
                        .Durability = Int(Rnd() * 20 + 41)
                    ElseIf x <= 70 Then
                        .Durability = Int(Rnd() * 20 + 61)
                    Else
                        .Durability = Int(Rnd() * 20 + 80)
                    End If
                    ' Greed is split 10/20/40/20/10 percent across the five bands, so the middle
                    ' band 41-60 is the most common.
                    x = Int(100 * Rnd() + 1)
                    If x <= 10 Then
                        .Greed = Int(Rnd() * 20 + 1)
                    ElseIf x <= 30 Then
                        .Greed = Int(Rnd() * 20 + 21)
                    ElseIf x <= 70 Then
                        .Greed = Int(Rnd() * 20 + 41)
                    ElseIf x <= 90 Then
                        .Greed = Int(Rnd() * 20 + 61)
                    Else
                        .Greed = Int(Rnd() * 20 + 80)
                    End If
                    ' Height is in inches and is passed to SetDisplayHeight as feet-inches; for
                    ' example, 77 gives Int(77/12) = 6 and 77 - 72 = 5, so "6-5". For position 1,
                    ' a roll of 1 gives 65-68 in and 145-164 lb, rolls of 95-100 give 76-78 in and
                    ' 175-214 lb, and all other rolls give 71-76 in and 155-194 lb.
                    If .Position = 1 Then 'Height/Weight
                        x = (Int(Rnd() * 100) + 1)
                        If x = 1 Then
                            .Height = (Int(Rnd() * 4) + 65)
                            .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                            .Weight = Int(Rnd() * 20) + 145
                        ElseIf x >= 95 Then
                            .Height = Int(Rnd() * 3) + 76
                            .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                            .Weight = Int(Rnd() * 40) + 175
                        Else
                            .Height = Int(Rnd() * 6) + 71
                            .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                            .Weight = Int(Rnd() * 40) + 155
                        End If
                    ' Position 2 gets 74-80 in and 185-224 lb, position 3 gets 77-82 in and
                    ' 195-234 lb, and position 4 gets 80-83 in and 215-254 lb; positions outside
                    ' 1..5 keep their existing height and weight.
                    ElseIf .Position = 2 Then
                        .Height = Int(Rnd() * 7) + 74
                        .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                        .Weight = Int(Rnd() * 40) + 185
                    ElseIf .Position = 3 Then
                        .Height = Int(Rnd() * 6) + 77
                        .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                        .Weight = Int(Rnd() * 40) + 195
                    ElseIf .Position = 4 Then
                        .Height = Int(Rnd() * 4) + 80
                        .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                        .Weight = Int(Rnd() * 40) + 215
                    ElseIf .Position = 5 Then
                        ' Position 5: rolls 1-2 of 10 (20%) give 81-89 in and 265-304 lb; the rest
                        ' get 81-83 in and 245-284 lb.
                        x = Int(Rnd() * 10) + 1
                        If x <= 2 Then
                            .Height = Int(Rnd() * 9) + 81
                            .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                            .Weight = Int(Rnd() * 40) + 265
                        Else
                            .Height = Int(Rnd() * 3) + 81
                            .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                            .Weight = Int(Rnd() * 40) + 245
                        End If
                    End If

                    ' Loyalty uses the same 10/20/40/20/10 split as Greed.
                    x = Int(100 * Rnd() + 1)
                    If x <= 10 Then
                        .Loyalty = Int(Rnd() * 20 + 1)
                    ElseIf x <= 30 Then
                        .Loyalty = Int(Rnd() * 20 + 21)
                    ElseIf x <= 70 Then
                        .Loyalty = Int(Rnd() * 20 + 41)
                    ElseIf x <= 90 Then
                        .Loyalty = Int(Rnd() * 20 + 61)
                    Else
                        .Loyalty = Int(Rnd() * 20 + 80)
                    End If
                    ' PlayForWinner is split 5/15/50/20/10 percent across the bands.
                    x = Int(100 * Rnd() + 1)
                    If x <= 5 Then
                        .PlayForWinner = Int(Rnd() * 20 + 1)
                    ElseIf x <= 20 Then
                        .PlayForWinner = Int(Rnd() * 20 + 21)
                    ElseIf x <= 70 Then
                        .PlayForWinner = Int(Rnd() * 20 + 41)
                    ElseIf x <= 90 Then
                        .PlayForWinner = Int(Rnd() * 20 + 61)
                    Else
                        .PlayForWinner = Int(Rnd() * 20 + 80)
                    End If

                    ' Personality uses the same 5/15/50/20/10 split as PlayForWinner.
                    x = Int(100 * Rnd() + 1)
                    If x <= 5 Then
                        .Personality = Int(Rnd() * 20 + 1)
                    ElseIf x <= 20 Then
                        .Personality = Int(Rnd() * 20 + 21)
                    ElseIf x <= 70 Then
                        .Personality = Int(Rnd() * 20 + 41)
                    ElseIf x <= 90 Then
                        .Personality = Int(Rnd() * 20 + 61)
                    Else
                        .Personality = Int(Rnd() * 20 + 80)
                    End If
                    ' WorkEthic is split 5/15/40/30/10, which favors the 61-80 band more than the
                    ' other traits do.
                    x = Int(100 * Rnd() + 1)
                    If x <= 5 Then
                        .WorkEthic = Int(Rnd() * 20 + 1)
                    ElseIf x <= 20 Then
                        .WorkEthic = Int(Rnd() * 20 + 21)
                    ElseIf x <= 60 Then
                        .WorkEthic = Int(Rnd() * 20 + 41)
                    ElseIf x <= 90 Then
                        .WorkEthic = Int(Rnd() * 20 + 61)
                    Else
                        .WorkEthic = Int(Rnd() * 20 + 80)
                    End If
                    'EQUATE TO ASSIGN PLAYER A RANDOM NAME FROM THE NAME FILES
                    If .Country = 1 Then 'US PLAYER
                        ' The table is opened by name only to read its row count, and then a
                        ' uniform Id in 1..RecordCount is fetched. The table's Ids therefore need
                        ' to run 1..N without gaps for every lookup to find a row and for every
                        ' row to be reachable.
                        rs = db.OpenRecordset("USFirstName")
                        qq = rs.RecordCount
                        rs.Close()
                        Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                        x = (Int(Rnd() * qq) + 1)
                        rs = db.OpenRecordset("SELECT * FROM USFirstName WHERE Id = " & x)
                        .SetFirstName(rs.Fields("FirstName").Value)
                        rs.Close()
                        Runtime.InteropServices.Marshal.ReleaseComObject(rs)

                        rs = db.OpenRecordset("USLastName")
                        qq = rs.RecordCount
                        rs.Close()
                        Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                        x = (Int(Rnd() * qq) + 1)
                        rs = db.OpenRecordset("SELECT * FROM USLastName WHERE Id = " & x)
                        .SetLastName(rs.Fields("LastName").Value)
                        rs.Close()
                        Runtime.InteropServices.Marshal.ReleaseComObject(rs)

                        ' The college is drawn the same way from the Colleges table.
                        rs = db.OpenRecordset("Colleges")
                        qq = rs.RecordCount
                        rs.Close()
                        Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                        x = (Int(Rnd() * qq) + 1)
                        rs = db.OpenRecordset("SELECT * FROM Colleges WHERE Id = " & x)
                        .SetCollege(rs.Fields("SchoolName").Value)
                        rs.Close()
                        Runtime.InteropServices.Marshal.ReleaseComObject(rs)

                        ' Rand(1, 100) above 15 picks a photo numbered from 1 to BlackEnd;
                        ' otherwise the photo comes from 500..499+WhiteEnd. Format "000" pads the
                        ' number, so 7 becomes "007.jpg", and a count of 0 falls back to
                        ' default.jpg.
                        If Rand(1, 100) > 15 Then
                            If BlackEnd > 0 Then
                                .SetPhoto(Format(Rand(1, BlackEnd), "000") & ".jpg")
                            Else
                                .SetPhoto("default.jpg")
                            End If

                        Else
                            If WhiteEnd > 0 Then
                                .SetPhoto(Format(Rand(500, 499 + WhiteEnd), "000") & ".jpg")
                            Else
                                .SetPhoto("default.jpg")
                            End If

                        End If
                    Else
                        ' For non-US players, the country name from Countries is stored as the
                        ' college and then used to filter names and choose the photo range.
                        rs = db.OpenRecordset("SELECT * FROM Countries WHERE Id = " & CStr(.Country))
                        Dim ctry As String
                        Dim PCount As Integer
                        ctry = rs.Fields("Country").Value
                        rs.Close()
                        Runtime.InteropServices.Marshal.ReleaseComObject(rs)

                        .SetCollege(ctry)
                        oka = False
                        ' Draws random rows from the whole NonUSFirstName table until a row's
                        ' Country equals ctry, re-reading the record count on each pass. The loop
                        ' ends only on a match, so the table needs at least one row for every
                        ' country that Ids 2..26 map to.
                        Do While oka = False
                            rs = db.OpenRecordset("NonUSFirstName")
                            PCount = rs.RecordCount
                            rs.Close()
                            Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                            x = (Int(PCount * Rnd()) + 1)
                            rs = db.OpenRecordset("SELECT FirstName, Country FROM NonUSFirstName WHERE Id = " & x)
                            If rs.Fields("Country").Value = ctry Then
                                .SetFirstName(rs.Fields("FirstName").Value)
                                oka = True
                            End If
                            rs.Close()
                            Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                        Loop

                        oka = False

                        ' The last name uses the same draw-until-match loop against NonUSLastName.
                        Do While oka = False
                            rs = db.OpenRecordset("NonUSLastName")
                            PCount = rs.RecordCount
                            rs.Close()
                            Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                            x = (Int(PCount * Rnd()) + 1)
                            rs = db.OpenRecordset("SELECT LastName, Country FROM NonUSLastName WHERE Id = " & x)
                            If rs.Fields("Country").Value = ctry Then
                                .SetLastName(rs.Fields("LastName").Value)
                                oka = True
                            End If
                            rs.Close()
                            Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                        Loop
                        ' The photo range is chosen by country name: the three listed names use
                        ' 1..BlackEnd, China uses 900..899+AsianEnd, and all other countries use
                        ' 500..499+WhiteEnd, each falling back to default.jpg when its count is 0.
                        If ctry = "Nigeria" Or ctry = "Argentina" Or ctry = "Brazil" Then
                            If BlackEnd > 0 Then
                                .SetPhoto(Format(Rand(1, BlackEnd), "000") & ".jpg")
                            Else
                                .SetPhoto("default.jpg")
                            End If
                        ElseIf ctry = "China" Then
                            If AsianEnd > 0 Then
                                .SetPhoto(Format(Rand(900, 899 + AsianEnd), "000") & ".jpg")
                            Else
                                .SetPhoto("default.jpg")
                            End If
                        Else
                            If WhiteEnd > 0 Then
                                .SetPhoto(Format(Rand(500, 499 + WhiteEnd), "000") & ".jpg")
                            Else
                                .SetPhoto("default.jpg")
                            End If
                        End If
                    End If


                    ' Each of the ten core ratings moves by one draw in -3..+3, and that same
                    ' offset is added to both slot 1 and slot 2, so the gap between the slots
                    ' holds until clamping.
                    x = (Int(Rnd() * 7) - 3)
                    .SetBballIQ(.GetBballIQ(1) + x, 1)
                    .SetBballIQ(.GetBballIQ(2) + x, 2)
                    x = (Int(Rnd() * 7) - 3)
                    .SetBlock(.GetBlock(1) + x, 1)
                    .SetBlock(.GetBlock(2) + x, 2)
                    x = (Int(Rnd() * 7) - 3)
                    .SetDefender(.GetDefender(1) + x, 1)
                    .SetDefender(.GetDefender(2) + x, 2)
                    x = (Int(Rnd() * 7) - 3)
                    .SetDiscipline(.GetDiscipline(1) + x, 1)
                    .SetDiscipline(.GetDiscipline(2) + x, 2)
                    x = (Int(Rnd() * 7) - 3)
                    .SetDReb(.GetDReb(1) + x, 1)
                    .SetDReb(.GetDReb(2) + x, 2)
                    x = (Int(Rnd() * 7) - 3)
                    .SetHandling(.GetHandling(1) + x, 1)
                    .SetHandling(.GetHandling(2) + x, 2)
                    x = (Int(Rnd() * 7) - 3)
                    .SetOReb(.GetOReb(1) + x, 1)
                    .SetOReb(.GetOReb(2) + x, 2)
                    x = (Int(Rnd() * 7) - 3)
                    .SetPassing(.GetPassing(1) + x, 1)
                    .SetPassing(.GetPassing(2) + x, 2)
                    x = (Int(Rnd() * 7) - 3)
                    .SetScoring(.GetScoring(1) + x, 1)
                    .SetScoring(.GetScoring(2) + x, 2)
                    x = (Int(Rnd() * 7) - 3)
                    .SetSteal(.GetSteal(1) + x, 1)
                    .SetSteal(.GetSteal(2) + x, 2)

                    ' FG3, FGI and FGJ move by -2..+2 and FT by -5..+5, again with one offset
                    ' shared by both slots; these four are not part of the 30..100 clamps below.
                    x = (Int(Rnd() * 5) - 2)
                    .SetFG3(.GetFG3(1) + x, 1)
                    .SetFG3(.GetFG3(2) + x, 2)
                    x = (Int(Rnd() * 5) - 2)
                    .SetFGI(.GetFGI(1) + x, 1)
                    .SetFGI(.GetFGI(2) + x, 2)

                    x = (Int(Rnd() * 5) - 2)
                    .SetFGJ(.GetFGJ(1) + x, 1)
                    .SetFGJ(.GetFGJ(2) + x, 2)
                    x = (Int(Rnd() * 11) - 5)
                    .SetFT(.GetFT(1) + x, 1)
                    .SetFT(.GetFT(2) + x, 2)

                    ' The depth flags read the jittered Handling(2) and the new height and weight
                    ' before the clamps run; because every threshold lies between 30 and 100,
                    ' clamping cannot flip a flag afterward. PG: position 1, position 2 with
                    ' Handling 50 or more, or anyone with Handling 65 or more, so a position 4
                    ' player with Handling 66 qualifies.
                    If (.Position = 1) Or ((.Position = 2) And (.GetHandling(2) >= 50)) Or (.GetHandling(2) >= 65) Then
                        .DepthPG = True
                    Else
                        .DepthPG = False
                    End If

                    ' SG: position 2, or Handling 50 or more with a height of 72-80 in and
                    ' PrefPerim(1) of at least 5.
                    If (.Position = 2) Or ((.GetHandling(2) >= 50) And (.Height > 71) And (.Height < 81) And .GetPrefPerim(1) >= 5) Then
                        .DepthSG = True
                    Else
                        .DepthSG = False
                    End If

                    ' SF: position 3, or any position other than 1 taller than 75 in with Handling
                    ' 45 or more, or with PrefJumper(1) + PrefPerim(1) totaling 45 or more.
                    If (.Position = 3) Or ((.Height > 75) And ((.GetHandling(2) >= 45) Or ((.GetPrefJumper(1) + .GetPrefPerim(1)) >= 45)) And (.Position > 1)) Then
                        .DepthSF = True
                    Else
                        .DepthSF = False
                    End If

                    ' PF: position 4, or position 3 or above taller than 79 in and weighing at
                    ' least 215 lb; for example, a position 3 player at 81 in and 230 lb
                    ' qualifies.
                    If (.Position = 4) Or ((.Height > 79) And (.Weight >= 215) And .Position > 2) Then
                        .DepthPF = True
                    Else
                        .DepthPF = False
                    End If

                    ' C follows the PF pattern with thresholds of over 81 in and at least 220 lb.
                    If .Position = 5 Or ((.Height > 81) And (.Weight >= 220) And .Position > 2) Then
                        .DepthC = True
                    Else
                        .DepthC = False
                    End If


                    ' Floors the ten core ratings at 30 in both slots.
                    For x = 1 To 2
                        If .GetScoring(x) < 30 Then .SetScoring(30, x)
                        If .GetPassing(x) < 30 Then .SetPassing(30, x)
                        If .GetHandling(x) < 30 Then .SetHandling(30, x)
                        If .GetOReb(x) < 30 Then .SetOReb(30, x)
                        If .GetDReb(x) < 30 Then .SetDReb(30, x)
                        If .GetSteal(x) < 30 Then .SetSteal(30, x)
                        If .GetBlock(x) < 30 Then .SetBlock(30, x)
                        If .GetDefender(x) < 30 Then .SetDefender(30, x)
                        If .GetDiscipline(x) < 30 Then .SetDiscipline(30, x)
                        If .GetBballIQ(x) < 30 Then .SetBballIQ(30, x)
                    Next x

                    ' Caps the same ten ratings at 100 in both slots.
                    For x = 1 To 2
                        If .GetScoring(x) > 100 Then .SetScoring(100, x)
                        If .GetPassing(x) > 100 Then .SetPassing(100, x)
                        If .GetHandling(x) > 100 Then .SetHandling(100, x)
                        If .GetOReb(x) > 100 Then .SetOReb(100, x)
                        If .GetDReb(x) > 100 Then .SetDReb(100, x)
                        If .GetSteal(x) > 100 Then .SetSteal(100, x)
                        If .GetBlock(x) > 100 Then .SetBlock(100, x)
                        If .GetDefender(x) > 100 Then .SetDefender(100, x)
                        If .GetDiscipline(x) > 100 Then .SetDiscipline(100, x)
                        If .GetBballIQ(x) > 100 Then .SetBballIQ(100, x)
                    Next x

                    ' Only slot 1 of FGI and FGJ gets a floor: positions 1-3 get at least 45 and
                    ' 35, and all other positions get at least 50 and 33.
                    If .Position <= 3 Then
                        If .GetFGI(1) < 45 Then .SetFGI(45, 1)
                        If .GetFGJ(1) < 35 Then .SetFGJ(35, 1)
                    Else
                        If .GetFGI(1) < 50 Then .SetFGI(50, 1)
                        If .GetFGJ(1) < 33 Then .SetFGJ(33, 1)
                    End If

                End If
            End With
        Next j

        ' Second pass: each non-human entry in NonPlayerList gets a US first and last name drawn
        ' from the same tables as players, plus a new photo; human entries are left unchanged.
        For j = 1 To NonPlayerList.Count
            If NonPlayerList.Item(j).IsHuman = False Then
                rs = db.OpenRecordset("USFirstName")
                qq = rs.RecordCount
                rs.Close()
                Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                x = (Int(Rnd() * qq) + 1)
                rs = db.OpenRecordset("SELECT * FROM USFirstName WHERE Id = " & x)
                NonPlayerList.Item(j).SetFirstName(rs.Fields("FirstName").Value)
                rs.Close()
                Runtime.InteropServices.Marshal.ReleaseComObject(rs)

                rs = db.OpenRecordset("USLastName")
                qq = rs.RecordCount
                rs.Close()
                Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                x = (Int(Rnd() * qq) + 1)
                rs = db.OpenRecordset("SELECT * FROM USLastName WHERE Id = " & x)
                NonPlayerList.Item(j).SetLastName(rs.Fields("LastName").Value)
                rs.Close()
                Runtime.InteropServices.Marshal.ReleaseComObject(rs)

                ' Picks a photo number in 1..120 with no zero padding, unlike player photos, so
                ' the names run from "1.jpg" to "120.jpg".
                x = (Int(Rnd() * 120) + 1)
                NonPlayerList.Item(j).SetNonPlayerPhoto(CStr(x) & ".jpg")
            End If

        Next j

        ' Closes the database only after both passes, since they share the connection, then
        ' releases its COM wrapper.
        db.Close()
        Runtime.InteropServices.Marshal.ReleaseComObject(db)

    End Sub

End Module
