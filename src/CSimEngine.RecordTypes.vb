' Defines the record types the simulation engine works with (run state, team, player, coach,
' referee, box score and play controls) and a position-eligibility check over the roster. The
' roster is a two-dimensional array of PlayerInfo reached through the read-only Player property,
' indexed by team and then roster slot. CanPlayPosition reads each slot's ID, primary Position and
' five depth flags. CoreInfo and TeamBasic hold arrays that stay Nothing until their Initialize is
' called, so each new instance must be initialized before those arrays are indexed. With Option
' Strict Off, Object arguments such as the team index are converted at run time.
Option Strict Off
Option Explicit On

Partial Public Class CSimEngine

    ''' <summary>
    ''' Gives read-only access to the roster array; the property itself cannot be reassigned, but
    ''' since arrays are reference types the elements reached through it are the stored ones, not
    ''' copies.
    ''' </summary>
    Private ReadOnly Property Player As PlayerInfo(,)
        Get
            Return m_Roster
        End Get
    End Property

    ''' <summary>
    ''' Returns True when the slot of team intTeam holding player ID intPlayer either has Position
    ''' equal to intPositionNeeded or has the depth flag for that code set (1 DepthPG through 5
    ''' DepthC); returns False when no slot holds that ID. Example: a player with Position 2 and
    ''' DepthPG True gives True for codes 2 and 1, and False for 3 unless DepthSF is also set.
    ''' </summary>
    Public Function CanPlayPosition(ByRef intTeam As Object, ByRef intPlayer As Short, ByRef intPositionNeeded As Object) As Boolean
        Dim bCanPlay As Boolean = False
        Dim i As Short

        ' Scans slots 1 through 12 without leaving on a match; bCanPlay is only ever set to True,
        ' so if the ID appears in more than one slot, any one matching slot is enough.
        For i = 1 To 12
            If Player(intTeam, i).PlayerID = intPlayer Then
                If Player(intTeam, i).Position = intPositionNeeded Then
                    bCanPlay = True
                ElseIf Player(intTeam, i).DepthPG And intPositionNeeded = 1 Then
                    bCanPlay = True
                ElseIf Player(intTeam, i).DepthSG And intPositionNeeded = 2 Then
                    bCanPlay = True
                ElseIf Player(intTeam, i).DepthSF And intPositionNeeded = 3 Then
                    bCanPlay = True
                ElseIf Player(intTeam, i).DepthPF And intPositionNeeded = 4 Then
                    bCanPlay = True
                ElseIf Player(intTeam, i).DepthC And intPositionNeeded = 5 Then
                    bCanPlay = True
                End If
            End If
        Next i

        CanPlayPosition = bCanPlay
    End Function

    ''' <summary>
    ''' Game run state; as a class it is shared by reference, so every holder of one instance sees
    ''' the same clock, score and possession values.
    ''' </summary>
    Private Class CoreInfo 'type for run settings and details
        Public Quarter As Short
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
        Public OffenseLocation() As Short
        Public DefenseLocation() As Short
        Public DefenseLocation2() As Short
        Public HomeTech As Boolean
        Public VisitorTech As Boolean
        Public FastSim As Boolean

        Public LeadChanges As Short
        Public Ties As Short

        ''' <summary>
        ''' ReDim without Preserve creates fresh zero-filled arrays, so calling Initialize again
        ''' mid-game resets the per-period scores and all three location arrays.
        ''' </summary>
        Public Sub Initialize()
            ' Upper bound 20 gives 21 entries, indices 0 through 20.
            ReDim HomeScore(20)
            ReDim VisitorScore(20)

            ' Bound 16 gives 17 entries each, indices 0 through 16.
            ReDim OffenseLocation(16)
            ReDim DefenseLocation(16)
            ReDim DefenseLocation2(16)
        End Sub
    End Class

    ''' <summary>
    ''' Assigning a TeamBasic copies its scalar fields, but its array fields are references, so a
    ''' copy and its original share PlayerCalled, PlayIDs, PlaybookUse, Depth_Bench and SubMatrix
    ''' until Initialize is called on one of them.
    ''' </summary>
    Private Structure TeamBasic 'type for general team info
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
        Dim IntFoul As Short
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
        Dim LastDefense As Short
        Dim PrimeColor As String
        Dim SecondColor As String
        Dim NumberColor As String
        Dim LogoPath As String
        Dim JerseyPath As String
        Dim SubMatrix(,) As Short
        Dim TeamDefense As Short
        Dim PointsInPaint As Short
        Dim SecondChancePoints As Short
        Dim FastBreakPoints As Short
        Dim BiggestLead As Short

        Public Sub Initialize()
            ReDim PlayerCalled(2)
            ReDim PlayIDs(10)
            ReDim PlaybookUse(10)
            ReDim Depth_Bench(7)
            ' SubMatrix is 6 by 27 (indices 0 to 5 and 0 to 26); PlayerCalled has 3 entries,
            ' PlayIDs and PlaybookUse 11 each, and Depth_Bench 8.
            ReDim SubMatrix(5, 26)
        End Sub
    End Structure

    ''' <summary>
    ''' Element type of the roster array; it holds no arrays, so copying one gives a fully
    ''' independent value.
    ''' </summary>
    Private Structure PlayerInfo ' Character settings for the players

        Dim PlayerID As Short
        Dim PlayerName As String
        Dim FirstName As String ' First name
        Dim LastName As String ' Last name
        Dim Age As Short
        Dim Experience As Short ' How many seasons in the pros
        Dim Position As Short '  Pos (1-PG, 2-SG, 3-SF, 4-PF, 5-C)

        Dim JerseyNumber As Short ' Jersey number
        Dim DisplayHeight As String
        Dim Height As Short
        Dim Weight As Short ' Weight

        Dim Motivation As Short
        Dim Rhythm As Short
        Dim Consistency As Short
        Dim Durability As Short
        Dim Attitude As Short
        Dim Rating_PrefDunk As Short ' Preference ratings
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
        ''' Depth flags mark extra playable positions in code order PG=1 through C=5; several may be
        ''' set at once, and CanPlayPosition consults them only when Position does not already
        ''' match.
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

    Private Structure CoachBasic

        Dim TeamID As Short
        Dim CoachName As String  ' Coaches name
        Dim Strategy As Short
        Dim CoachAttitude As Short
        Dim CoachPhoto As String  ' Coachs mugshot

        Dim StrategyAddition As Short
        Dim Temper As Short
        Dim FullCtD As Short
        Dim ZoneD As Short
        Dim DefIntensity As Short
        Dim CrashDefReb As Short
        Dim CrashOffReb As Short
        Dim OffPace As Short

    End Structure

    Private Structure Referee ' type for ref info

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

    Private Structure BoxscoreStats ' type for boxscore info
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
    ''' Play-control state; being a class, one instance passed around is seen and changed by all
    ''' code holding it.
    ''' </summary>
    Private Class Controls
        Public DefenseSet As Short
        Public DefensePressure As Short
        Public OffensePace As Short
        Public OffenseSet As Short
        Public SpecificPlay As Boolean
        Public MatchedPlay As Boolean
        Public PlayStage As Short
        Public PlayVersion As Short
        Public PlayerDecision As String
        Public DesiredLocation As String
        Public PlayResult As String
        Public PassTarget As Short
        Public IsShootingFoul As Boolean
        Public FoulShotsLeft As Short
        Public PassesNeeded As Short
        Public PressStage As Short
        Public PlayFlag As String
        Public NewPlayStarted As Boolean
        Public PassedOffDrive As Boolean
        Public PassedOffDouble As Boolean
        Public SecondChance As Boolean
        Public MadeRightPass As Boolean
    End Class

End Class
