''' <summary>
''' Builds a season's games from a schedule table picked by league size and files each game under
''' its day in ScheduleList. Initialize clears the day lists, opens the table and fills RealTeam
''' with identity slots. It then calls SetupTeams to shuffle teams into slots within their division,
''' SetupSchedule to turn rows into games through RealTeam and append fixed extra entries, and
''' SetupForeign to replace coded foreign sides with drawn teams. The order matters: the slot
''' mapping must exist before rows are read, SetupSchedule closes the database, and SetupForeign
''' edits games already filed. The class-level db, rs and RealTeam carry state between these calls.
''' </summary>
Public Class CScheduleMaker

    ''' <summary>
    ''' Opened by Initialize and closed and released at the end of SetupSchedule, so db and rs are
    ''' only usable between those two points.
    ''' </summary>
    Dim db As DAO.Database
    Dim rs As DAO.Recordset
    Dim tSize As Short
    Dim NewGame As Integer
    ''' <summary>
    ''' Maps a slot number from the schedule table to a team index. Initialize sets RealTeam(n) = n
    ''' for 1 to 120, and SetupTeams overwrites slots 1 to 32 with a per-division shuffle.
    ''' </summary>
    Dim RealTeam(120) As Short

    ''' <summary>
    ''' Rebuilds the whole schedule. bCustom reads imports\schedule.mdb instead of schedule.dat
    ''' beside the program; bLgSetup keeps the identity slot mapping and skips the mail check at the
    ''' end.
    ''' </summary>
    Public Sub Initialize(ByVal bCustom As Boolean, ByVal bLgSetup As Boolean)
        Dim SchLoop As Short
        Dim SchedName As String
        ' Each day from 1 to 365 gets a fresh empty list, dropping any earlier schedule; every
        ' game's Day value must fall in this range to be filed.
        For SchLoop = 1 To 365
            ScheduleList(SchLoop) = Nothing
            ScheduleList(SchLoop) = New clsScheduleList
        Next SchLoop
        ' Reset here because SetupSchedule adds its count to TotalGames rather than assigning it.
        League.TotalGames = 0

        tSize = League.NumTeams
        NewGame = 0
        ' The table name follows the team count, e.g. a 30-team league reads table 30Schedule, so
        ' only sizes that have a matching table can load.
        SchedName = CStr(League.NumTeams) & "Schedule"

        If bCustom Then
            ' DAO OpenDatabase with Options True and ReadOnly True opens the file exclusively and
            ' read-only.
            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\imports\schedule.mdb", True, True)
        Else
            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\schedule.dat", True, True)
        End If

        ' Rows come in GameNo order, which sets the order games are appended within each day and
        ' the sequence in which SetupSchedule renumbers them.
        rs = db.OpenRecordset("SELECT * FROM " & SchedName & " ORDER BY GameNo")

        ' Identity mapping, so with bLgSetup set, or for any slot above 32, a table slot number is
        ' used directly as the team index.
        For SchLoop = 1 To 120
            RealTeam(SchLoop) = SchLoop
        Next SchLoop

        ' SetupTeams has to run before SetupSchedule, which reads RealTeam while building each
        ' game.
        If Not bLgSetup Then
            SetupTeams()
        End If
        SetupSchedule()
        ' With IgnoreForeign set, SetupSchedule has already dropped every row with a side above
        ' 48, so there are no coded foreign sides left to resolve.
        If League.IgnoreForeign = False Then
            SetupForeign()
        End If

        ' Called only after all games are filed and foreign slots resolved.
        AdvanceDate(1)
        If Not bLgSetup Then
            ' A UserLoaded value above zero sends the mail check to frmOffice, otherwise to
            ' frmCommishOffice.
            If UserLoaded > 0 Then
                frmOffice.CheckEmail()
            Else
                frmCommishOffice.CheckEmail()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns each table row into a zeroed game filed by its Day, then appends one or two fixed
    ''' extra entries and adds the total to League.TotalGames. It consumes and closes rs and db, so
    ''' it can run only once per Initialize.
    ''' </summary>
    Private Sub SetupSchedule()

        Dim HasGame As Boolean
        Dim lGames As Integer = 0
        Dim TGame As Integer

        ' HasGame True means the row is skipped. Every row is kept unless IgnoreForeign is set, in
        ' which case a row with either side above 48 is dropped, e.g. Home 12 against Visitor 1005
        ' is skipped.
        Do While Not rs.EOF
            If League.IgnoreForeign = False Then
                HasGame = False
            Else
                If rs.Fields.Item("Home").Value > 48 Or rs.Fields.Item("Visitor").Value > 48 Then
                    HasGame = True
                Else
                    HasGame = False
                End If
            End If
            If HasGame = False Then
                ' GameNo counts only kept rows, so skipped rows leave no gaps: if the third and
                ' fourth rows are dropped, the fifth row becomes game 3.
                lGames = lGames + 1
                Dim o As clsSchedule = New clsSchedule
                o.GameNo = lGames
                ' Day becomes GameDate and also picks the ScheduleList entry the game is added to.
                o.GameDate = rs.Fields.Item("Day").Value
                ' Home above 1000 marks a coded foreign game; both sides are copied raw for
                ' SetupForeign to resolve. Otherwise both sides pass through RealTeam, e.g. slot 9
                ' becomes whichever team SetupTeams drew into slot 9.
                If rs.Fields.Item("Home").Value > 1000 Then
                    o.Home = rs.Fields.Item("Home").Value
                    o.Visitor = rs.Fields.Item("Visitor").Value
                Else
                    o.Home = RealTeam(rs.Fields.Item("Home").Value)
                    o.Visitor = RealTeam(rs.Fields.Item("Visitor").Value)
                End If

                ' Every score, box and stat field starts at zero so the game reads as unplayed.
                o.HomeScore = 0
                o.VisitorScore = 0
                o.Attendance = 0
                o.POTG = 0
                o.Promotion = 0
                o.HomeHighPointsPlayer = 0
                o.HomeHighPoints = 0
                o.HomeHighAssistsPlayer = 0
                o.HomeHighAssists = 0
                o.HomeHighReboundsPlayer = 0
                o.HomeHighRebounds = 0
                o.VisitorHighPointsPlayer = 0
                o.VisitorHighPoints = 0
                o.VisitorHighAssistsPlayer = 0
                o.VisitorHighAssists = 0
                o.VisitorHighReboundsPlayer = 0
                o.VisitorHighRebounds = 0
                o.HomeQ1 = 0
                o.HomeQ2 = 0
                o.HomeQ3 = 0
                o.HomeQ4 = 0
                o.HomeQOT = 0
                o.VisitorQ1 = 0
                o.VisitorQ2 = 0
                o.VisitorQ3 = 0
                o.VisitorQ4 = 0
                o.VisitorQOT = 0
                o.LeadChanges = 0
                o.Ties = 0

                o.HomePointsInPaint = 0
                o.HomeSecondChancePoints = 0
                o.HomeFastBreakPoints = 0
                o.HomeBiggestLead = 0
                o.VisitorPointsInPaint = 0
                o.VisitorSecondChancePoints = 0
                o.VisitorFastBreakPoints = 0
                o.VisitorBiggestLead = 0

                ' Indices 1 to 12 on each side are set to 0 through SetHomeInc and SetVisitorInc.
                For TGame = 1 To 12
                    o.SetHomeInc(0, TGame)
                    o.SetVisitorInc(0, TGame)
                Next TGame

                ' GameDate indexes ScheduleList directly, so Day must lie within 1 to 365.
                ScheduleList(o.GameDate).Add(o)
            End If
            rs.MoveNext()
        Loop

        ' Closing and releasing the COM objects here ends all database use for this run; nothing
        ' after this point may read rs or db.
        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        db.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

        ' Only leagues of 20 or more teams get this day-243 entry, using the codes 504 and 503 as
        ' sides; it is counted in lGames and in TotalGames like any game.
        If League.NumTeams >= 20 Then
            ' Giving me a few days off mid-season break
            lGames = lGames + 1
            Dim o As clsSchedule = New clsSchedule
            o.GameNo = lGames
            o.GameDate = 243
            o.Home = 504
            o.Visitor = 503
            o.HomeScore = 0
            o.VisitorScore = 0
            o.Attendance = 0
            o.POTG = 0
            o.Promotion = 0
            o.HomeHighPointsPlayer = 0
            o.HomeHighPoints = 0
            o.HomeHighAssistsPlayer = 0
            o.HomeHighAssists = 0
            o.HomeHighReboundsPlayer = 0
            o.HomeHighRebounds = 0
            o.VisitorHighPointsPlayer = 0
            o.VisitorHighPoints = 0
            o.VisitorHighAssistsPlayer = 0
            o.VisitorHighAssists = 0
            o.VisitorHighReboundsPlayer = 0
            o.VisitorHighRebounds = 0
            o.HomeQ1 = 0
            o.HomeQ2 = 0
            o.HomeQ3 = 0
            o.HomeQ4 = 0
            o.HomeQOT = 0
            o.VisitorQ1 = 0
            o.VisitorQ2 = 0
            o.VisitorQ3 = 0
            o.VisitorQ4 = 0
            o.VisitorQOT = 0
            o.LeadChanges = 0
            o.Ties = 0

            o.HomePointsInPaint = 0
            o.HomeSecondChancePoints = 0
            o.HomeFastBreakPoints = 0
            o.HomeBiggestLead = 0
            o.VisitorPointsInPaint = 0
            o.VisitorSecondChancePoints = 0
            o.VisitorFastBreakPoints = 0
            o.VisitorBiggestLead = 0

            For TGame = 1 To 12
                o.SetHomeInc(0, TGame)
                o.SetVisitorInc(0, TGame)
            Next TGame
            ScheduleList(o.GameDate).Add(o)
        End If

        ' Finally, put the extra day in never-never land.
        lGames = lGames + 1
        ' Every league gets this day-244 entry, so lGames ends one above the kept rows, or two
        ' above when the day-243 entry was added.
        Dim m As clsSchedule = New clsSchedule
        m.GameNo = lGames
        m.GameDate = 244

        ' SeasonID parity swaps the two codes, e.g. SeasonID 7 gives Home 501 and Visitor 502,
        ' SeasonID 8 gives Home 502 and Visitor 501.
        If League.SeasonID Mod 2 = 1 Then
            ' Odd year - even conference, odd is home
            m.Home = 501
            m.Visitor = 502
        Else
            m.Home = 502
            m.Visitor = 501
        End If
        m.HomeScore = 0
        m.VisitorScore = 0
        m.Attendance = 0
        m.POTG = 0
        m.Promotion = 0
        m.HomeHighPointsPlayer = 0
        m.HomeHighPoints = 0
        m.HomeHighAssistsPlayer = 0
        m.HomeHighAssists = 0
        m.HomeHighReboundsPlayer = 0
        m.HomeHighRebounds = 0
        m.VisitorHighPointsPlayer = 0
        m.VisitorHighPoints = 0
        m.VisitorHighAssistsPlayer = 0
        m.VisitorHighAssists = 0
        m.VisitorHighReboundsPlayer = 0
        m.VisitorHighRebounds = 0
        m.HomeQ1 = 0
        m.HomeQ2 = 0
        m.HomeQ3 = 0
        m.HomeQ4 = 0
        m.HomeQOT = 0
        m.VisitorQ1 = 0
        m.VisitorQ2 = 0
        m.VisitorQ3 = 0
        m.VisitorQ4 = 0
        m.VisitorQOT = 0
        m.LeadChanges = 0
        m.Ties = 0

        m.HomePointsInPaint = 0
        m.HomeSecondChancePoints = 0
        m.HomeFastBreakPoints = 0
        m.HomeBiggestLead = 0
        m.VisitorPointsInPaint = 0
        m.VisitorSecondChancePoints = 0
        m.VisitorFastBreakPoints = 0
        m.VisitorBiggestLead = 0

        For TGame = 1 To 12
            m.SetHomeInc(0, TGame)
            m.SetVisitorInc(0, TGame)
        Next TGame
        ScheduleList(m.GameDate).Add(m)
        ' Since Initialize zeroed TotalGames first, after a normal run it equals lGames.
        League.TotalGames = League.TotalGames + lGames
    End Sub
    ''' <summary>
    ''' Draws foreign teams at TeamList indexes 49 to 120 into random slots for two competitions and
    ''' rewrites the coded sides of games on days 143 to 206 with the drawn TeamIDs. EuroComp 1
    ''' teams fill 24 slots in four groups of six and are matched by codes just above 1000; EuroComp
    ''' 2 teams fill 32 slots in eight groups of four and are matched by codes above 2000.
    ''' </summary>
    Private Sub SetupForeign()
        Dim outWNBA As Boolean
        Dim TLoop As Short
        Dim GLoop As Short
        Dim GroupSpot As Short

        ' RandomTeam(slot) holds the TeamID drawn into that slot, with 0 meaning empty; the same
        ' array is cleared and reused for the second competition.
        Dim RandomTeam(32) As Short
        Dim Counter As Short

        For Counter = 1 To 32
            RandomTeam(Counter) = 0
        Next Counter

        For TLoop = 49 To 120
            If TeamList.Item(TLoop).EuroComp = 1 Then
                outWNBA = False
                ' Retries random slots until a free one turns up, so the loop only ends while
                ' there are no more EuroComp 1 teams than the 24 slots.
                Do While outWNBA = False
                    ' Rnd returns a value below 1, so Int(Rnd() * 24) + 1 yields 1 to 24.
                    GroupSpot = Int(Rnd() * 24) + 1
                    If RandomTeam(GroupSpot) = 0 Then
                        outWNBA = True
                        RandomTeam(GroupSpot) = TeamList.Item(TLoop).TeamID
                        ' Slots map to groups in blocks of six, e.g. slot 5 is group A, slot 14 is
                        ' group C and slot 24 is group D.
                        If GroupSpot <= 6 Then
                            TeamList.Item(TLoop).EuroGroup = "A"
                        ElseIf GroupSpot <= 12 Then
                            TeamList.Item(TLoop).EuroGroup = "B"
                        ElseIf GroupSpot <= 18 Then
                            TeamList.Item(TLoop).EuroGroup = "C"
                        ElseIf GroupSpot <= 24 Then
                            TeamList.Item(TLoop).EuroGroup = "D"
                        End If
                    End If
                Loop
            End If
        Next TLoop
        ' Only days 143 to 206 are scanned; coded sides on any other day keep their raw value.
        For GLoop = 143 To 206
            For Counter = 1 To ScheduleList(GLoop).Count()
                ' Codes strictly between 1000 and 2000 index the first draw after subtracting
                ' 1000, e.g. Home 1008 becomes RandomTeam(8), the team drawn into group B; a slot
                ' nobody drew gives 0.
                If ScheduleList(GLoop).Item(Counter).Home > 1000 And ScheduleList(GLoop).Item(Counter).Home < 2000 Then
                    ScheduleList(GLoop).Item(Counter).Home = RandomTeam(ScheduleList(GLoop).Item(Counter).Home - 1000)
                End If
                If ScheduleList(GLoop).Item(Counter).Visitor > 1000 And ScheduleList(GLoop).Item(Counter).Visitor < 2000 Then
                    ScheduleList(GLoop).Item(Counter).Visitor = RandomTeam(ScheduleList(GLoop).Item(Counter).Visitor - 1000)
                End If
            Next Counter
        Next GLoop

        ' NOW EUROPE
        For Counter = 1 To 32
            ' Cleared so first-competition TeamIDs cannot appear in the second draw; the first
            ' draw's results already sit in the rewritten games.
            RandomTeam(Counter) = 0
        Next Counter

        For TLoop = 49 To 120
            If TeamList.Item(TLoop).EuroComp = 2 Then
                outWNBA = False
                Do While outWNBA = False
                    ' Draws slots 1 to 32 for EuroComp 2 teams, retrying on taken slots, so it
                    ' ends only while there are no more than 32 such teams.
                    GroupSpot = Int(Rnd() * 32) + 1
                    If RandomTeam(GroupSpot) = 0 Then
                        outWNBA = True
                        RandomTeam(GroupSpot) = TeamList.Item(TLoop).TeamID
                        ' Blocks of four: slots 1 to 4 are group A, 13 to 16 group D and 29 to 32
                        ' group H.
                        If GroupSpot <= 4 Then
                            TeamList.Item(TLoop).EuroGroup = "A"
                        ElseIf GroupSpot <= 8 Then
                            TeamList.Item(TLoop).EuroGroup = "B"
                        ElseIf GroupSpot <= 12 Then
                            TeamList.Item(TLoop).EuroGroup = "C"
                        ElseIf GroupSpot <= 16 Then
                            TeamList.Item(TLoop).EuroGroup = "D"
                        ElseIf GroupSpot <= 20 Then
                            TeamList.Item(TLoop).EuroGroup = "E"
                        ElseIf GroupSpot <= 24 Then
                            TeamList.Item(TLoop).EuroGroup = "F"
                        ElseIf GroupSpot <= 28 Then
                            TeamList.Item(TLoop).EuroGroup = "G"
                        ElseIf GroupSpot <= 32 Then
                            TeamList.Item(TLoop).EuroGroup = "H"
                        End If
                    End If
                Loop
            End If
        Next TLoop
        For GLoop = 143 To 206
            For Counter = 1 To ScheduleList(GLoop).Count()
                ' Codes above 2000 subtract 2000, e.g. Visitor 2021 becomes RandomTeam(21), the
                ' team drawn into group F.
                If ScheduleList(GLoop).Item(Counter).Home > 2000 Then
                    ScheduleList(GLoop).Item(Counter).Home = RandomTeam(ScheduleList(GLoop).Item(Counter).Home - 2000)
                End If
                If ScheduleList(GLoop).Item(Counter).Visitor > 2000 Then
                    ScheduleList(GLoop).Item(Counter).Visitor = RandomTeam(ScheduleList(GLoop).Item(Counter).Visitor - 2000)
                End If
            Next Counter
        Next GLoop
    End Sub
    ''' <summary>
    ''' Shuffles teams into table slots within their own division so the fixed table produces a
    ''' different team layout each season. The result is stored as RealTeam(slot) = team index and
    ''' read by SetupSchedule. Each supported team count has its own slot range per division.
    ''' </summary>
    Private Sub SetupTeams()
        Dim GameHasBeenSet As Boolean
        Dim TeamLoop As Short
        Dim RealTeamLoop As Short
        Dim EndTeam As Short
        Dim StartTeam As Short

        ' Clears slots 1 to 32 so that 0 marks a free slot for the draw loops; slots above 32 keep
        ' the identity values from Initialize.
        For TeamLoop = 1 To 32
            RealTeam(TeamLoop) = 0
        Next TeamLoop

        If League.NumTeams = 32 Then
            For TeamLoop = 1 To League.NumTeams
                ' Four slots per division, e.g. division 3 gets slots 9 to 12. The draw retries
                ' until it hits a 0, so it ends only if no division has more than four teams.
                StartTeam = (TeamList.Item(TeamLoop).DivisionID - 1) * 4 + 1
                EndTeam = StartTeam + 3
                GameHasBeenSet = False
                Do While GameHasBeenSet = False
                    ' Int(Rnd() * 4) + StartTeam gives StartTeam to StartTeam + 3, e.g. 9 to 12
                    ' for division 3.
                    RealTeamLoop = Int(Rnd() * 4) + StartTeam
                    If RealTeam(RealTeamLoop) = 0 Then
                        GameHasBeenSet = True
                        RealTeam(RealTeamLoop) = TeamLoop
                    End If
                Loop
            Next TeamLoop
        ElseIf League.NumTeams = 30 Then
            For TeamLoop = 1 To League.NumTeams
                ' Five slots per division, e.g. division 2 gets slots 6 to 10.
                StartTeam = (TeamList.Item(TeamLoop).DivisionID - 1) * 5 + 1
                EndTeam = StartTeam + 4
                GameHasBeenSet = False
                Do While GameHasBeenSet = False
                    RealTeamLoop = Int(Rnd() * 5) + StartTeam
                    If RealTeam(RealTeamLoop) = 0 Then
                        GameHasBeenSet = True
                        RealTeam(RealTeamLoop) = TeamLoop
                    End If
                Loop
            Next TeamLoop
        ElseIf League.NumTeams = 29 Then
            ' 29 teams use uneven fixed ranges of 1-7, 8-15, 16-22 and 23-29, with each draw width
            ' matching its range, so division 2 can hold up to eight teams and the others seven.
            For TeamLoop = 1 To League.NumTeams
                If TeamList.Item(TeamLoop).DivisionID = 1 Then
                    StartTeam = 1
                    EndTeam = 7
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 7) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 2 Then
                    StartTeam = 8
                    EndTeam = 15
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 8) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 3 Then
                    StartTeam = 16
                    EndTeam = 22
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 7) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 4 Then
                    StartTeam = 23
                    EndTeam = 29
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 7) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                End If
            Next TeamLoop
        ElseIf League.NumTeams = 27 Then
            ' 27 teams use 1-7, 8-14, 15-20 with only six slots, and 21-27.
            For TeamLoop = 1 To League.NumTeams
                If TeamList.Item(TeamLoop).DivisionID = 1 Then
                    StartTeam = 1
                    EndTeam = 7
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 7) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 2 Then
                    StartTeam = 8
                    EndTeam = 14
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 7) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 3 Then
                    StartTeam = 15
                    EndTeam = 20
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 6) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 4 Then
                    StartTeam = 21
                    EndTeam = 27
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 7) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                End If
            Next TeamLoop
        ElseIf League.NumTeams = 25 Then
            ' 25 teams use three six-slot ranges, 1-6, 7-12 and 13-18, then 19-25 with seven slots
            ' for division 4.
            For TeamLoop = 1 To League.NumTeams
                If TeamList.Item(TeamLoop).DivisionID = 1 Then
                    StartTeam = 1
                    EndTeam = 6
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 6) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 2 Then
                    StartTeam = 7
                    EndTeam = 12
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 6) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 3 Then
                    StartTeam = 13
                    EndTeam = 18
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 6) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 4 Then
                    StartTeam = 19
                    EndTeam = 25
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 7) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                End If
            Next TeamLoop
        ElseIf League.NumTeams = 23 Then
            ' 23 teams use 1-5 for division 1, then three six-slot ranges 6-11, 12-17 and 18-23.
            For TeamLoop = 1 To League.NumTeams
                If TeamList.Item(TeamLoop).DivisionID = 1 Then
                    StartTeam = 1
                    EndTeam = 5
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 5) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 2 Then
                    StartTeam = 6
                    EndTeam = 11
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 6) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 3 Then
                    StartTeam = 12
                    EndTeam = 17
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 6) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 4 Then
                    StartTeam = 18
                    EndTeam = 23
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 6) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                End If
            Next TeamLoop
        ElseIf League.NumTeams = 22 Then
            ' 22 teams alternate five and six slots: 1-5, 6-11, 12-16 and 17-22.
            For TeamLoop = 1 To League.NumTeams
                If TeamList.Item(TeamLoop).DivisionID = 1 Then
                    StartTeam = 1
                    EndTeam = 5
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 5) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 2 Then
                    StartTeam = 6
                    EndTeam = 11
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 6) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 3 Then
                    StartTeam = 12
                    EndTeam = 16
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 5) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                ElseIf TeamList.Item(TeamLoop).DivisionID = 4 Then
                    StartTeam = 17
                    EndTeam = 22
                    GameHasBeenSet = False
                    Do While GameHasBeenSet = False
                        RealTeamLoop = Int(Rnd() * 6) + StartTeam
                        If RealTeam(RealTeamLoop) = 0 Then
                            GameHasBeenSet = True
                            RealTeam(RealTeamLoop) = TeamLoop
                        End If
                    Loop
                End If
            Next TeamLoop
        ElseIf League.NumTeams = 16 Then
            ' Eight slots per division, e.g. division 2 gets slots 9 to 16.
            For TeamLoop = 1 To League.NumTeams
                StartTeam = (TeamList.Item(TeamLoop).DivisionID - 1) * 8 + 1
                EndTeam = StartTeam + 7
                GameHasBeenSet = False
                Do While GameHasBeenSet = False
                    RealTeamLoop = Int(Rnd() * 8) + StartTeam
                    If RealTeam(RealTeamLoop) = 0 Then
                        GameHasBeenSet = True
                        RealTeam(RealTeamLoop) = TeamLoop
                    End If
                Loop
            Next TeamLoop
        ElseIf League.NumTeams = 12 Then
            ' Six slots per division, e.g. division 2 gets slots 7 to 12.
            For TeamLoop = 1 To League.NumTeams
                StartTeam = (TeamList.Item(TeamLoop).DivisionID - 1) * 6 + 1
                EndTeam = StartTeam + 5
                GameHasBeenSet = False
                Do While GameHasBeenSet = False
                    RealTeamLoop = Int(Rnd() * 6) + StartTeam
                    If RealTeam(RealTeamLoop) = 0 Then
                        GameHasBeenSet = True
                        RealTeam(RealTeamLoop) = TeamLoop
                    End If
                Loop
            Next TeamLoop
        End If
    End Sub

End Class
