' Holds the per-game records the game engine reads and writes, plus lookups over them.
' g_UGameStatus and g_UGame are classes, so every holder of a reference shares one instance, while
' the team, player, coach, referee and stat records are structures copied by value. g_UGameStatus
' and g_UTeamGameInfo leave their arrays as Nothing until Initialize runs. GetTopCord maps a half,
' team, possession flag and spot 1 to 16 to a fixed number, while IsInGameAlready,
' IsInFoulTrouble, IsPlayerTired and CanPlayPosition scan m_Lineup, m_Roster, m_RosterStats and
' m_GameStatus by player ID to answer yes-or-no questions about one player. Outside the partial
' class, clsPlayList and clsinjuryList wrap a keyed Collection of clsPlay and clsInjury objects,
' and clsPlay stores one play's per-player locations, actions and targets by stage.
Partial Public Class CGameEngine


    'BETA VARIABLES (OUTSIDE REGION BECAUSE UNIQUE TO NEW GAME ENGINE)
    '*****************************************
    'REGION :  UDTS GLOBAL STRUCTURES AND TYPES
    '*****************************************



    Private Class g_UGameStatus 'New structure to keeps track of game condition
        ''' <summary>
        ''' IsInFoulTrouble compares Quarter against 1 to 4 only; any other value there leaves just
        ''' the six-foul rule in force.
        ''' </summary>
        Public Quarter As Short
        ''' <summary>
        ''' IsInFoulTrouble reads Minutes in the fourth quarter, where a value above 6 lowers the
        ''' trouble line to five fouls.
        ''' </summary>
        Public Minutes As Short
        Public Seconds As Short
        Public QSeconds As Short
        Public ShotClock As Short
        Public SecondsOff As Short
        Public ScoreHome As Short
        Public ScoreAway As Short
        Public TeamFoulsHome As Short
        Public TeamFoulsAway As Short
        Public HomeTimeOuts As Short
        Public AwayTimeOuts As Short
        Public PossessionArrow As Short
        Public BonusHome As Boolean
        Public BonusAway As Boolean
        Public TimeOutsCalled As Short
        ''' <summary>
        ''' HomeScore and VisitorScore stay Nothing until Initialize gives each 21 slots, indices 0
        ''' to 20.
        ''' </summary>
        Public HomeScore() As Short
        Public VisitorScore() As Short
        Public Possession As Short
        Public Defenders As Short
        Public BallPosition As Short
        Public PlayerWithBall As Short
        Public PotentialAssistBy As Short
        Public BasketScored As Boolean
        Public IsEndOfGame As Boolean
        Public IsStartOfGame As Boolean
        Public IsInbounds As Boolean
        Public IsDeadball As Boolean
        Public IsTimeout As Boolean
        Public IsNewPossession As Boolean
        Public FoulOnPlay As Boolean
        Public EndGameCalled As Boolean
        Public TimeOffClock As Short
        ''' <summary>
        ''' The three location arrays also stay Nothing until Initialize, which gives each 17 slots,
        ''' indices 0 to 16.
        ''' </summary>
        Public OffenseLocation() As Short
        Public DefenseLocation() As Short
        Public DefenseLocation2() As Short
        Public HomeTech As Boolean
        Public VisitorTech As Boolean
        Public FastSim As Boolean
        Public LeadChanges As Short
        Public Ties As Short

        ''' <summary>
        ''' Must run before any array field here is indexed. Calling it again uses ReDim without
        ''' Preserve, so it allocates fresh zeroed arrays and drops anything stored.
        ''' </summary>
        Public Sub Initialize()
            ReDim HomeScore(20)
            ReDim VisitorScore(20)
            ReDim OffenseLocation(16)
            ReDim DefenseLocation(16)
            ReDim DefenseLocation2(16)

        End Sub
    End Class

    ''' <summary>
    ''' Because this is a structure, assigning one copies its scalar fields, but the arrays are
    ''' references, so once Initialize has run both copies share PlayerCalled, PlayIDs, PlaybookUse,
    ''' Depth_Bench and SubMatrix.
    ''' </summary>
    Private Structure g_UTeamGameInfo 'temp team information used to determine lineup
        Dim TeamID As Short
        Dim CityName As String
        Dim TeamName As String
        Dim TeamAbbrev As String
        Dim Arena As String
        Dim Capacity As Short
        Dim TicketPriceFloor As Short
        Dim TicketPriceLower As Short
        Dim TicketPriceUpper As Short
        Dim TicketPriceCheap As Short
        Dim NumSuites As Short
        Dim SuitePrice As Short
        Dim CityPop As Integer
        Dim CityFans As Short
        Dim GamesPlayed As Short
        Dim TotalAttendance As Short
        Dim TeamWins As Short
        Dim TeamLosses As Short
        Dim NumPlayers As Short
        Dim IntFoul As Short 'Intentional Foul percentage
        Dim ShootThrees As Short
        Dim LastShot As Short
        Dim TwoForOne As Short
        Dim PlayerCalled() As Short
        Dim PlayCalled As Short
        Dim NumPlays As Short
        Dim PlayIDs() As Short
        Dim PlaybookUse() As Short
        Dim Depth_C1 As Short
        Dim Depth_PF1 As Short
        Dim Depth_SF1 As Short
        Dim Depth_SG1 As Short
        Dim Depth_PG1 As Short
        Dim Depth_Bench() As Short
        Dim UseCoachSetting As Boolean
        Dim LastDefense As Short '1-3 last used defense
        Dim PrimeColor As String
        Dim SecondColor As String
        Dim NumberColor As String
        Dim LogoPath As String 'picture path
        Dim JerseyPath As String 'picture path
        Dim SubMatrix(,) As Short

        'Playbook overall
        Dim TeamDefense As Short 'team defense overall
        Dim PointsInPaint As Short 'points in paint
        Dim SecondChancePoints As Short 'second chance
        Dim FastBreakPoints As Short 'fastbreaks
        Dim BiggestLead As Short 'keep track of biggest lead

        '***Initialize arrays***
        Public Sub Initialize()
            ' ReDim takes upper bounds, so PlayerCalled gets 3 slots, PlayIDs and PlaybookUse 11
            ' each, Depth_Bench 8 and SubMatrix 6 by 27. Until this runs, indexing any of them
            ' fails on Nothing.
            ReDim PlayerCalled(2)
            ReDim PlayIDs(10)
            ReDim PlaybookUse(10)
            ReDim Depth_Bench(7)
            ReDim SubMatrix(5, 26)

        End Sub

    End Structure

    ''' <summary>
    ''' This record has no arrays and no Initialize, so a default instance is usable as is, with
    ''' numbers at 0, flags False and strings Nothing.
    ''' </summary>
    Private Structure g_UPlayerBox 'temp information in box core
        Dim PlayerID As Short
        Dim PlayerName As String
        Dim FirstName As String
        Dim LastName As String
        Dim Age As Short
        Dim Experience As Short
        Dim Position As Short
        Dim JerseyNumber As Short
        Dim DisplayHeight As String
        Dim Height As Short
        Dim Weight As Short
        Dim Motivation As Short 'not used yet
        Dim Rhythm As Short 'not used yet
        Dim Consistency As Short 'not used yet
        Dim Durability As Short 'not used yet
        Dim Attitude As Short 'not used yet
        Dim Rating_PrefDunk As Short
        Dim Rating_PrefPost As Short
        Dim Rating_PrefDrive As Short
        Dim Rating_PrefJumper As Short
        Dim Rating_PrefPerim As Short
        Dim Rating_FGD As Short
        Dim Rating_FGI As Short
        Dim Rating_FGJ As Short
        Dim Rating_FT As Short
        Dim Rating_3PT As Short
        Dim Rating_Scoring As Short
        Dim Rating_Passing As Short
        Dim Rating_Handling As Short
        Dim Rating_OReb As Short
        Dim Rating_DReb As Short
        Dim Rating_Block As Short
        Dim Rating_Steal As Short
        Dim Rating_Defender As Short
        Dim Rating_Discipline As Short
        Dim Rating_DrawFoul As Short
        Dim Rating_Endurance As Short
        Dim Rating_IQ As Short
        Dim Rating_Athletic As Short
        ''' <summary>
        ''' Rating_CurrentEnergy is the only Double in this record; every rating and counter beside
        ''' it is Short.
        ''' </summary>
        Dim Rating_CurrentEnergy As Double
        Dim Rating_MaxHealth As Short
        Dim SubOut As Short
        Dim InjuryID As Short
        Dim DayInjured As Short
        Dim TimeInjured As Short
        Dim TotalInjury As Short
        Dim Today As Short
        Dim IsOutOfGame As Boolean
        Dim Ejected As Boolean
        Dim bBestOption As Boolean
        ''' <summary>
        ''' CanPlayPosition reads flags of these names from m_Roster entries, pairing DepthPG
        ''' through DepthC with position codes 1 through 5.
        ''' </summary>
        Dim DepthPG As Boolean
        Dim DepthSG As Boolean
        Dim DepthSF As Boolean
        Dim DepthPF As Boolean
        Dim DepthC As Boolean
        Dim Photo As String
        Dim DefendedBy As Short
        Dim Doubled As Short
    End Structure

    ''' <summary>
    ''' This record holds only numbers and strings, so a copy is fully independent of the original.
    ''' </summary>
    Private Structure g_UCoach 'temp information about coach
        Dim TeamID As Short
        Dim CoachName As String
        Dim Strategy As Short
        Dim CoachAttitude As Short
        Dim CoachPhoto As String
        Dim StrategyAddition As Short
        Dim Temper As Short
        Dim FullCtD As Short 'Keep track of coaches defense getting picked
        Dim ZoneD As Short 'Keep track of coaches defense getting picked
        Dim DefIntensity As Short 'Keep track of coaches defense getting picked
        Dim CrashDefReb As Short
        Dim CrashOffReb As Short
        Dim OffPace As Short
    End Structure

    ''' <summary>
    ''' RefID is an Integer, while the favor, tolerance, rate and count fields are Short and cap at
    ''' 32767.
    ''' </summary>
    Private Structure g_UReferee 'keep track of referees
        Dim RefID As Integer
        Dim RefName As String
        Dim HomeFavor As Short
        Dim VisitorFavor As Short
        Dim Tolerance As Short
        Dim FoulRate As Short
        Dim HomeTimesWorked As Short
        Dim VisitorTimesWorked As Short
        Dim HomeTechs As Short
        Dim VisitorTechs As Short
    End Structure

    ''' <summary>
    ''' Every counter except PlayerID is Short, so a running tally such as SecondsPlayed cannot
    ''' exceed 32767.
    ''' </summary>
    Private Structure g_UPlayerGameLog 'keep track of stats
        Dim PlayerID As Integer
        Dim PlayerName As String
        Dim SeasonID As Short
        Dim GamesPlayedIn As Short
        Dim GamesStarted As Short
        Dim StartingPosition As Short
        Dim SecondsPlayed As Short
        Dim FGA As Short
        Dim FGM As Short
        Dim FTA As Short
        Dim FTM As Short
        Dim FGA3 As Short
        Dim FGM3 As Short
        Dim Points As Short
        Dim Fouls As Short
        Dim Assists As Short
        Dim ORebs As Short
        Dim DRebs As Short
        Dim Steals As Short
        Dim Blocks As Short
        Dim Turnovers As Short
        Dim FGIA As Short
        Dim FGIM As Short
        Dim FGJA As Short
        Dim FGJM As Short
        Dim Touches As Short
        Dim OnFloor As Short
        Dim OffFloor As Short
        Dim DrivesFaced As Short
        Dim DrivesStopped As Short
        Dim ShotsFaced As Short
        Dim PointsAllowed As Short
        Dim TOForced As Short
        Dim Charges As Short
        Dim Techs As Short
    End Structure

    ''' <summary>
    ''' This is a class, so all code holding the reference reads and changes the same play state. It
    ''' has no arrays and needs no Initialize.
    ''' </summary>
    Private Class g_UGame 'KEEP TRACK OF THE PLAY AT A GAME ENGINE LEVEL PROBABLY REDUDANT WITH THE OTHER ONE, SHOULD COMBINE
        Public DefenseSet As Short 'current defense set from heckles #,
        Public DefensePressure As Short 'defensive pressure from heckles %
        Public OffensePace As Short 'offensive pace from heckles %
        Public OffenseSet As Short 'set on play being checked
        Public SpecificPlay As Boolean 'play attempting to hit
        Public MatchedPlay As Boolean 'defense matches up to play to hit
        Public PlayStage As Short 'current play stage that play is fired on
        Public PlayVersion As Short 'play given based on defenders
        Public PlayerDecision As String 'what a player is choosing to do
        Public DesiredLocation As String 'location of players given from playbooks neg distance = wing, pos distance = corner, ELSE TOP
        Public PlayResult As String 'indicates what the result of a decision was
        Public PassTarget As Short 'targeted location pos 1 = player 1, 11 = corner left high, 19 = post center high, 27 = corner right low
        Public IsShootingFoul As Boolean 'drawing fouls
        Public FoulShotsLeft As Short 'kept track of shooting fouls by using counter
        Public PassesNeeded As Short 'kept track of passes
        Public PressStage As Short
        Public PlayFlag As String '1 = shot clock running 0 not running, need to know when passes can be made
        Public NewPlayStarted As Boolean 'resets the formations, new play had to start
        Public PassedOffDrive As Boolean 'checks to see if the passes was off a driving lane or off a double team
        Public PassedOffDouble As Boolean 'checks to see if the passes was off a driving lane or off a double team
        Public SecondChance As Boolean 'checks to see if its a second chance
        Public MadeRightPass As Boolean 'keeps track of if they made the right pass or not

    End Class
    '********************************************
    'END REGION :  UDTS GLOBAL STRUCTURES AND TYPES
    '********************************************'


    '******************************************
    'REGION :  GLOBAL VARIABLES MODULE-SPECIFIC
    '******************************************

    '******************************************
    'END REGION :  GLOBAL VARIABLES MODULE-SPECIFIC
    '******************************************


    Public Function GetTopCord(ByRef Half As Short, ByRef spot As Short, ByRef Team As Short, ByRef Possession As Short)
        ' tempTop has no declared type, so it and the function result are Object. Any spot outside
        ' 1 to 16 falls through every branch and returns 0.
        Dim tempTop
        tempTop = 0
        ' Any Half other than 1 takes the Else branch. Within a half, the team and possession
        ' choose one of four sixteen-entry tables, and the other half swaps the team roles. For
        ' example, Half 1, Team 0, Possession 0, spot 4 gives 536, and so does Half 2, Team 1,
        ' Possession 1, spot 4.
        If Half = 1 Then
            If Team = 0 Then
                ' For Team 0 in the first half, Possession 0 selects this table, and any other
                ' Possession value selects the next one.
                If Possession = 0 Then
                    If spot = 1 Then
                        tempTop = 292
                    ElseIf spot = 2 Then
                        tempTop = 476
                    ElseIf spot = 3 Then
                        tempTop = 128
                    ElseIf spot = 4 Then
                        tempTop = 536
                    ElseIf spot = 5 Then
                        tempTop = 62
                    ElseIf spot = 6 Then
                        tempTop = 452
                    ElseIf spot = 7 Then
                        tempTop = 140
                    ElseIf spot = 8 Then
                        tempTop = 454
                    ElseIf spot = 9 Then
                        tempTop = 134
                    ElseIf spot = 10 Then
                        tempTop = 372
                    ElseIf spot = 11 Then
                        tempTop = 216
                    ElseIf spot = 12 Then
                        tempTop = 390
                    ElseIf spot = 13 Then
                        tempTop = 200
                    ElseIf spot = 14 Then
                        tempTop = 302
                    ElseIf spot = 15 Then
                        tempTop = 300
                    ElseIf spot = 16 Then
                        tempTop = 302
                    End If
                Else
                    If spot = 1 Then
                        tempTop = 304
                    ElseIf spot = 2 Then
                        tempTop = 148
                    ElseIf spot = 3 Then
                        tempTop = 454
                    ElseIf spot = 4 Then
                        tempTop = 106
                    ElseIf spot = 5 Then
                        tempTop = 504
                    ElseIf spot = 6 Then
                        tempTop = 170
                    ElseIf spot = 7 Then
                        tempTop = 442
                    ElseIf spot = 8 Then
                        tempTop = 190
                    ElseIf spot = 9 Then
                        tempTop = 434
                    ElseIf spot = 10 Then
                        tempTop = 238
                    ElseIf spot = 11 Then
                        tempTop = 378
                    ElseIf spot = 12 Then
                        tempTop = 236
                    ElseIf spot = 13 Then
                        tempTop = 382
                    ElseIf spot = 14 Then
                        tempTop = 302
                    ElseIf spot = 15 Then
                        tempTop = 306
                    ElseIf spot = 16 Then
                        tempTop = 302
                    End If
                End If
            Else
                ' This table is the first table reflected about 302: each entry is 604 minus the
                ' first table's entry for the same spot. Spot 4 gives 68 here against 536 there,
                ' and spots 14 and 16 stay at 302 in both.
                If Possession = 1 Then
                    If spot = 1 Then
                        tempTop = 312
                    ElseIf spot = 2 Then
                        tempTop = 128
                    ElseIf spot = 3 Then
                        tempTop = 476
                    ElseIf spot = 4 Then
                        tempTop = 68
                    ElseIf spot = 5 Then
                        tempTop = 542
                    ElseIf spot = 6 Then
                        tempTop = 152
                    ElseIf spot = 7 Then
                        tempTop = 464
                    ElseIf spot = 8 Then
                        tempTop = 150
                    ElseIf spot = 9 Then
                        tempTop = 470
                    ElseIf spot = 10 Then
                        tempTop = 232
                    ElseIf spot = 11 Then
                        tempTop = 388
                    ElseIf spot = 12 Then
                        tempTop = 214
                    ElseIf spot = 13 Then
                        tempTop = 404
                    ElseIf spot = 14 Then
                        tempTop = 302
                    ElseIf spot = 15 Then
                        tempTop = 304
                    ElseIf spot = 16 Then
                        tempTop = 302
                    End If
                Else
                    ' This table is likewise 604 minus the second table, so spot 2 gives 456 here
                    ' against 148 there.
                    If spot = 1 Then
                        tempTop = 300
                    ElseIf spot = 2 Then
                        tempTop = 456
                    ElseIf spot = 3 Then
                        tempTop = 150
                    ElseIf spot = 4 Then
                        tempTop = 498
                    ElseIf spot = 5 Then
                        tempTop = 100
                    ElseIf spot = 6 Then
                        tempTop = 434
                    ElseIf spot = 7 Then
                        tempTop = 162
                    ElseIf spot = 8 Then
                        tempTop = 414
                    ElseIf spot = 9 Then
                        tempTop = 170
                    ElseIf spot = 10 Then
                        tempTop = 366
                    ElseIf spot = 11 Then
                        tempTop = 226
                    ElseIf spot = 12 Then
                        tempTop = 368
                    ElseIf spot = 13 Then
                        tempTop = 222
                    ElseIf spot = 14 Then
                        tempTop = 302
                    ElseIf spot = 15 Then
                        tempTop = 298
                    ElseIf spot = 16 Then
                        tempTop = 302
                    End If
                End If

            End If
        Else
            ' In the second half Team 1 uses the first-half Team 0 tables, and every other Team
            ' value uses the reflected tables, with Possession 1 and 0 trading places in the same
            ' way.
            If Team = 1 Then
                If Possession = 1 Then
                    If spot = 1 Then
                        tempTop = 292
                    ElseIf spot = 2 Then
                        tempTop = 476
                    ElseIf spot = 3 Then
                        tempTop = 128
                    ElseIf spot = 4 Then
                        tempTop = 536
                    ElseIf spot = 5 Then
                        tempTop = 62
                    ElseIf spot = 6 Then
                        tempTop = 452
                    ElseIf spot = 7 Then
                        tempTop = 140
                    ElseIf spot = 8 Then
                        tempTop = 454
                    ElseIf spot = 9 Then
                        tempTop = 134
                    ElseIf spot = 10 Then
                        tempTop = 372
                    ElseIf spot = 11 Then
                        tempTop = 216
                    ElseIf spot = 12 Then
                        tempTop = 390
                    ElseIf spot = 13 Then
                        tempTop = 200
                    ElseIf spot = 14 Then
                        tempTop = 302
                    ElseIf spot = 15 Then
                        tempTop = 300
                    ElseIf spot = 16 Then
                        tempTop = 302
                    End If
                Else
                    If spot = 1 Then
                        tempTop = 304
                    ElseIf spot = 2 Then
                        tempTop = 148
                    ElseIf spot = 3 Then
                        tempTop = 454
                    ElseIf spot = 4 Then
                        tempTop = 106
                    ElseIf spot = 5 Then
                        tempTop = 504
                    ElseIf spot = 6 Then
                        tempTop = 170
                    ElseIf spot = 7 Then
                        tempTop = 442
                    ElseIf spot = 8 Then
                        tempTop = 190
                    ElseIf spot = 9 Then
                        tempTop = 434
                    ElseIf spot = 10 Then
                        tempTop = 238
                    ElseIf spot = 11 Then
                        tempTop = 378
                    ElseIf spot = 12 Then
                        tempTop = 236
                    ElseIf spot = 13 Then
                        tempTop = 382
                    ElseIf spot = 14 Then
                        tempTop = 302
                    ElseIf spot = 15 Then
                        tempTop = 306
                    ElseIf spot = 16 Then
                        tempTop = 302
                    End If
                End If
            Else
                If Possession = 0 Then
                    If spot = 1 Then
                        tempTop = 312
                    ElseIf spot = 2 Then
                        tempTop = 128
                    ElseIf spot = 3 Then
                        tempTop = 476
                    ElseIf spot = 4 Then
                        tempTop = 68
                    ElseIf spot = 5 Then
                        tempTop = 542
                    ElseIf spot = 6 Then
                        tempTop = 152
                    ElseIf spot = 7 Then
                        tempTop = 464
                    ElseIf spot = 8 Then
                        tempTop = 150
                    ElseIf spot = 9 Then
                        tempTop = 470
                    ElseIf spot = 10 Then
                        tempTop = 232
                    ElseIf spot = 11 Then
                        tempTop = 388
                    ElseIf spot = 12 Then
                        tempTop = 214
                    ElseIf spot = 13 Then
                        tempTop = 404
                    ElseIf spot = 14 Then
                        tempTop = 302
                    ElseIf spot = 15 Then
                        tempTop = 304
                    ElseIf spot = 16 Then
                        tempTop = 302
                    End If
                Else
                    If spot = 1 Then
                        tempTop = 300
                    ElseIf spot = 2 Then
                        tempTop = 456
                    ElseIf spot = 3 Then
                        tempTop = 150
                    ElseIf spot = 4 Then
                        tempTop = 498
                    ElseIf spot = 5 Then
                        tempTop = 100
                    ElseIf spot = 6 Then
                        tempTop = 434
                    ElseIf spot = 7 Then
                        tempTop = 162
                    ElseIf spot = 8 Then
                        tempTop = 414
                    ElseIf spot = 9 Then
                        tempTop = 170
                    ElseIf spot = 10 Then
                        tempTop = 366
                    ElseIf spot = 11 Then
                        tempTop = 226
                    ElseIf spot = 12 Then
                        tempTop = 368
                    ElseIf spot = 13 Then
                        tempTop = 222
                    ElseIf spot = 14 Then
                        tempTop = 302
                    ElseIf spot = 15 Then
                        tempTop = 298
                    ElseIf spot = 16 Then
                        tempTop = 302
                    End If
                End If
            End If

        End If
        ' Setting the function name returns a boxed number inside an Object, not a Short.
        GetTopCord = tempTop
    End Function

    ''' <summary>
    ''' Checks only lineup slots 1 to 5 of m_Lineup for the team, and slot 0 is never read. m_Lineup must
    ''' already be allocated. A Short element that was never set holds 0, so a player ID of 0
    ''' matches any empty slot.
    ''' </summary>
    Public Function IsInGameAlready(ByRef intTeam As Object, ByRef intPlayer As Short) As Boolean
        Dim i As Short, tempinGame As Boolean
        tempinGame = False
        ' The loop never exits early, so the result is True when at least one of the five slots
        ' matches, however many match.
        For i = 1 To 5
            If intPlayer = m_Lineup(intTeam, i) Then
                ' Assigning the Integer 1 to the Boolean stores True.
                tempinGame = 1
            End If
        Next
        IsInGameAlready = tempinGame 'return value
    End Function

    ''' <summary>
    ''' Finds the player among roster slots 1 to 12 and reads fouls from the same slot of
    ''' m_RosterStats, so both arrays must keep one slot order. Six or more fouls, or being out of
    ''' the game, always counts. Below six, the line rises by quarter: 2 in the first, 3 in the
    ''' second, 4 in the third, and 5 in the fourth only while Minutes is above 6. For example, 3
    ''' fouls in quarter 2 give True, while the same 3 fouls in quarter 3 give False.
    ''' </summary>
    Public Function IsInFoulTrouble(ByRef intTeam As Object, ByRef intPlayer As Short) As Boolean
        ' tempFouls starts at 0, so a player ID not found on the roster returns False.
        Dim tempFouls As Short, tempInTrouble As Boolean, i As Short
        tempInTrouble = False
        ' There is no early exit, so if two slots carry the same ID, the later slot's foul count
        ' wins.
        For i = 1 To 12
            If m_Roster(intTeam, i).PlayerID = intPlayer Then
                tempFouls = m_RosterStats(intTeam, i).Fouls
                'CASE THE PLAYER IS OUT OF THE GAME
                If m_Roster(intTeam, i).IsOutOfGame = True Then
                    ' Forcing the count to 6 makes an out-of-game player always count as in
                    ' trouble, whatever their real foul total.
                    tempFouls = 6
                End If

            End If
        Next
        If tempFouls >= 6 Then
            tempInTrouble = True
        Else
            If m_GameStatus.Quarter = 1 Then
                If tempFouls >= 2 Then
                    tempInTrouble = True
                End If
            ElseIf m_GameStatus.Quarter = 2 Then
                If tempFouls >= 3 Then
                    tempInTrouble = True
                End If
            ElseIf m_GameStatus.Quarter = 3 Then
                If tempFouls >= 4 Then
                    tempInTrouble = True
                End If
            ElseIf m_GameStatus.Quarter = 4 Then
                ' In the fourth quarter with Minutes at 6 or lower, and in any Quarter value
                ' outside 1 to 4, only the six-foul test applies, so 5 fouls at Minutes = 6 give
                ' False.
                If m_GameStatus.Minutes > 6 Then
                    If tempFouls >= 5 Then
                        tempInTrouble = True
                    End If
                
                End If
            End If
        End If
        IsInFoulTrouble = tempInTrouble
       
    End Function

    ''' <summary>
    ''' Compares the player's Double energy with their Short SubOut threshold, where equal counts as
    ''' tired. Energy 40.0 against SubOut 40 gives True, and 40.5 gives False. Only roster slots 1
    ''' to 12 are searched, and an ID not found returns False.
    ''' </summary>
    Public Function IsPlayerTired(ByRef intTeam As Object, ByRef intPlayer As Short) As Boolean
        Dim tempCounter As Short
        Dim temptrue As Boolean
        temptrue = False
        For tempCounter = 1 To 12
            If m_Roster(intTeam, tempCounter).PlayerID = intPlayer Then
                If m_Roster(intTeam, tempCounter).Rating_CurrentEnergy <= m_Roster(intTeam, tempCounter).SubOut Then
                    temptrue = True
                End If
            End If
        Next
        IsPlayerTired = temptrue
       
    End Function

    ''' <summary>
    ''' Returns True when the player's listed Position equals the needed code, or when the depth
    ''' flag for that code is set, DepthPG for 1 through DepthC for 5. For example, a player with
    ''' Position 2 and only DepthSF set can play 2 or 3 but not 4. A code outside 1 to 5 can match
    ''' only through Position, and an unknown ID returns False.
    ''' </summary>
    Public Function CanPlayPosition(ByRef intTeam As Object, ByRef intPlayer As Short, ByRef intPositionNeeded As Object) As Boolean

        Dim tempTrue As Boolean
        Dim tempLooper As Short

        tempTrue = False

    ' Searches roster slots 1 to 12 without exiting early, so a later slot with the same ID can
    ' still set the result to True.
    For tempLooper = 1 To 12
        If m_Roster(intTeam, tempLooper).PlayerID = intPlayer Then
            If m_Roster(intTeam, tempLooper).Position = intPositionNeeded Then
                tempTrue = True
            Else
                If m_Roster(intTeam, tempLooper).DepthPG = True And intPositionNeeded = 1 Then
                    tempTrue = True
                Else
                    If m_Roster(intTeam, tempLooper).DepthSG = True And intPositionNeeded = 2 Then
                        tempTrue = True
                    Else
                        If m_Roster(intTeam, tempLooper).DepthSF = True And intPositionNeeded = 3 Then
                            tempTrue = True
                        Else
                            If m_Roster(intTeam, tempLooper).DepthPF = True And intPositionNeeded = 4 Then
                                tempTrue = True
                            Else
                                If m_Roster(intTeam, tempLooper).DepthC = True And intPositionNeeded = 5 Then
                                    tempTrue = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    Next
        CanPlayPosition = tempTrue
    End Function

    '************************************************************************************************
    'Play class, play object assigned to position, action is based on play chosen and stage of play 
    '************************************************************************************************


End Class


''' <summary>
''' Wraps a Visual Basic Collection of clsPlay objects keyed by the play ID as text, with Item as
''' the default property so callers can write list(key).
''' </summary>
Public Class clsPlayList

    ''' <summary>
    ''' The Collection is 1-based, and its Item and Remove treat a numeric Index as a position and a
    ''' String as a key. Finding a play by its ID therefore needs CStr(PlayID), not the Short
    ''' itself.
    ''' </summary>
    Private m_objItems As New Collection
    Default Public ReadOnly Property Item(ByVal Index As Object) As clsPlay
        Get
        ' Any lookup failure, such as an unknown key or a position past Count, is trapped and
        ' returns Nothing, so callers must test the result for Nothing.
        On Error GoTo Err_Trap
        Item = m_objItems.Item(Index)
        Exit Property
Err_Trap:
        Item = Nothing
        End Get
    End Property
    Public Sub Add(ByVal oPlay As clsPlay)
        ' Collection keys must be unique, so adding a second play with the same PlayID raises an
        ' error, and this method does not trap it.
        m_objItems.Add(oPlay, CStr(oPlay.PlayID))
    End Sub
    Public Function Count() As Short
        Count = m_objItems.Count
    End Function
    Public Sub Delete(ByVal Index As Object)
        ' Unlike Item, Remove is not trapped, so an unknown key or an out-of-range position raises
        ' an error to the caller.
        m_objItems.Remove(Index)
    End Sub
End Class
''' <summary>
''' Holds one play: its ID, name and stage count as fields, plus three arrays that are written
''' through the Set methods and read through the Get methods.
''' </summary>
Public Class clsPlay


    Public PlayID As Short
    Dim sPlayName As String
    Public TotalStages As Short
    ''' <summary>
    ''' Bounds are 0 to 5 by 0 to 10. The Get and Set methods do no range checks, so an index or
    ''' stage beyond these raises IndexOutOfRangeException.
    ''' </summary>
    Dim iLocation(5, 10) As Short 'number of player + stage
    ''' <summary>
    ''' iAction and iTarget take a single index from 0 to 10 and have no stage dimension.
    ''' </summary>
    Dim iAction(10) As Short 'Cut, pick, post up, ect 'number of player
    Dim iTarget(10) As Short

    'stage is an index control so the play knows what stage you are on
    'playerid is just player position 1-5 A B X Y Z not player id from a game but from current lineup
    Function GetPlayName() As String
        GetPlayName = sPlayName
    End Function
    ''' <summary>
    ''' The parameter has the same name as the field, so Me. is needed to reach the field.
    ''' </summary>
    Sub SetPlayName(ByVal sPlayName As String)
        Me.sPlayName = sPlayName
    End Sub
    Function GetTarget(ByVal iIndex As Short) As Short
        GetTarget = iTarget(iIndex)
    End Function
    ''' <summary>
    ''' The value comes first and the index second; SetAction and SetLocation use the same order.
    ''' </summary>
    Sub SetTarget(ByVal iTarget As Short, ByVal iIndex As Short)
        Me.iTarget(iIndex) = iTarget
    End Sub
    Function GetAction(ByVal iIndex As Short) As Short
        GetAction = iAction(iIndex)
    End Function
    Sub SetAction(ByVal iAction As Short, ByVal iIndex As Short)
        Me.iAction(iIndex) = iAction
    End Sub
    Function GetLocation(ByVal iIndex As Short, ByVal iStage As Short) As Short
        GetLocation = iLocation(iIndex, iStage)
    End Function
    ''' <summary>
    ''' iPosition is the value stored, and iIndex then iStage select the cell, the same order
    ''' GetLocation reads with.
    ''' </summary>
    Sub SetLocation(ByVal iPosition As Short, ByVal iIndex As Short, ByVal iStage As Short)
        iLocation(iIndex, iStage) = iPosition
    End Sub
End Class
''' <summary>
''' Same keyed Collection wrapper as clsPlayList, here for clsInjury objects keyed by
''' CStr(InjuryID).
''' </summary>
Public Class clsinjuryList


    Private m_objItems As New Collection


    ''' <summary>
    ''' Item is a plain function here, not a default property, so callers must write .Item(...). Any
    ''' failed lookup is trapped and returns Nothing.
    ''' </summary>
    Public Function Item(ByVal Index As Object) As clsInjury
        On Error GoTo Err_Trap
        Item = m_objItems.Item(Index)
        Exit Function
Err_Trap:
        Item = Nothing
    End Function
    Public Sub Add(ByVal oInjury As clsInjury)

        ' A second injury with the same InjuryID raises a duplicate-key error, and this method
        ' does not trap it.
        m_objItems.Add(oInjury, CStr(oInjury.InjuryID))

    End Sub
    Public Function Count() As Short
        Count = m_objItems.Count
    End Function
    Public Sub Delete(ByVal Index As Object)
        ' Remove is not trapped, so a missing key or position raises an error to the caller.
        m_objItems.Remove(Index)
    End Sub
End Class
