' Generates European staff records. For teams 49 to 120 it builds a GM and up to four coaches
' wherever a slot is empty, then adds 48 GMs and 130 coaches that belong to no team. Each record
' gets random traits and a first and last name drawn for its country. It also gets five skills,
' built by spending a GetStaffLevel budget on bases of 20, plus a second, scaled copy of those
' skills. Records are appended to NonPlayerList with an ID of the list count plus one, and
' League.TotalOIDs rises by one per record. A single database connection serves every name lookup
' and is closed after the last pass.
Imports System.Runtime.InteropServices

Partial Public Class CEuroGen
    ''' <summary>
    ''' Runs three passes in a fixed order: empty staff slots of teams 49 to 120, then 48 team-less
    ''' GMs, then 130 team-less coaches. All passes share the locals declared below. A value one
    ''' pass leaves in CoachID, LevelCL or iTest is still there when the next pass starts.
    ''' </summary>
    Public Sub FictionalEuroCoaches(ByVal bInitCreate As Boolean)
        ' This is very MESSING and NOT efficient at all, but I'm in a rush, so it does its job quick!
        Dim NewGM As New clsNonPlayer

        ' LevelCL carries the skill budget from GetStaffLevel through the spending steps. CCur is
        ' the ID the next record will get. CoachID is a staff slot in the first pass and a
        ' rotating level in the later ones. LoopID indexes the per-record arrays, and CountryID is
        ' chosen per pool record.
        Dim CCur, LevelCL, TeamID, CoachID, LoopID, CountryID As Short
        ' Percent shares of the remaining budget, used at indexes 1 to 5 only: 1 Strategy, 2
        ' EvalOff, 3 EvalDef, 4 DevPlayer, 5 EvalPot. They are zeroed before each split, so no
        ' share carries over from one record to the next.
        Dim CLevel(5) As Short
        ' Salary for one contract year, kept as a whole number. It is rebuilt from zero for each
        ' team record and is not computed for pool records.
        Dim TCoaches As Integer
        ' Holds the country's name read from Countries, not a person's name. Both name loops
        ' compare the Country column of the name tables with this text to accept or reject a drawn
        ' row.
        Dim FirstNName As String
        ' Scratch value for the random rolls and intermediate results. Each step assigns it before
        ' reading it, so nothing carries from one step to the next.
        Dim iTest As Short
        Dim NameID As Integer
        Dim bOK As Boolean
        ' Row count of the name table being sampled; it is the upper bound of the random Id drawn
        ' in the name loops.
        Dim TotalNames As Integer
        Dim rsCountries As DAO.Recordset
        ' Drawn once per team in the first pass, so the GM and every coach created for that team
        ' get the same contract length.
        Dim ContYears As Short
        Dim dbListEuro As DAO.Database

        ' Opens setup\default.dat under the application folder in exclusive, read-only mode. This
        ' one connection serves every Countries and name-table query in all three passes and is
        ' closed only after the last pass.
        dbListEuro = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)

        ' Covers 72 teams, numbers 49 to 120, and TeamList is indexed by these numbers. Only slots
        ' holding 0 get a new record, so a team that already has its GM or a given coach keeps it
        ' and gets no second one.
        For TeamID = 49 To 120
            ' Int(Rnd() * 4) + 1 gives 1 to 4, because Rnd returns at least 0 and less than 1. The
            ' same pattern, Int(Rnd() * n) + k, gives k to k + n − 1 and sets most traits below;
            ' for example Int(Rnd() * 8) + 2 gives 2 to 9.
            ContYears = CShort(Int(Rnd() * 4) + 1)

            ' This loop runs once, so CoachID is 1 for the GM. Both GetStaffLevel and the slot-2 scaling
            ' below see 1.
            For CoachID = 1 To 1
                ' A GMID of 0 means the team has no GM. Any other value skips the whole GM build
                ' for this team and goes straight to the coach slots.
                If (TeamList.Item(TeamID).GMID = 0) Then
                    ' Create a GM for TeamID
                    LevelCL = GetStaffLevel(TeamList.Item(TeamID).Overall, CoachID)
                    ' The new ID is one more than the current list size. The Add at the end of
                    ' this block grows the list by one, so the next record built anywhere in this
                    ' method gets the next number.
                    CCur = NonPlayerList.Count + 1

                    ' The team is pointed at the new ID before the record exists. The record joins
                    ' NonPlayerList only after the With block has filled it.
                    TeamList.Item(TeamID).GMID = CCur

                    NewGM = New clsNonPlayer()
                    With NewGM
                        ' Age runs 35 to 64. Every record in all three passes draws age, Destiny,
                        ' Discipline, FullCtD, Greed and the 2-to-9 style traits from the same
                        ' ranges. Ambition, CoachLevel, ContractYears, Country, TeamID and the
                        ' role flags vary by record type.
                        .Age = CShort(Int(Rnd() * 30) + 35)
                        ' Team GMs get 4 or 5, the top two values of the 1-to-5 range that
                        ' lower-slot coaches and pool records draw from.
                        .Ambition = CShort(Int(Rnd() * 2) + 4)
                        .Attitude = 100
                        ' Team GMs are stored at level 4, while team coaches store their slot
                        ' number 1 to 4 here.
                        .CoachLevel = 4
                        ' Sets how many of the seven ContractYear entries receive the salary
                        ' further down. Here it is 1 to 4, from the team's shared draw.
                        .ContractYears = ContYears
                        ' Country comes from the team. It must be set before the name lookups
                        ' below, which read it back through .Country.
                        .Country = TeamList.Item(TeamID).Country
                        .CrashDefReb = CShort(Int(Rnd() * 8) + 2)
                        .CrashOffReb = CShort(Int(Rnd() * 8) + 2)
                        .DefIntesity = CShort(Int(Rnd() * 10) + 1)
                        ' Destiny draws 1 to 200, the widest range of any trait set here.
                        .Destiny = CShort(Int(Rnd() * 200) + 1)
                        .Discipline = CShort(Int(Rnd() * 10) + 1)
                        .FireRating = 0
                        .FullCtD = CShort(Int(Rnd() * 6) + 1)
                        .GMPlayoffs = 0
                        .GMTitles = 0
                        .GMWinSeasons = 0
                        .Greed = CShort(Int(Rnd() * 8) + 2)
                        ' Weighted table shared by Integrity and Personality. A roll of 1 to 100
                        ' maps as follows: 1–2 gives 1, 3–5 gives 2, 6–7 gives 3, 8–10 gives 4,
                        ' 11–40 gives 5, 41–70 gives 6, 71–75 gives 7, 76–80 gives 8, 81–90 gives
                        ' 9 and 91–100 gives 10. So 5 and 6 come up 30% of the time each, while 1
                        ' to 4 together take only 10%.
                        iTest = CShort(Int(Rnd() * 100) + 1)
                        If (iTest <= 2) Then 'Integrity
                            .Integrity = 1
                        ElseIf (iTest <= 5) Then
                            .Integrity = 2
                        ElseIf (iTest <= 7) Then
                            .Integrity = 3
                        ElseIf (iTest <= 10) Then
                            .Integrity = 4
                        ElseIf (iTest <= 40) Then
                            .Integrity = 5
                        ElseIf (iTest <= 70) Then
                            .Integrity = 6
                        ElseIf (iTest <= 75) Then
                            .Integrity = 7
                        ElseIf (iTest <= 80) Then
                            .Integrity = 8
                        ElseIf (iTest <= 90) Then
                            .Integrity = 9
                        Else
                            .Integrity = 10
                        End If

                        .IsCoach = False
                        .IsGM = True
                        .IsHuman = False
                        .NonPlayerID = CCur
                        .OffPace = CShort(Int(Rnd() * 8) + 2)
                        ' A fresh roll, so Personality goes through the same weighted table
                        ' independently of Integrity. A roll of 55, for example, falls in 41–70
                        ' and gives 6.
                        iTest = CShort(Int(Rnd() * 100) + 1)
                        If (iTest <= 2) Then 'Personality
                            .Personality = 1
                        ElseIf (iTest <= 5) Then
                            .Personality = 2
                        ElseIf (iTest <= 7) Then
                            .Personality = 3
                        ElseIf (iTest <= 10) Then
                            .Personality = 4
                        ElseIf (iTest <= 40) Then
                            .Personality = 5
                        ElseIf (iTest <= 70) Then
                            .Personality = 6
                        ElseIf (iTest <= 75) Then
                            .Personality = 7
                        ElseIf (iTest <= 80) Then
                            .Personality = 8
                        ElseIf (iTest <= 90) Then
                            .Personality = 9
                        Else
                            .Personality = 10
                        End If
                        .PlayerPref = CShort(Int(Rnd() * 8) + 2)
                        .Rotation = CShort(Int(Rnd() * 8) + 2)
                        ' Copies the team object's own TeamID property rather than the loop
                        ' counter of the same name.
                        .TeamID = TeamList.Item(TeamID).TeamID
                        ' UniqueNPID starts equal to NonPlayerID on every record this method
                        ' creates.
                        .UniqueNPID = .NonPlayerID
                        .ZoneD = CShort(Int(Rnd() * 8) + 2)

                        ' Turns the numeric country into its name, the text the name tables are
                        ' keyed by, with the Id concatenated into the SQL. If no Countries row has
                        ' that Id, the recordset is empty and reading Fields raises an error.
                        rsCountries = dbListEuro.OpenRecordset("SELECT * FROM Countries WHERE Id = " & CStr(.Country))
                        FirstNName = CStr(rsCountries.Fields("Country").Value)
                        rsCountries.Close()
                        Marshal.ReleaseComObject(rsCountries)

                        ' Find a First Name
                        bOK = False
                        ' The whole table is opened only to read its RecordCount, which bounds the
                        ' random Id. The recordset is closed and released straight away.
                        rsCountries = dbListEuro.OpenRecordset("NonUSFirstName")
                        TotalNames = rsCountries.RecordCount
                        rsCountries.Close()
                        Marshal.ReleaseComObject(rsCountries)

                        While Not bOK
                            ' Draws an Id from 1 to TotalNames. Rows are reached only through Ids
                            ' in that range, so the loop relies on Ids starting at 1 and not
                            ' running past the row count.
                            NameID = CInt(Int(TotalNames * Rnd()) + 1)
                            rsCountries = dbListEuro.OpenRecordset("SELECT FirstName, Country FROM NonUSFirstName WHERE Id = " & CStr(NameID))
                            ' Rejection sampling: a row from another country is dropped and a new
                            ' Id is drawn, and the loop ends only when a match turns up. With
                            ' 2,000 names of which 100 belong to the country, each try succeeds 1
                            ' time in 20, so about 20 queries are made on average.
                            If (rsCountries.Fields("Country").Value = FirstNName) Then
                                .SetFirstName(CStr(rsCountries.Fields("FirstName").Value))
                                bOK = True
                            End If
                            ' Each try closes and releases its recordset before the next
                            ' OpenRecordset, so only one name recordset is open at a time.
                            rsCountries.Close()
                            Marshal.ReleaseComObject(rsCountries)
                        End While

                        ' Find a Last Name
                        bOK = False
                        ' The last name uses the same scheme on its own table. First and last
                        ' names are paired only by country, never by row.
                        rsCountries = dbListEuro.OpenRecordset("NonUSLastName")
                        TotalNames = rsCountries.RecordCount
                        rsCountries.Close()
                        Marshal.ReleaseComObject(rsCountries)

                        While Not bOK
                            NameID = CInt(Int(TotalNames * Rnd()) + 1)
                            rsCountries = dbListEuro.OpenRecordset("SELECT LastName, Country FROM NonUSLastName WHERE Id = " & CStr(NameID))
                            If (rsCountries.Fields("Country").Value = FirstNName) Then
                                .SetLastName(CStr(rsCountries.Fields("LastName").Value))
                                bOK = True
                            End If
                            rsCountries.Close()
                            Marshal.ReleaseComObject(rsCountries)
                        End While

                        ' Skill index 1 starts at 20 on all five skills. The spending steps below
                        ' add to these bases through Get/Set pairs, so the bases must be set
                        ' first.
                        .SetEvalDef(20, 1)
                        .SetDevPlayer(20, 1)
                        .SetEvalOff(20, 1)
                        .SetStrategy(20, 1)
                        .SetEvalPot(20, 1)

                        ' Whatever GetStaffLevel returned above 100 is the budget for the five skills. A
                        ' result below 100 makes the budget negative: the branches below then
                        ' pull skills under 20, and the percentage split is skipped.
                        LevelCL -= 100
                        ' A roll of 1–100 picks how the first part of the budget is spent. A roll
                        ' of 1–5 spreads 20% to each skill. Rolls of 6–10, 11–15, 16–20, 21–25 and
                        ' 26–30 each put up to 40 into one skill. A roll of 31–100 adds a flat 10
                        ' to all five. Whatever budget is left then goes through the percentage
                        ' split.
                        iTest = CShort(Int(Rnd() * 100) + 1)
                        If (iTest <= 5) Then 'increase all
                            ' With a budget of 150, each skill gets Int(150 × 0.2) = 30 and ends
                            ' at 50. With 153 each still gets 30 and 3 points are dropped. LevelCL
                            ' is then 0, so the split adds nothing here.
                            .SetEvalDef(CShort(.GetEvalDef(1) + Int(LevelCL * 0.2)), 1)
                            .SetDevPlayer(CShort(.GetDevPlayer(1) + Int(LevelCL * 0.2)), 1)
                            .SetEvalOff(CShort(.GetEvalOff(1) + Int(LevelCL * 0.2)), 1)
                            .SetStrategy(CShort(.GetStrategy(1) + Int(LevelCL * 0.2)), 1)
                            .SetEvalPot(CShort(.GetEvalPot(1) + Int(LevelCL * 0.2)), 1)
                            LevelCL = 0
                        ElseIf (iTest <= 10) Then 'increase defense
                            ' A single-skill boost is capped at 40. A budget of 150 takes EvalDef
                            ' to 60 and leaves 110 for the split, while a budget of 25 takes it to
                            ' 45 and leaves nothing.
                            If (LevelCL >= 40) Then
                                .SetEvalDef(CShort(.GetEvalDef(1) + 40), 1)
                                LevelCL -= 40
                            Else
                                .SetEvalDef(.GetEvalDef(1) + LevelCL, 1)
                                LevelCL = 0
                            End If
                        ElseIf (iTest <= 15) Then 'increase devplayer
                            If (LevelCL >= 40) Then
                                .SetDevPlayer(CShort(.GetDevPlayer(1) + 40), 1)
                                LevelCL -= 40
                            Else
                                .SetDevPlayer(.GetDevPlayer(1) + LevelCL, 1)
                                LevelCL = 0
                            End If
                        ElseIf (iTest <= 20) Then 'increase offense
                            If (LevelCL >= 40) Then
                                .SetEvalOff(CShort(.GetEvalOff(1) + 40), 1)
                                LevelCL -= 40
                            Else
                                .SetEvalOff(.GetEvalOff(1) + LevelCL, 1)
                                LevelCL = 0
                            End If

                        ElseIf (iTest <= 25) Then 'increase strategy
                            If (LevelCL >= 40) Then
                                .SetStrategy(CShort(.GetStrategy(1) + 40), 1)
                                LevelCL -= 40
                            Else
                                .SetStrategy(.GetStrategy(1) + LevelCL, 1)
                                LevelCL = 0
                            End If
                        ElseIf (iTest <= 30) Then 'increase potential
                            If (LevelCL >= 40) Then
                                .SetEvalPot(CShort(.GetEvalPot(1) + 40), 1)
                                LevelCL -= 40
                            Else
                                .SetEvalPot(.GetEvalPot(1) + LevelCL, 1)
                                LevelCL = 0
                            End If
                        Else
                            ' The common case, taken 70% of the time. A budget of 150 adds 10 to
                            ' each skill, taking all five to 30, and leaves 100 for the split.
                            If (LevelCL >= 50) Then
                                .SetEvalDef(CShort(.GetEvalDef(1) + 10), 1)
                                .SetDevPlayer(CShort(.GetDevPlayer(1) + 10), 1)
                                .SetEvalOff(CShort(.GetEvalOff(1) + 10), 1)
                                .SetStrategy(CShort(.GetStrategy(1) + 10), 1)
                                .SetEvalPot(CShort(.GetEvalPot(1) + 10), 1)
                                LevelCL -= 50
                            Else
                                ' Below 50, each skill gets a tenth and the rest is halved. A
                                ' budget of 30 adds Int(3) = 3 to each skill, so 15 goes on flat
                                ' gains, and LevelCL becomes 15 for the split.
                                .SetEvalDef(CShort(.GetEvalDef(1) + Int(LevelCL * 0.1)), 1)
                                .SetDevPlayer(CShort(.GetDevPlayer(1) + Int(LevelCL * 0.1)), 1)
                                .SetEvalOff(CShort(.GetEvalOff(1) + Int(LevelCL * 0.1)), 1)
                                .SetStrategy(CShort(.GetStrategy(1) + Int(LevelCL * 0.1)), 1)
                                .SetEvalPot(CShort(.GetEvalPot(1) + Int(LevelCL * 0.1)), 1)
                                LevelCL = CShort(Int(LevelCL * 0.5))
                            End If
                        End If

                        ' The split runs only when the budget is not negative. Only the halving in
                        ' the 70% branch can leave a negative value here, because the other
                        ' branches either set LevelCL to 0 or subtract 40 or 50 only from a budget
                        ' at least that large.
                        If (LevelCL >= 0) Then
                            For LoopID = 1 To 5
                                CLevel(LoopID) = 0
                            Next

                            ' Strategy's share is 15 to 45 percent of the remaining budget. If
                            ' that share would lift Strategy past 95, it is cut to the largest
                            ' percent that keeps Strategy at 95 or below.
                            iTest = CShort(Int(Rnd() * 31) + 15) 'How much 15% of 50% of the Level is going to increase Strategy
                            If ((.GetStrategy(1) + Int(iTest / 100 * LevelCL)) <= 95) Then
                                CLevel(1) = iTest
                            Else
                                ' Example: Strategy is already 60 from the strategy boost, the
                                ' budget is 110 and the drawn share is 40. Then 60 + Int(0.4 ×
                                ' 110) = 104 is over 95, so the share becomes Int((95 − 60) / 110
                                ' × 100) = 31. That adds Int(34.1) = 34 and lands Strategy on 94.
                                CLevel(1) = CShort(Int(((95 - .GetStrategy(1)) / LevelCL) * 100))
                            End If

                            ' A coin flip decides whether EvalOff or EvalDef takes its share
                            ' first. The first one draws from the wider range, so neither skill
                            ' always gets the advantage.
                            iTest = CShort(Int(Rnd() * 100) + 1) 'Increase the relation between Strategy and Eval
                            If (iTest <= 50) Then
                                ' The first of the pair draws 1 to (80 − Strategy's share). With
                                ' Strategy at 30, it can take up to 50 percent.
                                iTest = CShort(Int(Rnd() * ((100 - CLevel(1)) - 20)) + 1)
                                If ((.GetEvalOff(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                                    CLevel(2) = iTest
                                Else
                                    CLevel(2) = CShort(Int(((95 - .GetEvalOff(1)) / LevelCL) * 100))
                                End If

                                ' The second of the pair draws 1 to (90 − the shares taken so
                                ' far). This always leaves at least 10 percent for DevPlayer and
                                ' EvalPot.
                                iTest = CShort(Int(Rnd() * (((100 - CLevel(1)) - CLevel(2)) - 10)) + 1) 'Increase the relation between the rest after Off and Strategy and Eval
                                If ((.GetEvalDef(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                                    CLevel(3) = iTest
                                Else
                                    CLevel(3) = CShort(Int(((95 - .GetEvalDef(1)) / LevelCL) * 100))
                                End If
                            Else
                                iTest = CShort(Int(Rnd() * ((100 - CLevel(1)) - 20)) + 1)
                                If ((.GetEvalDef(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                                    CLevel(3) = iTest
                                Else
                                    CLevel(3) = CShort(Int(((95 - .GetEvalDef(1)) / LevelCL) * 100))
                                End If

                                iTest = CShort(Int(Rnd() * (((100 - CLevel(1)) - CLevel(3)) - 10)) + 1)
                                If ((.GetEvalOff(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                                    CLevel(2) = iTest
                                Else
                                    CLevel(2) = CShort(Int(((95 - .GetEvalOff(1)) / LevelCL) * 100))
                                End If
                            End If

                            ' DevPlayer draws 1 up to everything not yet taken, so EvalPot's
                            ' remainder below can be 0 but never negative.
                            iTest = CShort(Int(Rnd() * (((100 - CLevel(1)) - CLevel(2)) - CLevel(3))) + 1)
                            If ((.GetDevPlayer(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                                CLevel(4) = iTest
                            Else
                                CLevel(4) = CShort(Int(((95 - .GetDevPlayer(1)) / LevelCL) * 100))
                            End If

                            ' EvalPot takes whatever is left instead of a random share, so before
                            ' caps the five shares add up to 100.
                            iTest = CShort((((100 - CLevel(1)) - CLevel(2)) - CLevel(3)) - CLevel(4)) 'Put the rest on Eval Pot
                            If ((.GetEvalPot(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                                CLevel(5) = iTest
                            Else
                                CLevel(5) = CShort(Int(((95 - .GetEvalPot(1)) / LevelCL) * 100))
                            End If

                            ' Percent left over after the caps. Because EvalPot takes the full
                            ' remainder, this is above 0 only when EvalPot's own share was cut. It
                            ' is then spread at Int(leftover × 0.2) per share, EvalPot included.
                            ' Example: budget 110, remainder 40, EvalPot at 60. The share is cut
                            ' to 31, the 9 left over add Int(1.8) = 1 to each share, and 4 points
                            ' go unused.
                            iTest = CShort(((((100 - CLevel(1)) - CLevel(2)) - CLevel(3)) - CLevel(4)) - CLevel(5))
                            If (iTest > 0) Then
                                CLevel(1) = CShort(CLevel(1) + Int(iTest * 0.2))
                                CLevel(2) = CShort(CLevel(2) + Int(iTest * 0.2))
                                CLevel(3) = CShort(CLevel(3) + Int(iTest * 0.2))
                                CLevel(4) = CShort(CLevel(4) + Int(iTest * 0.2))
                                CLevel(5) = CShort(CLevel(5) + Int(iTest * 0.2))
                            End If

                            ' Applies each share to the budget, flooring each gain. Example:
                            ' budget 100 on bases of 30, with shares Strategy 30, EvalOff 20,
                            ' EvalDef 25, DevPlayer 10 and EvalPot 15. The results are EvalDef 55,
                            ' DevPlayer 40, EvalOff 50, Strategy 60 and EvalPot 45. Setting
                            ' LevelCL to 0 afterwards marks the budget as spent.
                            .SetEvalDef(CShort(.GetEvalDef(1) + Int((LevelCL * (CLevel(3) / 100)))), 1)
                            .SetDevPlayer(CShort(.GetDevPlayer(1) + Int((LevelCL * (CLevel(4) / 100)))), 1)
                            .SetEvalOff(CShort(.GetEvalOff(1) + Int((LevelCL * (CLevel(2) / 100)))), 1)
                            .SetStrategy(CShort(.GetStrategy(1) + Int((LevelCL * (CLevel(1) / 100)))), 1)
                            .SetEvalPot(CShort(.GetEvalPot(1) + Int((LevelCL * (CLevel(5) / 100)))), 1)
                            LevelCL = 0
                        End If

                        ' Caps index 1 at 100. The spread-all branch and the leftover spread are
                        ' not checked against 95, so a value above 100 can reach this point.
                        If (.GetEvalDef(1) > 100) Then
                            .SetEvalDef(100, 1)
                        End If
                        If (.GetDevPlayer(1) > 100) Then
                            .SetDevPlayer(100, 1)
                        End If
                        If (.GetEvalOff(1) > 100) Then
                            .SetEvalOff(100, 1)
                        End If
                        If (.GetStrategy(1) > 100) Then
                            .SetStrategy(100, 1)
                        End If
                        If (.GetEvalPot(1) > 100) Then
                            .SetEvalPot(100, 1)
                        End If

                        ' Index 2 is index 1 raised by its own random percent for each skill,
                        ' drawn separately for all five. Level 1 gains 0–10 percent, level 2 gains
                        ' 5–15, and any other value gains 0–15.
                        If (CoachID = 1) Then
                            iTest = CShort(Int(Rnd() * 11) + 0)
                            ' Example: EvalDef at 40 with a roll of 10 gives Int(40 × 1.1) = 44 at
                            ' index 2. A roll of 0 copies index 1 unchanged.
                            .SetEvalDef(CShort(Int(.GetEvalDef(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 0)
                            .SetDevPlayer(CShort(Int(.GetDevPlayer(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 0)
                            .SetEvalOff(CShort(Int(.GetEvalOff(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 0)
                            .SetStrategy(CShort(Int(.GetStrategy(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 0)
                            .SetEvalPot(CShort(Int(.GetEvalPot(1) * (1 + (iTest / 100)))), 2)
                        ElseIf (CoachID = 2) Then
                            iTest = CShort(Int(Rnd() * 11) + 5)
                            .SetEvalDef(CShort(Int(.GetEvalDef(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 5)
                            .SetDevPlayer(CShort(Int(.GetDevPlayer(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 5)
                            .SetEvalOff(CShort(Int(.GetEvalOff(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 5)
                            .SetStrategy(CShort(Int(.GetStrategy(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 5)
                            .SetEvalPot(CShort(Int(.GetEvalPot(1) * (1 + (iTest / 100)))), 2)
                        Else
                            iTest = CShort(Int(Rnd() * 16) + 0)
                            .SetEvalDef(CShort(Int(.GetEvalDef(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 16) + 0)
                            .SetDevPlayer(CShort(Int(.GetDevPlayer(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 16) + 0)
                            .SetEvalOff(CShort(Int(.GetEvalOff(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 16) + 0)
                            .SetStrategy(CShort(Int(.GetStrategy(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 16) + 0)
                            .SetEvalPot(CShort(Int(.GetEvalPot(1) * (1 + (iTest / 100)))), 2)
                        End If

                        ' Index 2 needs its own cap. With the 10 percent maximum, an index-1 value
                        ' of 92 or more can come out at 101 or more, for example Int(92 × 1.1) =
                        ' 101.
                        If (.GetEvalDef(2) > 100) Then
                            .SetEvalDef(100, 2)
                        End If
                        If (.GetDevPlayer(2) > 100) Then
                            .SetDevPlayer(100, 2)
                        End If
                        If (.GetEvalOff(2) > 100) Then
                            .SetEvalOff(100, 2)
                        End If
                        If (.GetStrategy(2) > 100) Then
                            .SetStrategy(100, 2)
                        End If
                        If (.GetEvalPot(2) > 100) Then
                            .SetEvalPot(100, 2)
                        End If

                        ' Every record leaves here with entries 1 to 3 of experience, losses,
                        ' playoffs, titles and wins set to 0.
                        For LoopID = 1 To 3
                            .SetExperience(0, LoopID)
                            .SetLosses(0, LoopID)
                            .SetPlayoffs(0, LoopID)
                            .SetTitles(0, LoopID)
                            .SetWins(0, LoopID)
                        Next

                        ' Zeroes entries 1 to 120 of each negotiation field, so a new record
                        ' starts with no demands or chances recorded.
                        For LoopID = 1 To 120
                            .SetChancesLeft(0, LoopID)
                            .SetCurrentDemand(0, LoopID)
                            .SetMinimumAccepting(0, LoopID)
                            .SetMinimumYears(0, LoopID)
                            .SetYearsDemand(0, LoopID)
                        Next

                        TCoaches = 0
                        ' Salary base: Strategy adds 75,000 per full 100 points, and each of the
                        ' other four skills adds 400,000. TCoaches is an Integer, so each partial
                        ' sum is rounded to a whole number as it is stored. Only index-1 skills
                        ' count.
                        TCoaches = TCoaches + (CLng(.GetStrategy(1)) / 100) * 75000
                        TCoaches = TCoaches + (CLng(.GetEvalOff(1)) / 100) * 400000
                        TCoaches = TCoaches + (CLng(.GetEvalDef(1)) / 100) * 400000
                        TCoaches = TCoaches + (CLng(.GetEvalPot(1)) / 100) * 400000
                        TCoaches = TCoaches + (CLng(.GetDevPlayer(1)) / 100) * 400000

                        ' Takes 15% of the base, floored, and holds it between 50,000 and
                        ' 1,000,000. All five skills at 50 give 37,500 + 4 × 200,000 = 837,500, so
                        ' the salary is 125,625. All five at 20 give 335,000 and 50,250, just
                        ' above the floor. Any base of 333,334 or less ends at 50,000.
                        TCoaches = CInt(Int(TCoaches * 0.15))
                        If (TCoaches >= 1000000) Then
                            TCoaches = 1000000
                        ElseIf (TCoaches <= 50000) Then
                            TCoaches = 50000
                        End If

                        ' All seven contract years are zeroed first, so years past ContractYears
                        ' read 0. With ContractYears 3, years 1 to 3 hold the salary and 4 to 7
                        ' hold 0.
                        For LoopID = 1 To 7
                            .SetContractYear(0, LoopID)
                        Next

                        ' Fills years 1 to ContractYears with the same salary. There is no raise
                        ' from one year to the next.
                        For LoopID = 1 To .ContractYears
                            .SetContractYear(TCoaches, LoopID)
                        Next

                        ' Photo number: rolls of 1–40 become 21–60, and rolls of 41–80 become
                        ' 81–120. Numbers 61 to 80 and anything below 21 never occur, and each
                        ' half comes up half the time.
                        iTest = CShort(Int(Rnd() * 80) + 1)
                        If (iTest <= 40) Then
                            iTest = iTest + 20
                        Else
                            iTest = iTest + 40
                        End If

                        ' The photo file name is the number plus .jpg, for example 57.jpg.
                        .SetNonPlayerPhoto(CStr(iTest) & ".jpg")
                        .SetNPPassword("password")
                    End With

                    ' Adding the record here keeps the list count one below the next CCur, which
                    ' the next record's ID depends on.
                    NonPlayerList.Add(NewGM)

                    ' League.TotalOIDs grows by one per generated record in every pass, team and
                    ' pool records alike.
                    League.TotalOIDs = League.TotalOIDs + 1
                End If
            Next

            ' Four coach slots. The slot number becomes CoachLevel and goes into GetStaffLevel, so each
            ' slot is sized separately from the same team Overall.
            For CoachID = 1 To 4
                ' A coach slot holding 0 is empty. Each slot is checked separately, so a team with
                ' coaches in slots 1 and 3 gets new ones only in slots 2 and 4.
                If (TeamList.Item(TeamID).GetCoachID(CoachID) = 0) Then
                    ' Create a Coach for TeamID
                    LevelCL = GetStaffLevel(TeamList.Item(TeamID).Overall, CoachID)
                    ' Same ID rule as for the GM. If a GM was just created for this team, the
                    ' first new coach gets the following number.
                    CCur = NonPlayerList.Count + 1

                    ' Points slot CoachID of the team at the new ID before the record is built.
                    TeamList.Item(TeamID).SetCoachID(CCur, CoachID)

                    NewGM = New clsNonPlayer()
                    With NewGM
                        .Age = CShort(Int(Rnd() * 30) + 35)
                        ' Slot 1 shares the GM's 4-or-5 Ambition, while slots 2 to 4 draw anywhere
                        ' from 1 to 5.
                        If (CoachID = 1) Then
                            .Ambition = CShort(Int(Rnd() * 2) + 4)
                        Else
                            .Ambition = CShort(Int(Rnd() * 5) + 1)
                        End If

                        .Attitude = 100
                        ' The slot number becomes the coach's level, and that level later chooses
                        ' the index-2 gain range.
                        .CoachLevel = CoachID
                        ' Reuses the team's ContYears, so every staff member created for this team
                        ' in this pass signs for the same number of years.
                        .ContractYears = ContYears
                        .Country = TeamList.Item(TeamID).Country
                        .CrashDefReb = CShort(Int(Rnd() * 8) + 2)
                        .CrashOffReb = CShort(Int(Rnd() * 8) + 2)
                        .DefIntesity = CShort(Int(Rnd() * 10) + 1)
                        .Destiny = CShort(Int(Rnd() * 200) + 1)
                        .Discipline = CShort(Int(Rnd() * 10) + 1)
                        .FireRating = 0
                        .FullCtD = CShort(Int(Rnd() * 6) + 1)
                        .GMPlayoffs = 0
                        .GMTitles = 0
                        .GMWinSeasons = 0
                        .Greed = CShort(Int(Rnd() * 8) + 2)

                        iTest = CShort(Int(Rnd() * 100) + 1)
                        If (iTest <= 2) Then 'Integrity
                            .Integrity = 1
                        ElseIf (iTest <= 5) Then
                            .Integrity = 2
                        ElseIf (iTest <= 7) Then
                            .Integrity = 3
                        ElseIf (iTest <= 10) Then
                            .Integrity = 4
                        ElseIf (iTest <= 40) Then
                            .Integrity = 5
                        ElseIf (iTest <= 70) Then
                            .Integrity = 6
                        ElseIf (iTest <= 75) Then
                            .Integrity = 7
                        ElseIf (iTest <= 80) Then
                            .Integrity = 8
                        ElseIf (iTest <= 90) Then
                            .Integrity = 9
                        Else
                            .Integrity = 10
                        End If


                        ' The role flags are the reverse of the GM block: IsCoach is True and IsGM
                        ' is False.
                        .IsCoach = True
                        .IsGM = False
                        .IsHuman = False
                        .NonPlayerID = CCur
                        .OffPace = CShort(Int(Rnd() * 8) + 2)
                        iTest = CShort(Int(Rnd() * 100) + 1)
                        If (iTest <= 2) Then 'Personality
                            .Personality = 1
                        ElseIf (iTest <= 5) Then
                            .Personality = 2
                        ElseIf (iTest <= 7) Then
                            .Personality = 3
                        ElseIf (iTest <= 10) Then
                            .Personality = 4
                        ElseIf (iTest <= 40) Then
                            .Personality = 5
                        ElseIf (iTest <= 70) Then
                            .Personality = 6
                        ElseIf (iTest <= 75) Then
                            .Personality = 7
                        ElseIf (iTest <= 80) Then
                            .Personality = 8
                        ElseIf (iTest <= 90) Then
                            .Personality = 9
                        Else
                            .Personality = 10
                        End If
                        .PlayerPref = CShort(Int(Rnd() * 8) + 2)
                        .Rotation = CShort(Int(Rnd() * 8) + 2)
                        .TeamID = TeamList.Item(TeamID).TeamID
                        .UniqueNPID = .NonPlayerID
                        .ZoneD = CShort(Int(Rnd() * 8) + 2)

                        ' Each coach repeats the Countries lookup, even though the country matches
                        ' its team's GM. That is one extra query per record.
                        rsCountries = dbListEuro.OpenRecordset("SELECT * FROM Countries WHERE Id = " & CStr(.Country))
                        FirstNName = CStr(rsCountries.Fields("Country").Value)
                        rsCountries.Close()
                        Marshal.ReleaseComObject(rsCountries)

                        ' Find a First Name
                        bOK = False
                        rsCountries = dbListEuro.OpenRecordset("NonUSFirstName")
                        TotalNames = rsCountries.RecordCount
                        rsCountries.Close()
                        Marshal.ReleaseComObject(rsCountries)

                        ' Same rejection loop as the GM's. A country with few first names needs
                        ' more queries: 10 matches among 2,000 rows average about 200 tries.
                        While Not bOK
                            NameID = CInt(Int(TotalNames * Rnd()) + 1)
                            rsCountries = dbListEuro.OpenRecordset("SELECT FirstName, Country FROM NonUSFirstName WHERE Id = " & CStr(NameID))
                            If (rsCountries.Fields("Country").Value = FirstNName) Then
                                .SetFirstName(CStr(rsCountries.Fields("FirstName").Value))
                                bOK = True
                            End If
                            rsCountries.Close()
                            Marshal.ReleaseComObject(rsCountries)
                        End While

                        ' Find a Last Name
                        bOK = False
                        rsCountries = dbListEuro.OpenRecordset("NonUSLastName")
                        TotalNames = rsCountries.RecordCount
                        rsCountries.Close()
                        Marshal.ReleaseComObject(rsCountries)

                        While Not bOK
                            NameID = CInt(Int(TotalNames * Rnd()) + 1)
                            rsCountries = dbListEuro.OpenRecordset("SELECT LastName, Country FROM NonUSLastName WHERE Id = " & CStr(NameID))
                            If (rsCountries.Fields("Country").Value = FirstNName) Then
                                .SetLastName(CStr(rsCountries.Fields("LastName").Value))
                                bOK = True
                            End If
                            rsCountries.Close()
                            Marshal.ReleaseComObject(rsCountries)
                        End While

                        ' Same budget scheme as for the GM. Only the GetStaffLevel input and the slot-2
                        ' range differ by slot.
                        .SetEvalDef(20, 1)
                        .SetDevPlayer(20, 1)
                        .SetEvalOff(20, 1)
                        .SetStrategy(20, 1)
                        .SetEvalPot(20, 1)

                        ' A lower-slot coach whose GetStaffLevel result is under 100 goes negative here
                        ' and ends with skills below 20.
                        LevelCL -= 100
                        ' Same roll bands as the GM's: 5% spread-all, 5% for each single skill and
                        ' 70% flat gains. The budget comes from this slot's own GetStaffLevel
                        ' result.
                        iTest = CShort(Int(Rnd() * 100) + 1)
                        If (iTest <= 5) Then 'increase all
                            .SetEvalDef(CShort(.GetEvalDef(1) + Int(LevelCL * 0.2)), 1)
                            .SetDevPlayer(CShort(.GetDevPlayer(1) + Int(LevelCL * 0.2)), 1)
                            .SetEvalOff(CShort(.GetEvalOff(1) + Int(LevelCL * 0.2)), 1)
                            .SetStrategy(CShort(.GetStrategy(1) + Int(LevelCL * 0.2)), 1)
                            .SetEvalPot(CShort(.GetEvalPot(1) + Int(LevelCL * 0.2)), 1)
                            LevelCL = 0
                        ElseIf (iTest <= 10) Then 'increase defense
                            ' Example: a budget of 55 in the defence branch takes EvalDef from 20
                            ' to 60 and leaves 15 for the split.
                            If (LevelCL >= 40) Then
                                .SetEvalDef(CShort(.GetEvalDef(1) + 40), 1)
                                LevelCL -= 40
                            Else
                                .SetEvalDef(.GetEvalDef(1) + LevelCL, 1)
                                LevelCL = 0
                            End If
                        ElseIf (iTest <= 15) Then 'increase devplayer
                            If (LevelCL >= 40) Then
                                .SetDevPlayer(CShort(.GetDevPlayer(1) + 40), 1)
                                LevelCL -= 40
                            Else
                                .SetDevPlayer(.GetDevPlayer(1) + LevelCL, 1)
                                LevelCL = 0
                            End If
                        ElseIf (iTest <= 20) Then 'increase offense
                            If (LevelCL >= 40) Then
                                .SetEvalOff(CShort(.GetEvalOff(1) + 40), 1)
                                LevelCL -= 40
                            Else
                                .SetEvalOff(.GetEvalOff(1) + LevelCL, 1)
                                LevelCL = 0
                            End If

                        ElseIf (iTest <= 25) Then 'increase strategy
                            If (LevelCL >= 40) Then
                                .SetStrategy(CShort(.GetStrategy(1) + 40), 1)
                                LevelCL -= 40
                            Else
                                .SetStrategy(.GetStrategy(1) + LevelCL, 1)
                                LevelCL = 0
                            End If
                        ElseIf (iTest <= 30) Then 'increase potential
                            If (LevelCL >= 40) Then
                                .SetEvalPot(CShort(.GetEvalPot(1) + 40), 1)
                                LevelCL -= 40
                            Else
                                .SetEvalPot(.GetEvalPot(1) + LevelCL, 1)
                                LevelCL = 0
                            End If
                        Else
                            ' With a budget of at least 50, the flat 10 is taken and the rest goes
                            ' to the split. A budget of 60 leaves 10.
                            If (LevelCL >= 50) Then
                                .SetEvalDef(CShort(.GetEvalDef(1) + 10), 1)
                                .SetDevPlayer(CShort(.GetDevPlayer(1) + 10), 1)
                                .SetEvalOff(CShort(.GetEvalOff(1) + 10), 1)
                                .SetStrategy(CShort(.GetStrategy(1) + 10), 1)
                                .SetEvalPot(CShort(.GetEvalPot(1) + 10), 1)
                                LevelCL -= 50
                            Else
                                ' Negative example: a budget of −40 gives each skill Int(−4) = −4,
                                ' ending at 16, and halves to −20. The split below is then
                                ' skipped.
                                .SetEvalDef(CShort(.GetEvalDef(1) + Int(LevelCL * 0.1)), 1)
                                .SetDevPlayer(CShort(.GetDevPlayer(1) + Int(LevelCL * 0.1)), 1)
                                .SetEvalOff(CShort(.GetEvalOff(1) + Int(LevelCL * 0.1)), 1)
                                .SetStrategy(CShort(.GetStrategy(1) + Int(LevelCL * 0.1)), 1)
                                .SetEvalPot(CShort(.GetEvalPot(1) + Int(LevelCL * 0.1)), 1)
                                LevelCL = CShort(Int(LevelCL * 0.5))
                            End If
                        End If

                        If (LevelCL >= 0) Then
                            For LoopID = 1 To 5
                                CLevel(LoopID) = 0
                            Next

                            ' As with the GM, Strategy's share is set first, so it is the only
                            ' share that never depends on the other shares.
                            iTest = CShort(Int(Rnd() * 31) + 15) 'How much 15% of 50% of the Level is going to increase Strategy
                            If ((.GetStrategy(1) + Int(iTest / 100 * LevelCL)) <= 95) Then
                                CLevel(1) = iTest
                            Else
                                CLevel(1) = CShort(Int(((95 - .GetStrategy(1)) / LevelCL) * 100))
                            End If

                            iTest = CShort(Int(Rnd() * 100) + 1) 'Increase the relation between Strategy and Eval
                            ' The pair order decides which of EvalOff and EvalDef draws from 1 to
                            ' (80 − Strategy share) and which from the tighter range after it.
                            If (iTest <= 50) Then
                                iTest = CShort(Int(Rnd() * ((100 - CLevel(1)) - 20)) + 1)
                                If ((.GetEvalOff(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                                    CLevel(2) = iTest
                                Else
                                    CLevel(2) = CShort(Int(((95 - .GetEvalOff(1)) / LevelCL) * 100))
                                End If

                                iTest = CShort(Int(Rnd() * (((100 - CLevel(1)) - CLevel(2)) - 10)) + 1) 'Increase the relation between the rest after Off and Strategy and Eval
                                If ((.GetEvalDef(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                                    CLevel(3) = iTest
                                Else
                                    CLevel(3) = CShort(Int(((95 - .GetEvalDef(1)) / LevelCL) * 100))
                                End If
                            Else
                                ' Mirror of the branch above with EvalDef first: the same ranges
                                ' with the two skills swapped.
                                iTest = CShort(Int(Rnd() * ((100 - CLevel(1)) - 20)) + 1)
                                If ((.GetEvalDef(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                                    CLevel(3) = iTest
                                Else
                                    CLevel(3) = CShort(Int(((95 - .GetEvalDef(1)) / LevelCL) * 100))
                                End If

                                iTest = CShort(Int(Rnd() * (((100 - CLevel(1)) - CLevel(3)) - 10)) + 1)
                                If ((.GetEvalOff(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                                    CLevel(2) = iTest
                                Else
                                    CLevel(2) = CShort(Int(((95 - .GetEvalOff(1)) / LevelCL) * 100))
                                End If
                            End If

                            iTest = CShort(Int(Rnd() * (((100 - CLevel(1)) - CLevel(2)) - CLevel(3))) + 1)
                            If ((.GetDevPlayer(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                                CLevel(4) = iTest
                            Else
                                CLevel(4) = CShort(Int(((95 - .GetDevPlayer(1)) / LevelCL) * 100))
                            End If

                            ' EvalPot takes the rest. With Strategy 30, EvalOff 20, EvalDef 25 and
                            ' DevPlayer 10, that is 15.
                            iTest = CShort((((100 - CLevel(1)) - CLevel(2)) - CLevel(3)) - CLevel(4)) 'Put the rest on Eval Pot
                            If ((.GetEvalPot(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                                CLevel(5) = iTest
                            Else
                                CLevel(5) = CShort(Int(((95 - .GetEvalPot(1)) / LevelCL) * 100))
                            End If


                            ' Same leftover rule as the GM's. Only a cut EvalPot share leaves
                            ' anything, and up to 4 points can be dropped by the flooring.
                            iTest = CShort(((((100 - CLevel(1)) - CLevel(2)) - CLevel(3)) - CLevel(4)) - CLevel(5))
                            If (iTest > 0) Then
                                CLevel(1) = CShort(CLevel(1) + Int(iTest * 0.2))
                                CLevel(2) = CShort(CLevel(2) + Int(iTest * 0.2))
                                CLevel(3) = CShort(CLevel(3) + Int(iTest * 0.2))
                                CLevel(4) = CShort(CLevel(4) + Int(iTest * 0.2))
                                CLevel(5) = CShort(CLevel(5) + Int(iTest * 0.2))
                            End If

                            ' Each gain is floored separately. With a budget of 15 and a 31%
                            ' share, a skill gains Int(4.65) = 4, so small budgets lose a point or
                            ' more across the five skills.
                            .SetEvalDef(CShort(.GetEvalDef(1) + Int((LevelCL * (CLevel(3) / 100)))), 1)
                            .SetDevPlayer(CShort(.GetDevPlayer(1) + Int((LevelCL * (CLevel(4) / 100)))), 1)
                            .SetEvalOff(CShort(.GetEvalOff(1) + Int((LevelCL * (CLevel(2) / 100)))), 1)
                            .SetStrategy(CShort(.GetStrategy(1) + Int((LevelCL * (CLevel(1) / 100)))), 1)
                            .SetEvalPot(CShort(.GetEvalPot(1) + Int((LevelCL * (CLevel(5) / 100)))), 1)
                            LevelCL = 0
                        End If

                        ' Caps index 1 at 100 before index 2 is derived from it, so index 2 never
                        ' starts above 100.
                        If (.GetEvalDef(1) > 100) Then
                            .SetEvalDef(100, 1)
                        End If
                        If (.GetDevPlayer(1) > 100) Then
                            .SetDevPlayer(100, 1)
                        End If
                        If (.GetEvalOff(1) > 100) Then
                            .SetEvalOff(100, 1)
                        End If
                        If (.GetStrategy(1) > 100) Then
                            .SetStrategy(100, 1)
                        End If
                        If (.GetEvalPot(1) > 100) Then
                            .SetEvalPot(100, 1)
                        End If

                        ' For a coach this branch follows the slot, so slot 1 gains 0–10 percent
                        ' at index 2.
                        If (CoachID = 1) Then
                            iTest = CShort(Int(Rnd() * 11) + 0)
                            .SetEvalDef(CShort(Int(.GetEvalDef(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 0)
                            .SetDevPlayer(CShort(Int(.GetDevPlayer(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 0)
                            .SetEvalOff(CShort(Int(.GetEvalOff(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 0)
                            .SetStrategy(CShort(Int(.GetStrategy(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 0)
                            .SetEvalPot(CShort(Int(.GetEvalPot(1) * (1 + (iTest / 100)))), 2)
                        ElseIf (CoachID = 2) Then
                            ' Slot 2 gains 5–15 percent, so its index 2 always sits above index 1
                            ' unless flooring hides it. For example, 40 with a roll of 5 gives
                            ' Int(42) = 42.
                            iTest = CShort(Int(Rnd() * 11) + 5)
                            .SetEvalDef(CShort(Int(.GetEvalDef(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 5)
                            .SetDevPlayer(CShort(Int(.GetDevPlayer(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 5)
                            .SetEvalOff(CShort(Int(.GetEvalOff(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 5)
                            .SetStrategy(CShort(Int(.GetStrategy(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 11) + 5)
                            .SetEvalPot(CShort(Int(.GetEvalPot(1) * (1 + (iTest / 100)))), 2)
                        Else
                            ' Slots 3 and 4 gain 0–15 percent. For example, 40 with a roll of 10
                            ' gives 44.
                            iTest = CShort(Int(Rnd() * 16) + 0)
                            .SetEvalDef(CShort(Int(.GetEvalDef(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 16) + 0)
                            .SetDevPlayer(CShort(Int(.GetDevPlayer(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 16) + 0)
                            .SetEvalOff(CShort(Int(.GetEvalOff(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 16) + 0)
                            .SetStrategy(CShort(Int(.GetStrategy(1) * (1 + (iTest / 100)))), 2)
                            iTest = CShort(Int(Rnd() * 16) + 0)
                            .SetEvalPot(CShort(Int(.GetEvalPot(1) * (1 + (iTest / 100)))), 2)
                        End If

                        ' With a 15 percent gain, 88 at index 1 already reaches Int(101.2) = 101
                        ' here before the cap brings it back to 100.
                        If (.GetEvalDef(2) > 100) Then
                            .SetEvalDef(100, 2)
                        End If
                        If (.GetDevPlayer(2) > 100) Then
                            .SetDevPlayer(100, 2)
                        End If
                        If (.GetEvalOff(2) > 100) Then
                            .SetEvalOff(100, 2)
                        End If
                        If (.GetStrategy(2) > 100) Then
                            .SetStrategy(100, 2)
                        End If
                        If (.GetEvalPot(2) > 100) Then
                            .SetEvalPot(100, 2)
                        End If

                        ' Zeroes the three per-record statistic entries, the same as for GMs.
                        For LoopID = 1 To 3
                            .SetExperience(0, LoopID)
                            .SetLosses(0, LoopID)
                            .SetPlayoffs(0, LoopID)
                            .SetTitles(0, LoopID)
                            .SetWins(0, LoopID)
                        Next

                        ' Zeroes the 120 negotiation entries for the coach.
                        For LoopID = 1 To 120
                            .SetChancesLeft(0, LoopID)
                            .SetCurrentDemand(0, LoopID)
                            .SetMinimumAccepting(0, LoopID)
                            .SetMinimumYears(0, LoopID)
                            .SetYearsDemand(0, LoopID)
                        Next

                        ' The salary uses index-1 skills only, so the random index-2 gains never
                        ' affect pay.
                        TCoaches = 0
                        TCoaches = TCoaches + (CLng(.GetStrategy(1)) / 100) * 75000
                        TCoaches = TCoaches + (CLng(.GetEvalOff(1)) / 100) * 400000
                        TCoaches = TCoaches + (CLng(.GetEvalDef(1)) / 100) * 400000
                        TCoaches = TCoaches + (CLng(.GetEvalPot(1)) / 100) * 400000
                        TCoaches = TCoaches + (CLng(.GetDevPlayer(1)) / 100) * 400000

                        ' Same 15% and bounds as the GM's. Strategy 60, EvalOff 50, EvalDef 55,
                        ' DevPlayer 40 and EvalPot 45 give 45,000 + 760,000 = 805,000, for a
                        ' salary of 120,750.
                        TCoaches = CInt(Int(TCoaches * 0.15))
                        If (TCoaches >= 1000000) Then
                            TCoaches = 1000000
                        ElseIf (TCoaches <= 50000) Then
                            TCoaches = 50000
                        End If

                        For LoopID = 1 To 7
                            .SetContractYear(0, LoopID)
                        Next

                        ' ContractYears comes from ContYears (1–4), so years 5 to 7 stay 0 for
                        ' every team coach.
                        For LoopID = 1 To .ContractYears
                            .SetContractYear(TCoaches, LoopID)
                        Next

                        ' Same photo ranges as the GM's: 21–60 or 81–120.
                        iTest = CShort(Int(Rnd() * 80) + 1)
                        If (iTest <= 40) Then
                            iTest = iTest + 20
                        Else
                            iTest = iTest + 40
                        End If

                        .SetNonPlayerPhoto(CStr(iTest) & ".jpg")
                        .SetNPPassword("password")
                    End With

                    ' The Add keeps the next CCur one above the list count, including for the next
                    ' slot of this same team.
                    NonPlayerList.Add(NewGM)

                    ' One more record counted, as for each GM.
                    League.TotalOIDs = League.TotalOIDs + 1
                End If
            Next
        Next

        ' Second pass: 48 GMs with no team. The loop counter only numbers the records and picks a
        ' country band; it does not index TeamList here.
        For TeamID = 1 To 48
            ' The level input is −9 to 70. It goes to GetStaffLevel in place of a team Overall, always
            ' with slot 2.
            iTest = CShort(Int(Rnd() * 80) + 1 - 10)
            ' The slot argument is 2 for every pool GM, whatever the record number.
            LevelCL = GetStaffLevel(iTest, 2)

            ' Bands of consecutive records fix the country: 2, 3 or 4 records each across 18
            ' countries, 48 in all. Countries 7, 12, 16 and 19 get four pool GMs each, and 8, 9,
            ' 17 and 20 get three.
            If (TeamID <= 2) Then
                CountryID = 2 'Canada
            ElseIf (TeamID <= 4) Then
                CountryID = 3 'Croatia
            ElseIf (TeamID <= 6) Then
                CountryID = 4 'Czech
            ElseIf (TeamID <= 8) Then
                CountryID = 5 'Denmark
            ElseIf (TeamID <= 12) Then
                CountryID = 7 'Finland
            ElseIf (TeamID <= 15) Then
                CountryID = 8  'France
            ElseIf (TeamID <= 18) Then
                CountryID = 9 'Germany
            ElseIf (TeamID <= 20) Then
                CountryID = 11 'Italy
            ElseIf (TeamID <= 24) Then
                CountryID = 12 'Latvia
            ElseIf (TeamID <= 26) Then
                CountryID = 13 'Lithuania
            ElseIf (TeamID <= 28) Then
                CountryID = 14 'Netherlands
            ElseIf (TeamID <= 30) Then
                CountryID = 15 'Norway
            ElseIf (TeamID <= 34) Then
                CountryID = 16 'Poland
            ElseIf (TeamID <= 37) Then
                CountryID = 17 'Russia
            ElseIf (TeamID <= 39) Then
                CountryID = 18 ' Slovakia
            ElseIf (TeamID <= 43) Then
                CountryID = 19 ' Sloveniya
            ElseIf (TeamID <= 46) Then
                CountryID = 20 'Sweden
            ElseIf (TeamID <= 48) Then
                CountryID = 25 ' Yugoslavia
            End If

            ' Same ID rule as in the team pass, continuing from wherever the team pass left the
            ' list.
            CCur = NonPlayerList.Count + 1

            NewGM = New clsNonPlayer()
            With NewGM
                .Age = CShort(Int(Rnd() * 30) + 35)
                ' Pool GMs draw Ambition 1 to 5, unlike team GMs, who get 4 or 5.
                .Ambition = CShort(Int(Rnd() * 5) + 1)
                .Attitude = 100
                ' Stored at level 4, like team GMs.
                .CoachLevel = 4
                ' ContractYears is 0, so pool records carry no salary: none is computed, and all
                ' seven contract years stay 0.
                .ContractYears = 0
                ' The country comes from the band above rather than from a team.
                .Country = CountryID
                .CrashDefReb = CShort(Int(Rnd() * 8) + 2)
                .CrashOffReb = CShort(Int(Rnd() * 8) + 2)
                .DefIntesity = CShort(Int(Rnd() * 10) + 1)
                .Destiny = CShort(Int(Rnd() * 200) + 1)
                .Discipline = CShort(Int(Rnd() * 10) + 1)
                .FireRating = 0
                .FullCtD = CShort(Int(Rnd() * 6) + 1)
                .GMPlayoffs = 0
                .GMTitles = 0
                .GMWinSeasons = 0
                .Greed = CShort(Int(Rnd() * 8) + 2)
                iTest = CShort(Int(Rnd() * 100) + 1)
                If (iTest <= 2) Then 'Integrity
                    .Integrity = 1
                ElseIf (iTest <= 5) Then
                    .Integrity = 2
                ElseIf (iTest <= 7) Then
                    .Integrity = 3
                ElseIf (iTest <= 10) Then
                    .Integrity = 4
                ElseIf (iTest <= 40) Then
                    .Integrity = 5
                ElseIf (iTest <= 70) Then
                    .Integrity = 6
                ElseIf (iTest <= 75) Then
                    .Integrity = 7
                ElseIf (iTest <= 80) Then
                    .Integrity = 8
                ElseIf (iTest <= 90) Then
                    .Integrity = 9
                Else
                    .Integrity = 10
                End If

                .IsCoach = False
                .IsGM = True
                .IsHuman = False
                .NonPlayerID = CCur
                .OffPace = CShort(Int(Rnd() * 8) + 2)
                iTest = CShort(Int(Rnd() * 100) + 1)
                If (iTest <= 2) Then 'Personality
                    .Personality = 1
                ElseIf (iTest <= 5) Then
                    .Personality = 2
                ElseIf (iTest <= 7) Then
                    .Personality = 3
                ElseIf (iTest <= 10) Then
                    .Personality = 4
                ElseIf (iTest <= 40) Then
                    .Personality = 5
                ElseIf (iTest <= 70) Then
                    .Personality = 6
                ElseIf (iTest <= 75) Then
                    .Personality = 7
                ElseIf (iTest <= 80) Then
                    .Personality = 8
                ElseIf (iTest <= 90) Then
                    .Personality = 9
                Else
                    .Personality = 10
                End If
                .PlayerPref = CShort(Int(Rnd() * 8) + 2)
                .Rotation = CShort(Int(Rnd() * 8) + 2)
                ' TeamID 0 marks the record as belonging to no team.
                .TeamID = 0
                .UniqueNPID = .NonPlayerID
                .ZoneD = CShort(Int(Rnd() * 8) + 2)

                ' Same Countries lookup as the team records; a missing Id raises an error when
                ' Fields is read.
                rsCountries = dbListEuro.OpenRecordset("SELECT * FROM Countries WHERE Id = " & CStr(.Country))
                FirstNName = CStr(rsCountries.Fields("Country").Value)
                rsCountries.Close()
                Marshal.ReleaseComObject(rsCountries)

                ' Find a First Name
                bOK = False
                rsCountries = dbListEuro.OpenRecordset("NonUSFirstName")
                TotalNames = rsCountries.RecordCount
                rsCountries.Close()
                Marshal.ReleaseComObject(rsCountries)

                ' Same first-name rejection loop; it ends only when a row from this country is
                ' drawn.
                While Not bOK
                    NameID = CInt(Int(TotalNames * Rnd()) + 1)
                    rsCountries = dbListEuro.OpenRecordset("SELECT FirstName, Country FROM NonUSFirstName WHERE Id = " & CStr(NameID))
                    If (rsCountries.Fields("Country").Value = FirstNName) Then
                        .SetFirstName(CStr(rsCountries.Fields("FirstName").Value))
                        bOK = True
                    End If
                    rsCountries.Close()
                    Marshal.ReleaseComObject(rsCountries)
                End While

                ' Find a Last Name
                bOK = False
                rsCountries = dbListEuro.OpenRecordset("NonUSLastName")
                TotalNames = rsCountries.RecordCount
                rsCountries.Close()
                Marshal.ReleaseComObject(rsCountries)

                While Not bOK
                    NameID = CInt(Int(TotalNames * Rnd()) + 1)
                    rsCountries = dbListEuro.OpenRecordset("SELECT LastName, Country FROM NonUSLastName WHERE Id = " & CStr(NameID))
                    If (rsCountries.Fields("Country").Value = FirstNName) Then
                        .SetLastName(CStr(rsCountries.Fields("LastName").Value))
                        bOK = True
                    End If
                    rsCountries.Close()
                    Marshal.ReleaseComObject(rsCountries)
                End While

                .SetEvalDef(20, 1)
                .SetDevPlayer(20, 1)
                .SetEvalOff(20, 1)
                .SetStrategy(20, 1)
                .SetEvalPot(20, 1)

                ' A GetStaffLevel result under 100 is likely for inputs near the bottom of −9 to 70.
                ' Those GMs end below 20 on several skills.
                LevelCL -= 100
                ' Same spending rules as the team records. For example, a budget of 40 in the 70%
                ' branch adds Int(4) = 4 to each skill, giving 24, and halves to 20 for the split.
                iTest = CShort(Int(Rnd() * 100) + 1)
                If (iTest <= 5) Then 'increase all
                    .SetEvalDef(CShort(.GetEvalDef(1) + Int(LevelCL * 0.2)), 1)
                    .SetDevPlayer(CShort(.GetDevPlayer(1) + Int(LevelCL * 0.2)), 1)
                    .SetEvalOff(CShort(.GetEvalOff(1) + Int(LevelCL * 0.2)), 1)
                    .SetStrategy(CShort(.GetStrategy(1) + Int(LevelCL * 0.2)), 1)
                    .SetEvalPot(CShort(.GetEvalPot(1) + Int(LevelCL * 0.2)), 1)
                    LevelCL = 0
                ElseIf (iTest <= 10) Then 'increase defense
                    If (LevelCL >= 40) Then
                        .SetEvalDef(CShort(.GetEvalDef(1) + 40), 1)
                        LevelCL -= 40
                    Else
                        .SetEvalDef(.GetEvalDef(1) + LevelCL, 1)
                        LevelCL = 0
                    End If
                ElseIf (iTest <= 15) Then 'increase devplayer
                    If (LevelCL >= 40) Then
                        .SetDevPlayer(CShort(.GetDevPlayer(1) + 40), 1)
                        LevelCL -= 40
                    Else
                        .SetDevPlayer(.GetDevPlayer(1) + LevelCL, 1)
                        LevelCL = 0
                    End If
                ElseIf (iTest <= 20) Then 'increase offense
                    If (LevelCL >= 40) Then
                        .SetEvalOff(CShort(.GetEvalOff(1) + 40), 1)
                        LevelCL -= 40
                    Else
                        .SetEvalOff(.GetEvalOff(1) + LevelCL, 1)
                        LevelCL = 0
                    End If

                ElseIf (iTest <= 25) Then 'increase strategy
                    If (LevelCL >= 40) Then
                        .SetStrategy(CShort(.GetStrategy(1) + 40), 1)
                        LevelCL -= 40
                    Else
                        .SetStrategy(.GetStrategy(1) + LevelCL, 1)
                        LevelCL = 0
                    End If
                ElseIf (iTest <= 30) Then 'increase potential
                    If (LevelCL >= 40) Then
                        .SetEvalPot(CShort(.GetEvalPot(1) + 40), 1)
                        LevelCL -= 40
                    Else
                        .SetEvalPot(.GetEvalPot(1) + LevelCL, 1)
                        LevelCL = 0
                    End If
                Else
                    ' A budget of 80 here takes all five skills to 30 and leaves 30 for the split.
                    If (LevelCL >= 50) Then
                        .SetEvalDef(CShort(.GetEvalDef(1) + 10), 1)
                        .SetDevPlayer(CShort(.GetDevPlayer(1) + 10), 1)
                        .SetEvalOff(CShort(.GetEvalOff(1) + 10), 1)
                        .SetStrategy(CShort(.GetStrategy(1) + 10), 1)
                        .SetEvalPot(CShort(.GetEvalPot(1) + 10), 1)
                        LevelCL -= 50
                    Else
                        .SetEvalDef(CShort(.GetEvalDef(1) + Int(LevelCL * 0.1)), 1)
                        .SetDevPlayer(CShort(.GetDevPlayer(1) + Int(LevelCL * 0.1)), 1)
                        .SetEvalOff(CShort(.GetEvalOff(1) + Int(LevelCL * 0.1)), 1)
                        .SetStrategy(CShort(.GetStrategy(1) + Int(LevelCL * 0.1)), 1)
                        .SetEvalPot(CShort(.GetEvalPot(1) + Int(LevelCL * 0.1)), 1)
                        LevelCL = CShort(Int(LevelCL * 0.5))
                    End If
                End If

                ' The split again runs only for a non-negative budget, which keeps low-input pool
                ' GMs from gaining anything through the shares.
                If (LevelCL >= 0) Then
                    For LoopID = 1 To 5
                        CLevel(LoopID) = 0
                    Next

                    ' Example with a budget of 20: a 45% Strategy share adds Int(0.45 × 20) = 9.
                    iTest = CShort(Int(Rnd() * 31) + 15) 'How much 15% of 50% of the Level is going to increase Strategy
                    If ((.GetStrategy(1) + Int(iTest / 100 * LevelCL)) <= 95) Then
                        CLevel(1) = iTest
                    Else
                        CLevel(1) = CShort(Int(((95 - .GetStrategy(1)) / LevelCL) * 100))
                    End If

                    iTest = CShort(Int(Rnd() * 100) + 1) 'Increase the relation between Strategy and Eval
                    If (iTest <= 50) Then
                        iTest = CShort(Int(Rnd() * ((100 - CLevel(1)) - 20)) + 1)
                        If ((.GetEvalOff(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                            CLevel(2) = iTest
                        Else
                            CLevel(2) = CShort(Int(((95 - .GetEvalOff(1)) / LevelCL) * 100))
                        End If

                        iTest = CShort(Int(Rnd() * (((100 - CLevel(1)) - CLevel(2)) - 10)) + 1) 'Increase the relation between the rest after Off and Strategy and Eval
                        If ((.GetEvalDef(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                            CLevel(3) = iTest
                        Else
                            CLevel(3) = CShort(Int(((95 - .GetEvalDef(1)) / LevelCL) * 100))
                        End If
                    Else
                        iTest = CShort(Int(Rnd() * ((100 - CLevel(1)) - 20)) + 1)
                        If ((.GetEvalDef(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                            CLevel(3) = iTest
                        Else
                            CLevel(3) = CShort(Int(((95 - .GetEvalDef(1)) / LevelCL) * 100))
                        End If

                        iTest = CShort(Int(Rnd() * (((100 - CLevel(1)) - CLevel(3)) - 10)) + 1)
                        If ((.GetEvalOff(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                            CLevel(2) = iTest
                        Else
                            CLevel(2) = CShort(Int(((95 - .GetEvalOff(1)) / LevelCL) * 100))
                        End If
                    End If

                    ' DevPlayer draws up to the untaken rest, so EvalPot cannot be left with a
                    ' negative remainder.
                    iTest = CShort(Int(Rnd() * (((100 - CLevel(1)) - CLevel(2)) - CLevel(3))) + 1)
                    If ((.GetDevPlayer(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                        CLevel(4) = iTest
                    Else
                        CLevel(4) = CShort(Int(((95 - .GetDevPlayer(1)) / LevelCL) * 100))
                    End If

                    iTest = CShort((((100 - CLevel(1)) - CLevel(2)) - CLevel(3)) - CLevel(4)) 'Put the rest on Eval Pot
                    If ((.GetEvalPot(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                        CLevel(5) = iTest
                    Else
                        CLevel(5) = CShort(Int(((95 - .GetEvalPot(1)) / LevelCL) * 100))
                    End If


                    ' Leftover is spread in fifths, floored. A leftover of 3 adds Int(0.6) = 0 to
                    ' every share, so all 3 are dropped.
                    iTest = CShort(((((100 - CLevel(1)) - CLevel(2)) - CLevel(3)) - CLevel(4)) - CLevel(5))
                    If (iTest > 0) Then
                        CLevel(1) = CShort(CLevel(1) + Int(iTest * 0.2))
                        CLevel(2) = CShort(CLevel(2) + Int(iTest * 0.2))
                        CLevel(3) = CShort(CLevel(3) + Int(iTest * 0.2))
                        CLevel(4) = CShort(CLevel(4) + Int(iTest * 0.2))
                        CLevel(5) = CShort(CLevel(5) + Int(iTest * 0.2))
                    End If

                    ' Same share-to-skill mapping as in the team blocks: 3 to EvalDef, 4 to
                    ' DevPlayer, 2 to EvalOff, 1 to Strategy and 5 to EvalPot.
                    .SetEvalDef(CShort(.GetEvalDef(1) + Int((LevelCL * (CLevel(3) / 100)))), 1)
                    .SetDevPlayer(CShort(.GetDevPlayer(1) + Int((LevelCL * (CLevel(4) / 100)))), 1)
                    .SetEvalOff(CShort(.GetEvalOff(1) + Int((LevelCL * (CLevel(2) / 100)))), 1)
                    .SetStrategy(CShort(.GetStrategy(1) + Int((LevelCL * (CLevel(1) / 100)))), 1)
                    .SetEvalPot(CShort(.GetEvalPot(1) + Int((LevelCL * (CLevel(5) / 100)))), 1)
                    LevelCL = 0
                End If

                ' Caps index 1 at 100 before the index-2 gains are applied.
                If (.GetEvalDef(1) > 100) Then
                    .SetEvalDef(100, 1)
                End If
                If (.GetDevPlayer(1) > 100) Then
                    .SetDevPlayer(100, 1)
                End If
                If (.GetEvalOff(1) > 100) Then
                    .SetEvalOff(100, 1)
                End If
                If (.GetStrategy(1) > 100) Then
                    .SetStrategy(100, 1)
                End If
                If (.GetEvalPot(1) > 100) Then
                    .SetEvalPot(100, 1)
                End If

                ' Chooses the index-2 gain range from CoachID. In this pass the loop itself does
                ' not set CoachID: it holds what the previous pass left and is advanced at the
                ' bottom of each iteration.
                If (CoachID = 1) Then
                    iTest = CShort(Int(Rnd() * 11) + 0)
                    .SetEvalDef(CShort(Int(.GetEvalDef(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 0)
                    .SetDevPlayer(CShort(Int(.GetDevPlayer(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 0)
                    .SetEvalOff(CShort(Int(.GetEvalOff(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 0)
                    .SetStrategy(CShort(Int(.GetStrategy(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 0)
                    .SetEvalPot(CShort(Int(.GetEvalPot(1) * (1 + (iTest / 100)))), 2)
                ElseIf (CoachID = 2) Then
                    iTest = CShort(Int(Rnd() * 11) + 5)
                    .SetEvalDef(CShort(Int(.GetEvalDef(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 5)
                    .SetDevPlayer(CShort(Int(.GetDevPlayer(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 5)
                    .SetEvalOff(CShort(Int(.GetEvalOff(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 5)
                    .SetStrategy(CShort(Int(.GetStrategy(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 5)
                    .SetEvalPot(CShort(Int(.GetEvalPot(1) * (1 + (iTest / 100)))), 2)
                Else
                    iTest = CShort(Int(Rnd() * 16) + 0)
                    .SetEvalDef(CShort(Int(.GetEvalDef(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 16) + 0)
                    .SetDevPlayer(CShort(Int(.GetDevPlayer(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 16) + 0)
                    .SetEvalOff(CShort(Int(.GetEvalOff(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 16) + 0)
                    .SetStrategy(CShort(Int(.GetStrategy(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 16) + 0)
                    .SetEvalPot(CShort(Int(.GetEvalPot(1) * (1 + (iTest / 100)))), 2)
                End If

                ' Caps index 2 at 100; a gain of up to 15 percent can push a high index-1 value
                ' past it.
                If (.GetEvalDef(2) > 100) Then
                    .SetEvalDef(100, 2)
                End If
                If (.GetDevPlayer(2) > 100) Then
                    .SetDevPlayer(100, 2)
                End If
                If (.GetEvalOff(2) > 100) Then
                    .SetEvalOff(100, 2)
                End If
                If (.GetStrategy(2) > 100) Then
                    .SetStrategy(100, 2)
                End If
                If (.GetEvalPot(2) > 100) Then
                    .SetEvalPot(100, 2)
                End If

                ' Zeroes the three statistic entries for the pool GM.
                For LoopID = 1 To 3
                    .SetExperience(0, LoopID)
                    .SetLosses(0, LoopID)
                    .SetPlayoffs(0, LoopID)
                    .SetTitles(0, LoopID)
                    .SetWins(0, LoopID)
                Next

                For LoopID = 1 To 120
                    .SetChancesLeft(0, LoopID)
                    .SetCurrentDemand(0, LoopID)
                    .SetMinimumAccepting(0, LoopID)
                    .SetMinimumYears(0, LoopID)
                    .SetYearsDemand(0, LoopID)
                Next

                ' Only the clearing runs for pool records. With ContractYears 0 there is no salary
                ' to fill in.
                For LoopID = 1 To 7
                    .SetContractYear(0, LoopID)
                Next

                ' Same photo ranges as every other record: 21–60 or 81–120.
                iTest = CShort(Int(Rnd() * 80) + 1)
                If (iTest <= 40) Then
                    iTest = iTest + 20
                Else
                    iTest = iTest + 40
                End If

                .SetNonPlayerPhoto(CStr(iTest) & ".jpg")
                .SetNPPassword("password")
            End With

            ' Appends the pool GM, so the next CCur moves up by one.
            NonPlayerList.Add(NewGM)

            ' Pool GMs count toward League.TotalOIDs the same way team staff do.
            League.TotalOIDs = League.TotalOIDs + 1

            ' Advances CoachID after each pool GM: 4 wraps to 2, and any other value goes up by
            ' one.
            If (CoachID = 4) Then
                CoachID = 2
            Else
                CoachID = CoachID + 1
            End If
        Next

        ' Starts the level rotation at 4. Over 130 records the levels run 4, 2, 3, 4, 2, 3 and so
        ' on, giving 44 coaches at level 4 and 43 each at levels 2 and 3. Level 1 never occurs in
        ' this pass.
        CoachID = 4
        ' Third pass: 130 coaches with no team. As in the GM pass, the loop counter only counts
        ' records.
        For TeamID = 1 To 130
            ' Same −9 to 70 input as the pool GMs, but GetStaffLevel gets the rotating level.
            iTest = CShort(Int(Rnd() * 80) + 1 - 10)
            ' Unlike the pool GMs, the slot argument follows the rotation, so each random input is
            ' sized as level 4, 2 or 3 in turn.
            LevelCL = GetStaffLevel(iTest, CoachID)

            ' The country is a weighted draw out of 1,000 rather than a fixed band. Widths run
            ' from 14 (1.4%) for countries 2, 4, 18 and 25 up to 111 (11.1%) for 7, 12, 16 and 19.
            ' A roll of 500, for example, falls in the band for 12.
            iTest = CShort(Int(Rnd() * 1000) + 1)
            If (iTest <= 14) Then
                CountryID = 2 'Canada
            ElseIf (iTest <= 42) Then
                CountryID = 3 'Croatia
            ElseIf (iTest <= 56) Then
                CountryID = 4 'Czech
            ElseIf (iTest <= 84) Then
                CountryID = 5 'Denmark
            ElseIf (iTest <= 195) Then
                CountryID = 7 'Finland
            ElseIf (iTest <= 264) Then
                CountryID = 8  'France
            ElseIf (iTest <= 347) Then
                CountryID = 9 'Germany
            ElseIf (iTest <= 389) Then
                CountryID = 11 'Italy
            ElseIf (iTest <= 500) Then
                CountryID = 12 'Latvia
            ElseIf (iTest <= 528) Then
                CountryID = 13 'Lithuania
            ElseIf (iTest <= 556) Then
                CountryID = 14 'Netherlands
            ElseIf (iTest <= 612) Then
                CountryID = 15 'Norway
            ElseIf (iTest <= 723) Then
                CountryID = 16 'Poland
            ElseIf (iTest <= 792) Then
                CountryID = 17 'Russia
            ElseIf (iTest <= 806) Then
                CountryID = 18 ' Slovakia
            ElseIf (iTest <= 917) Then
                CountryID = 19 ' Sloveniya
            ElseIf (iTest <= 986) Then
                CountryID = 20 'Sweden
            ElseIf (iTest <= 1000) Then
                CountryID = 25 ' Yugoslavia
            End If

            CCur = NonPlayerList.Count + 1

            NewGM = New clsNonPlayer()
            With NewGM
                .Age = CShort(Int(Rnd() * 30) + 35)
                .Ambition = CShort(Int(Rnd() * 5) + 1)
                .Attitude = 100
                ' The rotating level is stored as CoachLevel. It matches the slot argument given
                ' to GetStaffLevel and the index-2 range used below.
                .CoachLevel = CoachID
                ' Pool coaches are unsigned: ContractYears 0, with no salary computed.
                .ContractYears = 0
                .Country = CountryID
                .CrashDefReb = CShort(Int(Rnd() * 8) + 2)
                .CrashOffReb = CShort(Int(Rnd() * 8) + 2)
                .DefIntesity = CShort(Int(Rnd() * 10) + 1)
                .Destiny = CShort(Int(Rnd() * 200) + 1)
                .Discipline = CShort(Int(Rnd() * 10) + 1)
                .FireRating = 0
                .FullCtD = CShort(Int(Rnd() * 6) + 1)
                .GMPlayoffs = 0
                .GMTitles = 0
                .GMWinSeasons = 0
                .Greed = CShort(Int(Rnd() * 8) + 2)
                iTest = CShort(Int(Rnd() * 100) + 1)
                If (iTest <= 2) Then 'Integrity
                    .Integrity = 1
                ElseIf (iTest <= 5) Then
                    .Integrity = 2
                ElseIf (iTest <= 7) Then
                    .Integrity = 3
                ElseIf (iTest <= 10) Then
                    .Integrity = 4
                ElseIf (iTest <= 40) Then
                    .Integrity = 5
                ElseIf (iTest <= 70) Then
                    .Integrity = 6
                ElseIf (iTest <= 75) Then
                    .Integrity = 7
                ElseIf (iTest <= 80) Then
                    .Integrity = 8
                ElseIf (iTest <= 90) Then
                    .Integrity = 9
                Else
                    .Integrity = 10
                End If


                .IsCoach = True
                .IsGM = False
                .IsHuman = False
                .NonPlayerID = CCur
                .OffPace = CShort(Int(Rnd() * 8) + 2)
                iTest = CShort(Int(Rnd() * 100) + 1)
                If (iTest <= 2) Then 'Personality
                    .Personality = 1
                ElseIf (iTest <= 5) Then
                    .Personality = 2
                ElseIf (iTest <= 7) Then
                    .Personality = 3
                ElseIf (iTest <= 10) Then
                    .Personality = 4
                ElseIf (iTest <= 40) Then
                    .Personality = 5
                ElseIf (iTest <= 70) Then
                    .Personality = 6
                ElseIf (iTest <= 75) Then
                    .Personality = 7
                ElseIf (iTest <= 80) Then
                    .Personality = 8
                ElseIf (iTest <= 90) Then
                    .Personality = 9
                Else
                    .Personality = 10
                End If
                .PlayerPref = CShort(Int(Rnd() * 8) + 2)
                .Rotation = CShort(Int(Rnd() * 8) + 2)
                ' TeamID 0: the coach belongs to no team.
                .TeamID = 0
                .UniqueNPID = .NonPlayerID
                .ZoneD = CShort(Int(Rnd() * 8) + 2)

                rsCountries = dbListEuro.OpenRecordset("SELECT * FROM Countries WHERE Id = " & CStr(.Country))
                FirstNName = CStr(rsCountries.Fields("Country").Value)
                rsCountries.Close()
                Marshal.ReleaseComObject(rsCountries)

                ' Find a First Name
                bOK = False
                ' Row count for the first-name draw, read fresh for every coach.
                rsCountries = dbListEuro.OpenRecordset("NonUSFirstName")
                TotalNames = rsCountries.RecordCount
                rsCountries.Close()
                Marshal.ReleaseComObject(rsCountries)

                While Not bOK
                    NameID = CInt(Int(TotalNames * Rnd()) + 1)
                    rsCountries = dbListEuro.OpenRecordset("SELECT FirstName, Country FROM NonUSFirstName WHERE Id = " & CStr(NameID))
                    If (rsCountries.Fields("Country").Value = FirstNName) Then
                        .SetFirstName(CStr(rsCountries.Fields("FirstName").Value))
                        bOK = True
                    End If
                    rsCountries.Close()
                    Marshal.ReleaseComObject(rsCountries)
                End While

                ' Find a Last Name
                bOK = False
                rsCountries = dbListEuro.OpenRecordset("NonUSLastName")
                TotalNames = rsCountries.RecordCount
                rsCountries.Close()
                Marshal.ReleaseComObject(rsCountries)

                ' Same last-name rejection loop, paired with the first name only through the
                ' country.
                While Not bOK
                    NameID = CInt(Int(TotalNames * Rnd()) + 1)
                    rsCountries = dbListEuro.OpenRecordset("SELECT LastName, Country FROM NonUSLastName WHERE Id = " & CStr(NameID))
                    If (rsCountries.Fields("Country").Value = FirstNName) Then
                        .SetLastName(CStr(rsCountries.Fields("LastName").Value))
                        bOK = True
                    End If
                    rsCountries.Close()
                    Marshal.ReleaseComObject(rsCountries)
                End While

                .SetEvalDef(20, 1)
                .SetDevPlayer(20, 1)
                .SetEvalOff(20, 1)
                .SetStrategy(20, 1)
                .SetEvalPot(20, 1)

                ' The budget left after GetStaffLevel enters the same spending chain as every
                ' other record. For example, a result of 160 leaves 60, and a spread-all roll then
                ' adds 12 to each skill.
                LevelCL -= 100
                iTest = CShort(Int(Rnd() * 100) + 1)
                If (iTest <= 5) Then 'increase all
                    .SetEvalDef(CShort(.GetEvalDef(1) + Int(LevelCL * 0.2)), 1)
                    .SetDevPlayer(CShort(.GetDevPlayer(1) + Int(LevelCL * 0.2)), 1)
                    .SetEvalOff(CShort(.GetEvalOff(1) + Int(LevelCL * 0.2)), 1)
                    .SetStrategy(CShort(.GetStrategy(1) + Int(LevelCL * 0.2)), 1)
                    .SetEvalPot(CShort(.GetEvalPot(1) + Int(LevelCL * 0.2)), 1)
                    LevelCL = 0
                ElseIf (iTest <= 10) Then 'increase defense
                    If (LevelCL >= 40) Then
                        .SetEvalDef(CShort(.GetEvalDef(1) + 40), 1)
                        LevelCL -= 40
                    Else
                        .SetEvalDef(.GetEvalDef(1) + LevelCL, 1)
                        LevelCL = 0
                    End If
                ElseIf (iTest <= 15) Then 'increase devplayer
                    If (LevelCL >= 40) Then
                        .SetDevPlayer(CShort(.GetDevPlayer(1) + 40), 1)
                        LevelCL -= 40
                    Else
                        .SetDevPlayer(.GetDevPlayer(1) + LevelCL, 1)
                        LevelCL = 0
                    End If
                ElseIf (iTest <= 20) Then 'increase offense
                    If (LevelCL >= 40) Then
                        .SetEvalOff(CShort(.GetEvalOff(1) + 40), 1)
                        LevelCL -= 40
                    Else
                        .SetEvalOff(.GetEvalOff(1) + LevelCL, 1)
                        LevelCL = 0
                    End If

                ElseIf (iTest <= 25) Then 'increase strategy
                    If (LevelCL >= 40) Then
                        .SetStrategy(CShort(.GetStrategy(1) + 40), 1)
                        LevelCL -= 40
                    Else
                        .SetStrategy(.GetStrategy(1) + LevelCL, 1)
                        LevelCL = 0
                    End If
                ElseIf (iTest <= 30) Then 'increase potential
                    If (LevelCL >= 40) Then
                        .SetEvalPot(CShort(.GetEvalPot(1) + 40), 1)
                        LevelCL -= 40
                    Else
                        .SetEvalPot(.GetEvalPot(1) + LevelCL, 1)
                        LevelCL = 0
                    End If
                Else
                    ' A budget of 60 here takes all five skills to 30 and leaves 10, which the
                    ' split spreads by percent.
                    If (LevelCL >= 50) Then
                        .SetEvalDef(CShort(.GetEvalDef(1) + 10), 1)
                        .SetDevPlayer(CShort(.GetDevPlayer(1) + 10), 1)
                        .SetEvalOff(CShort(.GetEvalOff(1) + 10), 1)
                        .SetStrategy(CShort(.GetStrategy(1) + 10), 1)
                        .SetEvalPot(CShort(.GetEvalPot(1) + 10), 1)
                        LevelCL -= 50
                    Else
                        .SetEvalDef(CShort(.GetEvalDef(1) + Int(LevelCL * 0.1)), 1)
                        .SetDevPlayer(CShort(.GetDevPlayer(1) + Int(LevelCL * 0.1)), 1)
                        .SetEvalOff(CShort(.GetEvalOff(1) + Int(LevelCL * 0.1)), 1)
                        .SetStrategy(CShort(.GetStrategy(1) + Int(LevelCL * 0.1)), 1)
                        .SetEvalPot(CShort(.GetEvalPot(1) + Int(LevelCL * 0.1)), 1)
                        LevelCL = CShort(Int(LevelCL * 0.5))
                    End If
                End If

                ' Skipped for a negative budget, as in the other passes.
                If (LevelCL >= 0) Then
                    For LoopID = 1 To 5
                        CLevel(LoopID) = 0
                    Next

                    iTest = CShort(Int(Rnd() * 31) + 15) 'How much 15% of 50% of the Level is going to increase Strategy
                    If ((.GetStrategy(1) + Int(iTest / 100 * LevelCL)) <= 95) Then
                        CLevel(1) = iTest
                    Else
                        CLevel(1) = CShort(Int(((95 - .GetStrategy(1)) / LevelCL) * 100))
                    End If

                    iTest = CShort(Int(Rnd() * 100) + 1) 'Increase the relation between Strategy and Eval
                    ' A coin flip again orders EvalOff and EvalDef for the wider and tighter share
                    ' ranges.
                    If (iTest <= 50) Then
                        iTest = CShort(Int(Rnd() * ((100 - CLevel(1)) - 20)) + 1)
                        If ((.GetEvalOff(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                            CLevel(2) = iTest
                        Else
                            CLevel(2) = CShort(Int(((95 - .GetEvalOff(1)) / LevelCL) * 100))
                        End If

                        iTest = CShort(Int(Rnd() * (((100 - CLevel(1)) - CLevel(2)) - 10)) + 1) 'Increase the relation between the rest after Off and Strategy and Eval
                        If ((.GetEvalDef(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                            CLevel(3) = iTest
                        Else
                            CLevel(3) = CShort(Int(((95 - .GetEvalDef(1)) / LevelCL) * 100))
                        End If
                    Else
                        iTest = CShort(Int(Rnd() * ((100 - CLevel(1)) - 20)) + 1)
                        If ((.GetEvalDef(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                            CLevel(3) = iTest
                        Else
                            CLevel(3) = CShort(Int(((95 - .GetEvalDef(1)) / LevelCL) * 100))
                        End If

                        iTest = CShort(Int(Rnd() * (((100 - CLevel(1)) - CLevel(3)) - 10)) + 1)
                        If ((.GetEvalOff(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                            CLevel(2) = iTest
                        Else
                            CLevel(2) = CShort(Int(((95 - .GetEvalOff(1)) / LevelCL) * 100))
                        End If
                    End If

                    ' DevPlayer's draw is bounded by the rest, leaving EvalPot a remainder of 0 or
                    ' more.
                    iTest = CShort(Int(Rnd() * (((100 - CLevel(1)) - CLevel(2)) - CLevel(3))) + 1)
                    If ((.GetDevPlayer(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                        CLevel(4) = iTest
                    Else
                        CLevel(4) = CShort(Int(((95 - .GetDevPlayer(1)) / LevelCL) * 100))
                    End If

                    iTest = CShort((((100 - CLevel(1)) - CLevel(2)) - CLevel(3)) - CLevel(4)) 'Put the rest on Eval Pot
                    If ((.GetEvalPot(1) + Int((iTest / 100) * LevelCL)) <= 95) Then
                        CLevel(5) = iTest
                    Else
                        CLevel(5) = CShort(Int(((95 - .GetEvalPot(1)) / LevelCL) * 100))
                    End If


                    ' Leftover percent exists only when EvalPot's share was cut to keep it at 95.
                    iTest = CShort(((((100 - CLevel(1)) - CLevel(2)) - CLevel(3)) - CLevel(4)) - CLevel(5))
                    If (iTest > 0) Then
                        CLevel(1) = CShort(CLevel(1) + Int(iTest * 0.2))
                        CLevel(2) = CShort(CLevel(2) + Int(iTest * 0.2))
                        CLevel(3) = CShort(CLevel(3) + Int(iTest * 0.2))
                        CLevel(4) = CShort(CLevel(4) + Int(iTest * 0.2))
                        CLevel(5) = CShort(CLevel(5) + Int(iTest * 0.2))
                    End If

                    ' Applies the shares with floored gains, then spends the budget by setting
                    ' LevelCL to 0.
                    .SetEvalDef(CShort(.GetEvalDef(1) + Int((LevelCL * (CLevel(3) / 100)))), 1)
                    .SetDevPlayer(CShort(.GetDevPlayer(1) + Int((LevelCL * (CLevel(4) / 100)))), 1)
                    .SetEvalOff(CShort(.GetEvalOff(1) + Int((LevelCL * (CLevel(2) / 100)))), 1)
                    .SetStrategy(CShort(.GetStrategy(1) + Int((LevelCL * (CLevel(1) / 100)))), 1)
                    .SetEvalPot(CShort(.GetEvalPot(1) + Int((LevelCL * (CLevel(5) / 100)))), 1)
                    LevelCL = 0
                End If

                If (.GetEvalDef(1) > 100) Then
                    .SetEvalDef(100, 1)
                End If
                If (.GetDevPlayer(1) > 100) Then
                    .SetDevPlayer(100, 1)
                End If
                If (.GetEvalOff(1) > 100) Then
                    .SetEvalOff(100, 1)
                End If
                If (.GetStrategy(1) > 100) Then
                    .SetStrategy(100, 1)
                End If
                If (.GetEvalPot(1) > 100) Then
                    .SetEvalPot(100, 1)
                End If

                ' CoachID is 4, 2 or 3 here, so this pass uses only the 5–15 range for level 2 and
                ' the 0–15 range for levels 3 and 4.
                If (CoachID = 1) Then
                    iTest = CShort(Int(Rnd() * 11) + 0)
                    .SetEvalDef(CShort(Int(.GetEvalDef(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 0)
                    .SetDevPlayer(CShort(Int(.GetDevPlayer(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 0)
                    .SetEvalOff(CShort(Int(.GetEvalOff(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 0)
                    .SetStrategy(CShort(Int(.GetStrategy(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 0)
                    .SetEvalPot(CShort(Int(.GetEvalPot(1) * (1 + (iTest / 100)))), 2)
                ElseIf (CoachID = 2) Then
                    iTest = CShort(Int(Rnd() * 11) + 5)
                    .SetEvalDef(CShort(Int(.GetEvalDef(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 5)
                    .SetDevPlayer(CShort(Int(.GetDevPlayer(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 5)
                    .SetEvalOff(CShort(Int(.GetEvalOff(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 5)
                    .SetStrategy(CShort(Int(.GetStrategy(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 11) + 5)
                    .SetEvalPot(CShort(Int(.GetEvalPot(1) * (1 + (iTest / 100)))), 2)
                Else
                    iTest = CShort(Int(Rnd() * 16) + 0)
                    .SetEvalDef(CShort(Int(.GetEvalDef(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 16) + 0)
                    .SetDevPlayer(CShort(Int(.GetDevPlayer(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 16) + 0)
                    .SetEvalOff(CShort(Int(.GetEvalOff(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 16) + 0)
                    .SetStrategy(CShort(Int(.GetStrategy(1) * (1 + (iTest / 100)))), 2)
                    iTest = CShort(Int(Rnd() * 16) + 0)
                    .SetEvalPot(CShort(Int(.GetEvalPot(1) * (1 + (iTest / 100)))), 2)
                End If

                ' Caps index 2 at 100 after the gain.
                If (.GetEvalDef(2) > 100) Then
                    .SetEvalDef(100, 2)
                End If
                If (.GetDevPlayer(2) > 100) Then
                    .SetDevPlayer(100, 2)
                End If
                If (.GetEvalOff(2) > 100) Then
                    .SetEvalOff(100, 2)
                End If
                If (.GetStrategy(2) > 100) Then
                    .SetStrategy(100, 2)
                End If
                If (.GetEvalPot(2) > 100) Then
                    .SetEvalPot(100, 2)
                End If

                For LoopID = 1 To 3
                    .SetExperience(0, LoopID)
                    .SetLosses(0, LoopID)
                    .SetPlayoffs(0, LoopID)
                    .SetTitles(0, LoopID)
                    .SetWins(0, LoopID)
                Next

                For LoopID = 1 To 120
                    .SetChancesLeft(0, LoopID)
                    .SetCurrentDemand(0, LoopID)
                    .SetMinimumAccepting(0, LoopID)
                    .SetMinimumYears(0, LoopID)
                    .SetYearsDemand(0, LoopID)
                Next

                ' Contract years are only cleared. With no salary for pool coaches, all seven stay
                ' 0.
                For LoopID = 1 To 7
                    .SetContractYear(0, LoopID)
                Next

                ' Same photo ranges: 21–60 or 81–120.
                iTest = CShort(Int(Rnd() * 80) + 1)
                If (iTest <= 40) Then
                    iTest = iTest + 20
                Else
                    iTest = iTest + 40
                End If

                .SetNonPlayerPhoto(CStr(iTest) & ".jpg")
                .SetNPPassword("password")
            End With

            ' Appends the pool coach, keeping the count and ID numbering in step.
            NonPlayerList.Add(NewGM)

            League.TotalOIDs = League.TotalOIDs + 1

            ' Moves the rotation on: 4 wraps to 2, 2 goes to 3, and 3 goes to 4.
            If (CoachID = 4) Then
                CoachID = 2
            Else
                CoachID = CoachID + 1
            End If
        Next

        ' Closes the shared connection after all three passes. Every recordset opened above was
        ' already closed and released inside its loop.
        dbListEuro.Close()

        ' Releases the COM object behind the DAO database right away instead of leaving it for the
        ' runtime to free.
        Marshal.ReleaseComObject(dbListEuro)
    End Sub

End Class
