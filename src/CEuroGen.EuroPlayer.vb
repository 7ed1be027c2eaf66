' Builds one random basketball player for a given country and stores it, either over the first
' PlayerList entry whose first name is "rookie" or as a new entry at the end of the list. Names,
' college and country label are read from the setup database. Height, weight, age, experience and
' a jersey number are then rolled, and the database is closed. Ratings come next from
' PlayerGenerator, a position generator, GetSkillsandAbilities and up to five DevelopPlayer
' passes, after which career, contract and award fields are reset. The same player ID then indexes
' CurrentStatsList, DLeagueStatsList and PlayoffStatsList, whose rows are zeroed; League.TotalPIDs
' advances by one, and the team's roster gains the player when TeamIndex is above zero.
Imports System.Runtime.InteropServices

Partial Public Class CEuroGen

    ''' <summary>
    ''' GenLevel is only passed on to PlayerGenerator. A TeamIndex of 0 leaves the player
    ''' unattached: the first jersey number drawn is kept and no roster changes. IsVeteran widens
    ''' the age roll from 16-20 to 17-31 and gives the player years of experience.
    ''' </summary>
    Private Sub GenerateEuroPlayer(ByVal PosID As Short, ByVal GenLevel As Short, ByVal TeamIndex As Short, ByVal CountryID As Short, ByVal IsVeteran As Boolean)
        Dim y As Double
        Dim BlackPlayerFound As Boolean
        Dim NameFound As Boolean
        Dim VarCollege As Boolean
        Dim DB As DAO.Database
        Dim Rec As DAO.Recordset
        Dim NameTemp, CountryTemp As Short
        Dim CountryRecord As Integer
        Dim GeneratorResult As String
        Dim VarCollegeListTemp As Short
        Dim VarCollegeSearch As Short
        Dim StatNumberTemp As Short
        Dim AttributeNum As Integer
        Dim NewPlayer As New clsStat
        Dim NewMember As clsPlayer
        Dim CountryName As String
        Dim DepthChartSpot, DepthChartSize, DepthChartDrop As Double
        Dim WeightFactor, EndurTotal As Double


        NewMember = New clsPlayer
        ' The third argument True opens the setup database read-only. It stays open for every
        ' lookup below and is closed once the jersey number is chosen, before ratings are
        ' generated.
        DB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)
        ' CountryName drives the non-US branch: it becomes the college, filters both name tables
        ' and picks the photo range. CountryID must match a row, since Fields is read without
        ' checking for an empty recordset.
        Rec = DB.OpenRecordset("SELECT * FROM Countries WHERE Id = " & CountryID)
        CountryName = Rec.Fields("Country").Value
        Rec.Close()
        Marshal.ReleaseComObject(Rec)
        With NewMember
            NameFound = False
            ' This compares (CountryID = 1) with True, so it is simply a test for CountryID 1.
            ' That ID takes the US path with a real college, and every other ID takes the non-US
            ' path.
            If CountryID = 1 = True Then
                ' Draws a college Id from 1 to 335 and keeps the first one whose Prestige is 70 or
                ' more. The loop repeats until such a row is drawn, so at least one college with
                ' those Ids must meet that mark.
                Do While Not BlackPlayerFound
                    'Find a great black college (70 or over)...
                    CountryRecord = CInt(Int(335 * Rnd()) + 1)
                    Rec = DB.OpenRecordset("SELECT SchoolName, Prestige FROM Colleges WHERE Id = " & CountryRecord)
                    If Rec.Fields("Prestige").Value >= 70 Then
                        BlackPlayerFound = True
                        NewMember.SetCollege(Rec.Fields("SchoolName").Value)
                    End If
                    Rec.Close()
                    Marshal.ReleaseComObject(Rec)
                Loop
                ' NameFound is set True on the first pass, so this loop runs exactly once. The
                ' random number is used as a row Id, which relies on the Ids running from 1 to
                ' RecordCount with no gaps.
                Do While Not NameFound 'Get a US first name...
                    Rec = DB.OpenRecordset("USFirstName")
                    CountryRecord = Rec.RecordCount
                    Rec.Close()
                    Marshal.ReleaseComObject(Rec)
                    ' Int(RecordCount * Rnd()) + 1 gives 1 to RecordCount because Rnd() is below
                    ' 1. For example, 400 names and Rnd() = 0.9995 give Int(399.8) + 1 = 400.
                    NameTemp = CShort(Int(CountryRecord * Rnd()) + 1)
                    Rec = DB.OpenRecordset("SELECT FirstName FROM USFirstName WHERE Id = " & NameTemp)
                    NewMember.SetFirstName(Rec.Fields("FirstName").Value)
                    NameFound = True
                    Rec.Close()
                    Marshal.ReleaseComObject(Rec)
                Loop
                NameFound = False
                ' This is the same single-pass draw as the first name, against USLastName.
                Do While Not NameFound 'Get a US last name...
                    Rec = DB.OpenRecordset("USLastName")
                    CountryRecord = Rec.RecordCount
                    Rec.Close()
                    Marshal.ReleaseComObject(Rec)
                    NameTemp = CShort(Int(CountryRecord * Rnd()) + 1)
                    Rec = DB.OpenRecordset("SELECT LastName FROM USLastName WHERE Id = " & NameTemp)
                    NewMember.SetLastName(Rec.Fields("LastName").Value)
                    NameFound = True
                    Rec.Close()
                    Marshal.ReleaseComObject(Rec)
                Loop
                ' Rand values above 70 pick the photo range starting at 1, and the rest pick the
                ' range starting at 500. Each range is sized by BlackEnd or WhiteEnd, and a size
                ' of zero falls back to default.jpg.
                If Rand(1, 100) > 70 Then
                    If BlackEnd > 0 Then
                        ' Format with "000" pads the number to at least three digits, so 7 becomes
                        ' 007.jpg and 512 stays 512.jpg.
                        NewMember.SetPhoto(CStr(Format(Rand(1, BlackEnd), "000")) & ".jpg")
                    Else
                        NewMember.SetPhoto("default.jpg")
                    End If
                Else
                    If WhiteEnd > 0 Then
                        NewMember.SetPhoto(CStr(Format(Rand(500, 499 + WhiteEnd), "000")) & ".jpg")
                    Else
                        NewMember.SetPhoto("default.jpg")
                    End If
                End If
            Else
                ' Non-US players carry their country name in the college field.
                NewMember.SetCollege(CountryName)
                ' The record count is read once, outside the loop, so each retry below costs a
                ' single query.
                Rec = DB.OpenRecordset("NonUSFirstName")
                CountryRecord = Rec.RecordCount
                Rec.Close()
                Marshal.ReleaseComObject(Rec) 'Get a non-US first name...
                ' Random Ids are drawn across the whole table until the row's Country equals
                ' CountryName, so each draw succeeds in proportion to that country's share of the
                ' table. The loop finishes only if the table holds at least one name for the
                ' country.
                Do While Not NameFound
                    NameTemp = CShort(Int(CountryRecord * Rnd()) + 1)
                    Rec = DB.OpenRecordset("SELECT FirstName, Country FROM NonUSFirstName WHERE Id = " & NameTemp)
                    If Rec.Fields("Country").Value = CountryName Then
                        NewMember.SetFirstName(Rec.Fields("FirstName").Value)
                        NameFound = True
                    End If
                    Rec.Close()
                    Marshal.ReleaseComObject(Rec)
                Loop
                NameFound = False 'Get a non-US last name...
                Rec = DB.OpenRecordset("NonUSLastName")
                CountryRecord = Rec.RecordCount
                Rec.Close()
                Marshal.ReleaseComObject(Rec)
                ' This is the same country-filtered draw for the surname. First and last names are
                ' drawn independently, so any pairing from that country can occur.
                Do While Not NameFound
                    NameTemp = CShort(Int(CountryRecord * Rnd()) + 1)
                    Rec = DB.OpenRecordset("SELECT LastName, Country FROM NonUSLastName WHERE Id = " & NameTemp)
                    If Rec.Fields("Country").Value = CountryName Then
                        NewMember.SetLastName(Rec.Fields("LastName").Value)
                        NameFound = True
                    End If
                    Rec.Close()
                    Marshal.ReleaseComObject(Rec)
                Loop
                ' The match is on exact Country text. Only these three names use the range
                ' starting at 1, only China uses the range starting at 900, and every other
                ' country uses the range starting at 500.
                If CountryName = "Nigeria" Or CountryName = "Argentina" Or CountryName = "Brazil" Then
                    If BlackEnd > 0 Then
                        NewMember.SetPhoto(CStr(Format(Rand(1, BlackEnd), "000")) & ".jpg")
                    Else
                        NewMember.SetPhoto("default.jpg")
                    End If
                    'Asian...
                ElseIf CountryName = "China" Then
                    If AsianEnd > 0 Then
                        ' The upper bound 899 + AsianEnd ties the top of the span to AsianEnd; for
                        ' example, AsianEnd 40 gives a bound of 939.
                        NewMember.SetPhoto(CStr(Format(Rand(900, 899 + AsianEnd), "000")) & ".jpg")
                    Else
                        NewMember.SetPhoto("default.jpg")
                    End If
                Else
                    If WhiteEnd > 0 Then
                        NewMember.SetPhoto(CStr(Format(Rand(500, 499 + WhiteEnd), "000")) & ".jpg")
                    Else
                        NewMember.SetPhoto("default.jpg")
                    End If
                End If
            End If

            'Position is always randomly set at this point in code, regardless of GM or auto generation...
            PosID = CShort(Int(Rnd() * 5) + 1)
            ' Position is set here so the jersey loop below can read it through
            ' NewMember.Position. It is assigned again further down with the same value.
            .Position = PosID

            ' Heights are in inches, and each Int(n * Rnd()) + b draws b to b + n - 1. For a
            ' position-1 player in the middle band, Int(6 * Rnd()) + 71 gives 71 to 76 inches and
            ' Int(40 * Rnd()) + 155 gives 155 to 194 pounds.
            If PosID = 1 Then
                ' A 1-100 roll picks the band. A roll of 1 gives 65-68 inches and 145-164 pounds,
                ' 95-100 gives 76-78 and 175-214, and 2-94 gives the middle band.
                VarCollegeListTemp = CShort(Int(100 * Rnd()) + 1)
                If VarCollegeListTemp = 1 Then
                    .Height = CShort(Int(4 * Rnd()) + 65)
                    ' The display height is feet and remaining inches. For 74, Int(74 / 12) = 6
                    ' and 74 - 72 = 2, shown as 6-2.
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                    .Weight = CShort(Int(20 * Rnd()) + 145)
                ElseIf VarCollegeListTemp >= 95 Then
                    .Height = CShort(Int(3 * Rnd()) + 76)
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                    .Weight = CShort(Int(40 * Rnd()) + 175)
                Else
                    .Height = CShort(Int(6 * Rnd()) + 71)
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                    .Weight = CShort(Int(40 * Rnd()) + 155)
                End If
            ElseIf PosID = 2 Then
                ' Positions 2 to 4 use one band each: 74-80, 77-82 and 80-83 inches tall, with
                ' weights starting at 185, 195 and 215 and spanning 40 pounds.
                .Height = CShort(Int(7 * Rnd()) + 74)
                .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                .Weight = CShort(Int(40 * Rnd()) + 185)
            ElseIf PosID = 3 Then
                .Height = CShort(Int(6 * Rnd()) + 77)
                .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                .Weight = CShort(Int(40 * Rnd()) + 195)
            ElseIf PosID = 4 Then
                .Height = CShort(Int(4 * Rnd()) + 80)
                .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                .Weight = CShort(Int(40 * Rnd()) + 215)
            ElseIf PosID = 5 Then
                ' For a position-5 player, a 1-10 roll of 1 or 2 gives 81-89 inches and 265-304
                ' pounds, while 3 to 10 gives 81-83 and 245-284.
                VarCollegeListTemp = CShort(Int(10 * Rnd()) + 1)
                If VarCollegeListTemp <= 2 Then
                    .Height = CShort(Int(9 * Rnd()) + 81)
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                    .Weight = CShort(Int(40 * Rnd()) + 265)
                Else
                    .Height = CShort(Int(3 * Rnd()) + 81)
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - (Int(.Height / 12) * 12))
                    .Weight = CShort(Int(40 * Rnd()) + 245)
                End If
            End If

            .Credits = 0
            .Country = CountryID
            .Position = PosID
            ' Veterans are 17 to 31 and get Age - 17 as the second experience value, so a
            ' 25-year-old starts with 8. That value later sets how many development passes run.
            ' Non-veterans are 16 to 20 with no experience.
            If IsVeteran = True Then
                .Age = CShort(Int(15 * Rnd()) + 17)
                .SetExperience(0, 1)
                .SetExperience(CShort(NewMember.Age - 17), 2)
            Else
                .Age = CShort(Int(5 * Rnd()) + 16)
                .SetExperience(0, 1)
                .SetExperience(0, 2)
            End If
            'Find a jersey number that is free on the team...
            VarCollege = False
            ' The number ranges overlap between positions: 1-25 for positions 1 and 2, 15-44 for
            ' 3, 30-54 for 4 and 40-54 for 5. The loop repeats until JerseyCheck returns True, so
            ' the range must hold a number the check accepts.
            Do While VarCollege = False
                If NewMember.Position = 1 Then
                    VarCollegeSearch = CShort(Int(25 * Rnd()) + 1)
                ElseIf NewMember.Position = 2 Then
                    VarCollegeSearch = CShort(Int(25 * Rnd()) + 1)
                ElseIf NewMember.Position = 3 Then
                    VarCollegeSearch = CShort(Int(30 * Rnd()) + 15)
                ElseIf NewMember.Position = 4 Then
                    VarCollegeSearch = CShort(Int(25 * Rnd()) + 30)
                ElseIf NewMember.Position = 5 Then
                    VarCollegeSearch = CShort(Int(15 * Rnd()) + 40)
                End If
                ' With no team there is no roster to clash with, so the first number drawn is
                ' kept.
                If TeamIndex > 0 Then
                    VarCollege = JerseyCheck(TeamIndex, VarCollegeSearch)
                Else
                    VarCollege = True
                End If
            Loop
            .JerseyNum = VarCollegeSearch
        End With 'Generate attributes...
        ' The database is released here, and nothing after this point reads it.
        DB.Close()
        Marshal.ReleaseComObject(DB)
        ' The order is: base ratings from PlayerGenerator, then the position generator, then
        ' GetSkillsandAbilities, then the yearly development passes. The first argument is Age - 17,
        ' which ranges from -1 to 3 for non-veterans and 0 to 14 for veterans.
        GeneratorResult = PlayerGenerator(CShort(NewMember.Age - 17), NewMember, GenLevel)
        ' PosID now holds the random position, so the generator matches the height band rolled
        ' above. Any value other than 1 to 4 goes to CGenerator.
        If PosID = 1 Then
            PGGenerator(NewMember)
        ElseIf PosID = 2 Then
            SGGenerator(NewMember)
        ElseIf PosID = 3 Then
            SFGenerator(NewMember)
        ElseIf PosID = 4 Then
            PFGenerator(NewMember)
        Else : CGenerator(NewMember)
        End If
        GetSkillsandAbilities(NewMember)
        ' DevelopPlayer runs once per experience year, up to five times. Experience 8 runs the
        ' counter from 1 to 8 but calls it only while the counter is 5 or less. The counter reuses
        ' VarCollegeSearch, which is no longer needed once the jersey number is stored.
        If NewMember.GetExperience(2) > 0 = True Then
            For VarCollegeSearch = 1 To NewMember.GetExperience(2)
                If VarCollegeSearch <= 5 Then DevelopPlayer(NewMember)
            Next
        End If
        ' This block resets career, contract, award and training fields so the player starts with
        ' no history. Endurance 100 here is replaced by the age-and-weight formula when the player
        ' is added as a new entry.
        With NewMember
            .AllStarReserve = False
            .AllStarStarter = False
            .AttitudeC = 100
            .AttitudeO = 100
            .AttitudeT = 100
            .BirdYears = 0
            .BoomYear = 0
            .BustYear = 0
            .CanBeExtended = False
            .ChancesLeft = 0
            .ContractValue = 0
            .ContractYears = 0
            .ContractYearsLeft = 0
            .CurrentDemand = 0
            .DayInjured = 0
            .DaysLeftUntilTradeable = 0
            ' Destiny is the only random value in this block, from 1 to 100.
            .Destiny = CShort(Int(Rnd() * 100) + 1)
            .DraftPick = 0
            .DraftRound = 0
            .DraftYear = 0
            .DunkContestant = False
            .DunkScore1 = 0
            .DunkScore2 = 0
            .Endurance = 100
            .EnduranceMax = 100
            .Exception = False
            .HighAssists = 0
            .HighBlocks = 0
            .HighPoints = 0
            .HighRebounds = 0
            .HighSteals = 0
            .InjuryID = 0
            .IsRFA = False
            .Inactive = False
            .LastTeamID = 0
            .NinetyDayNoTrade = False
            .PlayerOfGame = 0
            .PlayerOfMonth = 0
            .PlayerOfWeek = 0
            .Rhythm = 0
            .RookieOfMonth = 0
            .RookieOptionAvailable = False
            .RookieOptionTaken = False
            .RookieReserve = False
            .RookieStarter = False
            ' Contract years and option types are kept in slots 1 to 7, and all of them are
            ' cleared.
            For CountryTemp = 1 To 7
                .SetContractYear(0, CountryTemp)
                .SetOptionType(0, CountryTemp)
            Next
            .SixtyDayNoTrade = False
            .SophReserve = False
            .SophStarter = False
            .SubOut = 85
            .TC_3PT = 0
            .TC_Agility = 0
            .TC_FGD = 0
            .TC_FGI = 0
            .TC_FGJ = 0
            .TC_FreeTime = 0
            .TC_FT = 0
            .TC_WeightTrain = 0
            .TeamID = TeamIndex
            .ThirtyDayNoTrade = False
            .ThreeContestant = False
            .ThreeScore1 = 0
            .ThreeScore2 = 0
            .TimeInjured = 0
            .TitlesWon = 0
            .TradeBlock = False
            ' UniqueID is read before League.TotalPIDs is incremented near the end, so it equals
            ' the new total. Reversing that order would skip an ID.
            .UniqueID = League.TotalPIDs + 1
            .OwnedBy = 0
            .MonthG = 0
            .MonthScore = 0
            .WeekG = 0
            .WeekScore = 0
            .DoubleDoubles = 0
            .TripleDoubles = 0
        End With
        'End of randomly generating rookie.
        NameFound = False
        'Check if a "rookie" placeholder exists in the player list and copy
        'all generated attributes over it. If there is none, the generated
        'player is added to the end of the list...
        For VarCollegeSearch = 1 To PlayerList.Count
            ' A player whose first name is exactly "rookie" marks a reusable slot. When one is
            ' found, its fields receive the generated values and NewMember itself is not stored.
            If PlayerList.Item(VarCollegeSearch).GetFirstName = "rookie" Then
                NameFound = True
                ' The placeholder keeps its own PlayerID, which becomes the index for the three
                ' stats lists and the roster below.
                StatNumberTemp = PlayerList.Item(VarCollegeSearch).PlayerID
                ' Every generated value is copied onto the placeholder and its career fields are
                ' cleared. This includes some fields the new-entry path leaves alone: the game
                ' stats list, Motivation, BreakdownAge, HallOfFame, the minimum demands and the
                ' scouting slots.
                With PlayerList.Item(VarCollegeSearch)
                    .Age = NewMember.Age
                    .AllStarReserve = False
                    .AllStarStarter = False
                    .AttitudeC = 100
                    .AttitudeO = 100
                    .AttitudeT = 100
                    .BirdYears = 0
                    .BreakdownAge = 0
                    .CanBeExtended = False
                    .BoomYear = NewMember.BoomYear
                    .BustYear = NewMember.BustYear
                    .ChancesLeft = 0
                    .clsGameStatsList = Nothing
                    .Consistency = NewMember.Consistency
                    .ContractValue = 0
                    .ContractYears = 0
                    .ContractYearsLeft = 0
                    .Country = NewMember.Country
                    .Credits = NewMember.Credits
                    .CurrentDemand = 0
                    .DayInjured = 0
                    .DaysLeftUntilTradeable = 0
                    .DepthC = NewMember.DepthC
                    .DepthPF = NewMember.DepthPF
                    .DepthPG = NewMember.DepthPG
                    .DepthSF = NewMember.DepthSF
                    .DepthSG = NewMember.DepthSG
                    .Destiny = NewMember.Destiny
                    .DraftPick = 0
                    .DraftRound = 0
                    .DraftYear = 0
                    .DunkContestant = False
                    .DunkScore1 = 0
                    .DunkScore2 = 0
                    .Durability = NewMember.Durability
                    .Exception = False
                    .Greed = NewMember.Greed
                    .HallOfFame = False
                    .Height = NewMember.Height
                    .HighAssists = 0
                    .HighBlocks = 0
                    .HighPoints = 0
                    .HighRebounds = 0
                    .HighSteals = 0
                    .Inactive = False
                    .InjuryID = 0
                    .IsRFA = False
                    .JerseyNum = NewMember.JerseyNum
                    .LastTeamID = 0
                    .Loyalty = NewMember.Loyalty
                    .MinimumAccepting = 0
                    .MinimumRaise = 0
                    .MinimumYears = 0
                    .MonthG = 0
                    .MonthScore = 0
                    .Motivation = 100
                    .NinetyDayNoTrade = False
                    .NotTradeable = False
                    .OwnedBy = 0
                    .Personality = NewMember.Personality
                    .PlayerOfGame = 0
                    .PlayerOfMonth = 0
                    .PlayerOfWeek = 0
                    .PlayForWinner = NewMember.PlayForWinner
                    .PlayingTime = NewMember.PlayingTime
                    .Popularity = NewMember.Popularity
                    .Position = NewMember.Position
                    .RaiseDemand = 0
                    .Rhythm = 0
                    .RookieOfMonth = 0
                    .RookieOptionAvailable = False
                    .RookieOptionTaken = False
                    .RookieReserve = False
                    .RookieStarter = False
                    .SetCollege(NewMember.GetCollege)
                    For AttributeNum = 1 To 7
                        .SetContractYear(0, AttributeNum)
                        .SetOptionType(0, AttributeNum)
                    Next
                    .SetDisplayHeight(NewMember.GetDisplayHeight)
                    For AttributeNum = 1 To 2
                        .SetExperience(NewMember.GetExperience(AttributeNum), AttributeNum)
                    Next
                    .SetFirstName(NewMember.GetFirstName)
                    .SetLastName(NewMember.GetLastName)
                    .SetPhoto(NewMember.GetPhoto)
                    ' Each rating is copied for both of its indexes, 1 and 2.
                    For AttributeNum = 1 To 2
                        .SetBballIQ(NewMember.GetBballIQ(AttributeNum), AttributeNum)
                        .SetBlock(NewMember.GetBlock(AttributeNum), AttributeNum)
                        .SetDefender(NewMember.GetDefender(AttributeNum), AttributeNum)
                        .SetDiscipline(NewMember.GetDiscipline(AttributeNum), AttributeNum)
                        .SetDrawFoul(NewMember.GetDrawFoul(AttributeNum), AttributeNum)
                        .SetDReb(NewMember.GetDReb(AttributeNum), AttributeNum)
                        .SetFG3(NewMember.GetFG3(AttributeNum), AttributeNum)
                        .SetFGD(NewMember.GetFGD(AttributeNum), AttributeNum)
                        .SetFGI(NewMember.GetFGI(AttributeNum), AttributeNum)
                        .SetFGJ(NewMember.GetFGJ(AttributeNum), AttributeNum)
                        .SetFT(NewMember.GetFT(AttributeNum), AttributeNum)
                        .SetHandling(NewMember.GetHandling(AttributeNum), AttributeNum)
                        .SetOReb(NewMember.GetOReb(AttributeNum), AttributeNum)
                        .SetPassing(NewMember.GetPassing(AttributeNum), AttributeNum)
                        .SetPrefDrive(NewMember.GetPrefDrive(AttributeNum), AttributeNum)
                        .SetPrefDunk(NewMember.GetPrefDunk(AttributeNum), AttributeNum)
                        .SetPrefJumper(NewMember.GetPrefJumper(AttributeNum), AttributeNum)
                        .SetPrefPerim(NewMember.GetPrefPerim(AttributeNum), AttributeNum)
                        .SetPrefPost(NewMember.GetPrefPost(AttributeNum), AttributeNum)
                        .SetScoring(NewMember.GetScoring(AttributeNum), AttributeNum)
                        .SetSteal(NewMember.GetSteal(AttributeNum), AttributeNum)
                    Next
                    ' Scouting values occupy slots 1 to 4, and all of them start at zero.
                    For AttributeNum = 1 To 4
                        .SetScoutedCredits(0, AttributeNum)
                        .SetScoutedPotential(0, AttributeNum)
                    Next
                    .SixtyDayNoTrade = False
                    .SophReserve = False
                    .SophStarter = False
                    .SubOut = 85
                    .TC_3PT = 0
                    .TC_Agility = 0
                    .TC_FGD = 0
                    .TC_FGI = 0
                    .TC_FGJ = 0
                    .TC_FreeTime = 0
                    .TC_FT = 0
                    .TC_WeightTrain = 0
                    .TeamID = NewMember.TeamID
                    .ThirtyDayNoTrade = False
                    .ThreeContestant = False
                    .ThreeScore1 = 0
                    .ThreeScore2 = 0
                    .TimeInjured = 0
                    .TitlesWon = 0
                    .TradeBlock = False
                    .UniqueID = NewMember.UniqueID
                    .WeekG = 0
                    .WeekScore = 0
                    .Weight = NewMember.Weight
                    .WorkEthic = NewMember.WorkEthic
                    .YearsDemand = 0
                    .DoubleDoubles = 0
                    .TripleDoubles = 0
                    ' Endurance comes from age and weight. For age 20 and weight 200: Spot 0.843,
                    ' Size 5.056, Drop 8.517, y 0.230, WeightFactor -2.453 and EndurTotal 1.521,
                    ' so 100 - 5.898 * 1.521 - 8.517 + 0.230 + 2.453 = 85.19, stored as 85.
                    DepthChartSpot = ((((.Age - 18) / 18) * (.Age / 29)) * 11) 'Base endurance off of age and weight...
                    DepthChartSize = ((40 - .Age) / 18) * (26 / .Age) * 3.5
                    DepthChartDrop = ((DepthChartSize - 1) * (21 / .Age)) * 2
                    y = 3 * (DepthChartSpot / 11)
                    ' WeightFactor is zero at 265 pounds. Below that it is negative and adds
                    ' endurance; above it, it is positive and takes endurance away.
                    WeightFactor = ((.Weight - 265) / 265) * 10
                    EndurTotal = ((DepthChartSpot / 11) + (DepthChartSize / 3.5))
                    ' Int rounds down before CShort, so 85.19 becomes 85. Age is at least 16 here,
                    ' so the divisions by Age never divide by zero.
                    .Endurance = CShort(Int(100 - (DepthChartSpot + DepthChartSize) * EndurTotal - DepthChartDrop + y - WeightFactor))
                    .EnduranceMax = 100
                End With
            End If
            ' Setting the counter to Count makes Next step past the end, so the loop stops after
            ' the first placeholder.
            If NameFound Then VarCollegeSearch = PlayerList.Count
        Next
        'If no player exists, add new player...
        If Not NameFound Then
            ' With no placeholder, the player's ID is the next list position. One clsStat with the
            ' same ID is appended to each of the three stats lists, so all four lists stay aligned
            ' on that index.
            StatNumberTemp = PlayerList.Count + 1
            NewMember.PlayerID = StatNumberTemp
            ' This is the same endurance formula as the placeholder path, applied to NewMember
            ' before it is added.
            DepthChartSpot = ((((NewMember.Age - 18) / 18) * (NewMember.Age / 29)) * 11) 'Base endurance off of age and weight...
            DepthChartSize = ((40 - NewMember.Age) / 18) * (26 / NewMember.Age) * 3.5
            DepthChartDrop = ((DepthChartSize - 1) * (21 / NewMember.Age)) * 2
            y = 3 * (DepthChartSpot / 11)
            WeightFactor = ((NewMember.Weight - 265) / 265) * 10
            EndurTotal = ((DepthChartSpot / 11) + (DepthChartSize / 3.5))
            NewMember.Endurance = CShort(Int(100 - (DepthChartSpot + DepthChartSize) * EndurTotal - DepthChartDrop + y - WeightFactor))
            PlayerList.Add(NewMember)
            NewPlayer = New clsStat
            NewPlayer.PlayerID = StatNumberTemp
            CurrentStatsList.Add(NewPlayer)
            NewPlayer = New clsStat
            NewPlayer.PlayerID = StatNumberTemp
            DLeagueStatsList.Add(NewPlayer)
            NewPlayer = New clsStat
            NewPlayer.PlayerID = StatNumberTemp
            PlayoffStatsList.Add(NewPlayer)
        End If
        'Stats stuff...
        With CurrentStatsList.Item(StatNumberTemp)
            ' The stats lists are indexed by StatNumberTemp, which relies on each entry's position
            ' matching its PlayerID. On the placeholder path, this clears the figures left in the
            ' reused slot.
            .APG = 0
            .Assists = 0
            .Blocks = 0
            .BPG = 0
            .DoubleDoubles = 0
            .DQ = 0
            .DRebs = 0
            .DrivesFaced = 0
            .DrivesStopped = 0
            .dRPG = 0
            .Ejections = 0
            .FG3PA = 0
            .FG3PM = 0
            .FG3PPct = 0
            .FGA = 0
            .FGIA = 0
            .FGIM = 0
            .FGJA = 0
            .FGJM = 0
            .FGM = 0
            .FGPct = 0
            .Fouls = 0
            .FTA = 0
            .FTM = 0
            .FTPct = 0
            .G = 0
            .GS = 0
            .Minutes = 0
            .MPG = 0
            .OffFloor = 0
            .OnFloor = 0
            .ORebs = 0
            .ORPG = 0
            .PlayerID = StatNumberTemp
            .Points = 0
            .PointsAllowed = 0
            .PPG = 0
            .RPG = 0
            .SeasonID = 0
            .ShotsFaced = 0
            .SPG = 0
            .Steals = 0
            .SetTeam(CShort(0))
            .Techs = 0
            .TOForced = 0
            .TOPG = 0
            .Touches = 0
            .TripleDoubles = 0
            .Turnovers = 0
        End With
        ' The same reset is applied to the DLeagueStatsList row for this ID.
        With DLeagueStatsList.Item(StatNumberTemp)
            .APG = 0
            .Assists = 0
            .Blocks = 0
            .BPG = 0
            .DoubleDoubles = 0
            .DQ = 0
            .DRebs = 0
            .DrivesFaced = 0
            .DrivesStopped = 0
            .dRPG = 0
            .Ejections = 0
            .FG3PA = 0
            .FG3PM = 0
            .FG3PPct = 0
            .FGA = 0
            .FGIA = 0
            .FGIM = 0
            .FGJA = 0
            .FGJM = 0
            .FGM = 0
            .FGPct = 0
            .Fouls = 0
            .FTA = 0
            .FTM = 0
            .FTPct = 0
            .G = 0
            .GS = 0
            .Minutes = 0
            .MPG = 0
            .OffFloor = 0
            .OnFloor = 0
            .ORebs = 0
            .ORPG = 0
            .PlayerID = StatNumberTemp
            .Points = 0
            .PointsAllowed = 0
            .PPG = 0
            .RPG = 0
            .SeasonID = 0
            .ShotsFaced = 0
            .SPG = 0
            .Steals = 0
            .SetTeam(CShort(0))
            .Techs = 0
            .TOForced = 0
            .TOPG = 0
            .Touches = 0
            .TripleDoubles = 0
            .Turnovers = 0
        End With
        ' The PlayoffStatsList row gets the same reset, so all three lists hold zeroed rows for
        ' this player.
        With PlayoffStatsList.Item(StatNumberTemp)
            .APG = 0
            .Assists = 0
            .Blocks = 0
            .BPG = 0
            .DoubleDoubles = 0
            .DQ = 0
            .DRebs = 0
            .DrivesFaced = 0
            .DrivesStopped = 0
            .dRPG = 0
            .Ejections = 0
            .FG3PA = 0
            .FG3PM = 0
            .FG3PPct = 0
            .FGA = 0
            .FGIA = 0
            .FGIM = 0
            .FGJA = 0
            .FGJM = 0
            .FGM = 0
            .FGPct = 0
            .Fouls = 0
            .FTA = 0
            .FTM = 0
            .FTPct = 0
            .G = 0
            .GS = 0
            .Minutes = 0
            .MPG = 0
            .OffFloor = 0
            .OnFloor = 0
            .ORebs = 0
            .ORPG = 0
            .PlayerID = StatNumberTemp
            .Points = 0
            .PointsAllowed = 0
            .PPG = 0
            .RPG = 0
            .SeasonID = 0
            .ShotsFaced = 0
            .SPG = 0
            .Steals = 0
            .SetTeam(CShort(0))
            .Techs = 0
            .TOForced = 0
            .TOPG = 0
            .Touches = 0
            .TripleDoubles = 0
            .Turnovers = 0
        End With
        ' The total is incremented on both paths, including placeholder reuse, and matches the
        ' UniqueID assigned earlier.
        League.TotalPIDs = League.TotalPIDs + 1
        'Place player on team (if affiliated)...
        If TeamIndex > 0 = True Then
            ' NumPlayers is raised before the call so the player ID goes into the slot numbered by
            ' the new count; a team with 12 players stores it in slot 13.
            TeamList.Item(TeamIndex).NumPlayers = TeamList.Item(TeamIndex).NumPlayers + 1
            TeamList.Item(TeamIndex).SetCurrentPlayers(StatNumberTemp, TeamList.Item(TeamIndex).NumPlayers)
        End If
    End Sub

End Class
