' Builds fictional players for European-league teams, both when a league is first set up and as
' yearly rookies. FictionalEuroPlayers fills teams 49 to 120 through CreateEuroPlayer.
' CreateEuroPlayer draws a name, a college or country, a photo, body size, age, experience and
' jersey number, runs the rating and tendency generators, resets all season and contract fields,
' and appends the player to PlayerList. When the team ID is above 0 it also raises that team's
' NumPlayers and fills a roster slot, and that count is what ends the filling loops; team ID 0
' makes a free agent. MakeEuroRookies tops a roster up toward 15 through GenerateEuroPlayer.
Partial Public Class CEuroGen
    Private m_iEuroCredits As Integer
    Private mRating As Double
    Private mIndex As Short

    Public Sub FictionalEuroPlayers(ByVal bInitCreate As Boolean)
        ' Nothing is created unless bInitCreate is True, so every CreateEuroPlayer call below
        ' receives True as its bRookie argument.
        If bInitCreate Then
            ' Covers team numbers 49 through 120 inclusive, which is 72 teams.
            For p As Short = 49 To 120
                For pos As Short = 1 To 2
                    ' The nested loops make up to ten players, cycling positions 1 to 5 twice. The
                    ' 12-player check is re-read on each pass because CreateEuroPlayer raises
                    ' NumPlayers. For example, a team that starts empty gets ten here and two
                    ' below, for 12 in all, while a team that starts at 11 gets only one.
                    For tid As Short = 1 To 5
                        If TeamList(p).NumPlayers < 12 Then
                            CreateEuroPlayer(tid, TeamList(p).Overall, p, TeamList(p).Country, bInitCreate)
                        End If
                    Next
                Next
                For tid As Short = 1 To 2
                    If TeamList(p).NumPlayers < 12 Then
                        ' These two extra players get a random position from 1 to 5 and country 1,
                        ' which sends them down CreateEuroPlayer's US-name and college branch
                        ' whatever the team's country.
                        CreateEuroPlayer(Int(5 * Rnd()) + 1, TeamList(p).Overall, p, 1, bInitCreate)
                    End If
                Next
                ' Create 5 Free Agents for each team
                For pos As Short = 1 To 5
                    ' Team ID 0 keeps these players off the roster and leaves NumPlayers
                    ' unchanged. The loop counter is used as the position, so each team adds one
                    ' free agent per position 1 to 5, with 10 passed in the team-overall slot.
                    CreateEuroPlayer(pos, 10, 0, TeamList(p).Country, bInitCreate)
                Next pos
            Next p
        End If
    End Sub

    Public Sub MakeEuroRookies(ByVal iTeam As Short)
        Dim p As Short

        ' Make 2 Rookies
        If TeamList(iTeam).NumPlayers = 15 Then
            p = 0
        ElseIf TeamList(iTeam).NumPlayers = 14 Then
            p = 1
        Else
            p = 2
        End If

        For pos As Short = 1 To p
            ' Rnd() is in [0, 1), so Int(5 * Rnd()) is 0 to 4 and the position is 1 to 5.
            Dim Position As Short = Int(5 * Rnd()) + 1
            GenerateEuroPlayer(Position, TeamList(iTeam).Overall, iTeam, TeamList(iTeam).Country, False)
        Next pos

        ' Make 1 Rookie Free Agent
        If IsOdd(iTeam) Then
            Dim Position As Short = Int(5 * Rnd()) + 1
            GenerateEuroPlayer(Position, 10, 0, TeamList(iTeam).Country, False)
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, eTeamNum carries the team's Overall value, or 10 for free agents, and is
    ''' passed on to PlayerGenerator. eTeamID is the roster the player joins, where 0 means free
    ''' agent.
    ''' </summary>
    Private Sub CreateEuroPlayer(ByVal ePosition As Short, ByVal eTeamNum As Short, ByVal eTeamID As Short, _
     ByVal eCountry As Short, ByVal bRookie As Boolean)
        Dim IsDefault As Boolean
        Dim sCountry As String
        Dim j As Integer
        Dim name1 As Short
        Dim ss As Integer
        Dim MaxNum As Integer
        Dim k As Short
        Dim dbs As DAO.Database
        Dim rs As DAO.Recordset
        Dim p As clsPlayer = New clsPlayer
        DAODBEngine_definst.SetOption(62, 15000)
        ' The data file is opened exclusive and read-only, and it is closed inside each country
        ' branch as soon as names are drawn, before the photo and rating steps.
        dbs = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)
        rs = dbs.OpenRecordset("SELECT * FROM Countries WHERE Id = " & eCountry)
        ' The country name is used two ways later: non-US players store it as their college, and
        ' the name tables are filtered on it.
        sCountry = rs.Fields("Country").Value
        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        With p
            IsDefault = False
            If eCountry = 1 Then
                ' Keeps drawing a random college Id from 1 to 335 until the row's Prestige is at
                ' least 70. The loop only ends once such a row is drawn.
                Do While IsDefault = False
                    ss = Int(335 * Rnd()) + 1
                    rs = dbs.OpenRecordset("SELECT SchoolName, Prestige FROM Colleges WHERE Id = " & ss)
                    If rs.Fields("Prestige").Value >= 70 Then
                        IsDefault = True
                        .SetCollege(rs.Fields("SchoolName").Value)
                    End If
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                Loop
                ' Make US Player
                IsDefault = False
                Do While IsDefault = False
                    rs = dbs.OpenRecordset("USFirstName")
                    ' The table's RecordCount sets the upper bound for a random Id. This relies on
                    ' Ids running from 1 to the record count with no gaps.
                    j = rs.RecordCount
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                    ' Get Firstname
                    name1 = Int(j * Rnd()) + 1
                    rs = dbs.OpenRecordset("SELECT FirstName FROM USFirstName WHERE Id = " & name1)
                    .SetFirstName(rs.Fields("FirstName").Value)
                    ' The flag is set without any test, so this loop and the last-name loop each
                    ' run exactly once.
                    IsDefault = True
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                Loop
                'Get LastName
                IsDefault = False
                Do While IsDefault = False
                    rs = dbs.OpenRecordset("USLastName")
                    j = rs.RecordCount
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                    'Get LastName
                    name1 = Int(j * Rnd()) + 1
                    rs = dbs.OpenRecordset("SELECT LastName FROM USLastName WHERE Id = " & name1)
                    .SetLastName(rs.Fields("LastName").Value)
                    IsDefault = True
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                Loop
                dbs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbs)
                ' Rolls above 70 take the photo from the BlackEnd range and the rest take it from
                ' the WhiteEnd range. An empty range falls back to default.jpg.
                j = Rand(1, 100)
                If j > 70 Then
                    If BlackEnd > 0 Then
                        .SetPhoto(Format(Rand(1, BlackEnd), "000") & ".jpg")
                    Else
                        .SetPhoto("default.jpg")
                    End If
                Else
                    If WhiteEnd > 0 Then
                        ' Format pads to three digits, so a roll of 7 becomes 007.jpg. The white
                        ' set starts at 500, so a WhiteEnd of 120 gives bounds 500 and 619.
                        .SetPhoto(Format(Rand(500, 499 + WhiteEnd), "000") & ".jpg")
                    Else
                        .SetPhoto("default.jpg")
                    End If
                End If
            Else
                ' If a European player then make College their country
                .SetCollege(sCountry)

                ' Non-Us Players
                'Get FirstName
                rs = dbs.OpenRecordset("NonUSFirstName")
                MaxNum = rs.RecordCount
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                ' IsDefault is still False from the reset before the branch. This is rejection
                ' sampling: random rows are drawn until one's Country equals the team country's
                ' name, so the loop ends only if that country has a row.
                Do While IsDefault = False
                    name1 = Int(MaxNum * Rnd()) + 1
                    rs = dbs.OpenRecordset("SELECT FirstName, Country FROM NonUSFirstName WHERE Id = " & name1)
                    If rs.Fields("Country").Value = sCountry Then
                        .SetFirstName(rs.Fields("FirstName").Value)
                        IsDefault = True
                    End If
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                Loop
                'Get LastName
                IsDefault = False
                rs = dbs.OpenRecordset("NonUSLastName")
                MaxNum = rs.RecordCount
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                Do While IsDefault = False
                    name1 = Int(MaxNum * Rnd()) + 1
                    rs = dbs.OpenRecordset("SELECT LastName, Country FROM NonUSLastName WHERE Id = " & name1)
                    If rs.Fields("Country").Value = sCountry Then
                        .SetLastName(rs.Fields("LastName").Value)
                        IsDefault = True
                    End If
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                Loop
                dbs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbs)
                ' Photo sets are picked by country name. The Asian set starts at 900 and uses the
                ' same offset scheme as the white set.
                If sCountry = "Nigeria" Or sCountry = "Argentina" Or sCountry = "Brazil" Then
                    If BlackEnd > 0 Then
                        .SetPhoto(Format(Rand(1, BlackEnd), "000") & ".jpg")
                    Else
                        .SetPhoto("default.jpg")
                    End If
                ElseIf sCountry = "China" Then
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
            .Position = ePosition
            ' Get Physical Info
            If ePosition = 1 Then 'Point Guard
                ' A roll from 1 to 100 sets the build: 1 gives a small guard, 95 to 100 gives a
                ' big one, and everything else is normal.
                j = Int(100 * Rnd()) + 1
                If j = 1 Then ' Small
                    .Height = Int(4 * Rnd()) + 65
                    ' Height is in inches and is shown as feet-inches. For example, 75 gives
                    ' Int(75/12) = 6 and 75 - 72 = 3, which displays as "6-3".
                    .SetDisplayHeight(Int(.Height / 12) & "-" & (.Height - (Int(.Height / 12) * 12)))
                    .Weight = Int(20 * Rnd()) + 145
                ElseIf j >= 95 Then ' Huge
                    .Height = Int(3 * Rnd()) + 76
                    .SetDisplayHeight(Int(.Height / 12) & "-" & (.Height - (Int(.Height / 12) * 12)))
                    .Weight = Int(40 * Rnd()) + 175
                Else
                    .Height = Int(6 * Rnd()) + 71
                    .SetDisplayHeight(Int(.Height / 12) & "-" & (.Height - (Int(.Height / 12) * 12)))
                    .Weight = Int(40 * Rnd()) + 155
                End If
            ElseIf ePosition = 2 Then ' Shooting Guard
                .Height = Int(7 * Rnd()) + 74
                .SetDisplayHeight(Int(.Height / 12) & "-" & (.Height - (Int(.Height / 12) * 12)))
                .Weight = Int(40 * Rnd()) + 185
            ElseIf ePosition = 3 Then ' Small Forward
                .Height = Int(6 * Rnd()) + 77
                .SetDisplayHeight(Int(.Height / 12) & "-" & (.Height - (Int(.Height / 12) * 12)))
                .Weight = Int(40 * Rnd()) + 195
            ElseIf ePosition = 4 Then ' PF
                .Height = Int(4 * Rnd()) + 80
                .SetDisplayHeight(Int(.Height / 12) & "-" & (.Height - (Int(.Height / 12) * 12)))
                .Weight = Int(40 * Rnd()) + 215
            ElseIf ePosition = 5 Then ' Center
                ' A roll of 1 or 2 out of 10 (20%) makes a taller center, from 81 to 89 inches,
                ' and the rest stay between 81 and 83 inches.
                j = Int(10 * Rnd()) + 1
                If j <= 2 Then ' Huge
                    .Height = Int(9 * Rnd()) + 81
                    .SetDisplayHeight(Int(.Height / 12) & "-" & (.Height - (Int(.Height / 12) * 12)))
                    .Weight = Int(40 * Rnd()) + 265
                Else
                    .Height = Int(3 * Rnd()) + 81
                    .SetDisplayHeight(Int(.Height / 12) & "-" & (.Height - (Int(.Height / 12) * 12)))
                    .Weight = Int(40 * Rnd()) + 245
                End If
            End If

            .Credits = 0
            .Country = eCountry
            ' Get Position
            .Position = ePosition
            'Get Experience
            ' Determine experience
            If bRookie Then
                .SetExperience(0, 1)
                If .Country > 1 Then
                    .Age = Int(15 * Rnd()) + 17
                    .SetExperience(.Age - 17, 2)
                Else
                    .Age = Int(11 * Rnd()) + 21
                    .SetExperience(.Age - 21, 2)
                End If
            Else
                .Age = Int(5 * Rnd()) + 16
                .SetExperience(0, 1)
                .SetExperience(0, 2)
            End If

            ' Get Jersey Number
            Dim bFlag As Boolean
            Dim JerseyNum As Short
            bFlag = False
            ' Ranges by position are 1–25 for guards, 15–44 for small forwards, 30–54 for power
            ' forwards and 40–54 for centers. For roster players a number is redrawn until
            ' JerseyCheck returns True, while free agents take the first draw.
            Do While bFlag = False
                If .Position = 1 Then
                    JerseyNum = Int(25 * Rnd()) + 1
                ElseIf .Position = 2 Then
                    JerseyNum = Int(25 * Rnd()) + 1
                ElseIf .Position = 3 Then
                    JerseyNum = Int(30 * Rnd()) + 15
                ElseIf .Position = 4 Then
                    JerseyNum = Int(25 * Rnd()) + 30
                ElseIf .Position = 5 Then
                    JerseyNum = Int(15 * Rnd()) + 40
                End If
                If eTeamID > 0 Then
                    bFlag = JerseyCheck(eTeamID, JerseyNum)
                Else
                    bFlag = True
                End If
            Loop
            .JerseyNum = JerseyNum
        End With

        Dim aMaxTendency As String

        ' The first argument is the age minus 17. A 21-year-old passes 4 and a 16-year-old passes
        ' -1.
        aMaxTendency = PlayerGenerator(p.Age - 17, p, eTeamNum)
        ' Get Tendencies
        If ePosition = 1 Then ' Point Guard
            PGGenerator(p)
        ElseIf ePosition = 2 Then ' Shooting Guard
            SGGenerator(p)
        ElseIf ePosition = 3 Then ' Small Forward
            SFGenerator(p)
        ElseIf ePosition = 4 Then ' Power Forward
            PFGenerator(p)
        Else ' Center
            CGenerator(p)
        End If
        ' Get Skills and Ability Ratings
        GetSkillsandAbilities(p)

        ' Get Player Development if experienced
        If p.GetExperience(2) > 0 Then
            ' DevelopPlayer runs once per experience year but at most five times, so eight years
            ' of experience gives five calls.
            For pp As Short = 1 To p.GetExperience(2)
                If pp <= 5 Then
                    DevelopPlayer(p)
                End If
            Next pp
        End If

        With p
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
            ' Destiny is the only random value in this reset block and ranges from 1 to 100.
            .Destiny = Int(100 * Rnd()) + 1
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
            .Motivation = 100
            .NinetyDayNoTrade = False
            ' This is computed before the Add below, so the ID equals the player's 1-based
            ' position in PlayerList once added.
            .PlayerID = PlayerList.Count + 1
            .PlayerOfGame = 0
            .PlayerOfMonth = 0
            .PlayerOfWeek = 0
            .RightsHeld = 0
            .Rhythm = 0
            .RookieOfMonth = 0
            .RookieOptionAvailable = False
            .RookieOptionTaken = False
            .RookieReserve = False
            .RookieStarter = False
            For k = 1 To 7
                .SetContractYear(0, k)
                .SetOptionType(0, k)
            Next k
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
            .TeamID = eTeamID
            .ThirtyDayNoTrade = False

            .ThreeContestant = False
            .ThreeScore1 = 0
            .ThreeScore2 = 0
            .TimeInjured = 0
            .TitlesWon = 0
            .TradeBlock = False
            ' UniqueID is taken from League.TotalPIDs plus one, and the increment after the Add
            ' keeps the next player's value distinct.
            .UniqueID = League.TotalPIDs + 1
            .OwnedBy = 0
            .MonthG = 0
            .MonthScore = 0
            .WeekG = 0
            .WeekScore = 0
            .DoubleDoubles = 0
            .TripleDoubles = 0
        End With
        PlayerList.Add(p)
        League.TotalPIDs += 1
        If eTeamID > 0 Then
            ' The count is raised before SetCurrentPlayers, so the new player fills the slot
            ' numbered by the new count. This increment is also what the 12-player caps in
            ' FictionalEuroPlayers read.
            TeamList(eTeamID).NumPlayers += 1
            TeamList(eTeamID).SetCurrentPlayers(p.PlayerID, TeamList(eTeamID).NumPlayers)
        End If
    End Sub

End Class
