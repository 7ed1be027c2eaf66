''' <summary>
''' Defines the record layouts the program keeps for its league data: players, staff, teams, games,
''' statistics, free agents, rookies, plays and lookup tables. Every type is a Structure, so
''' assignment copies the fields, but array fields are references, so a copy still shares its arrays
''' with the source. Each structure that holds arrays has an Initialize method, and that method
''' allocates every array in it with ReDim. Initialize must run on each instance before any element
''' is read or written, because until then those arrays are Nothing. The remaining structures hold
''' no arrays and can be used as soon as they are declared.
''' </summary>
Module modUserTypes

    ''' <summary>
    ''' Award row with no arrays, so it needs no Initialize. PlayerID is Int32 here, while
    ''' Player_Input, GameStat_Input and Stat_Input keep PlayerID as Short, so an ID above 32767
    ''' stored here raises an OverflowException when assigned to those fields under VB's default
    ''' integer checks.
    ''' </summary>
    Public Structure Award_Input
        Dim AwardId As Short
        Dim PlayerID As Int32
        Dim Season As Short
        Dim Month As Short
        Dim Week As Short
        Dim PlayerName As String
        Dim TeamName As String
        Dim Award As String
    End Structure

    ''' <summary>
    ''' CityPop is Int32, so a population up to 2,147,483,647 fits, while CityID as a Short caps at
    ''' 32767. Country_Input below uses the same three-field layout.
    ''' </summary>
    Public Structure City_Input
        Dim CityID As Short
        Dim CityName As String
        Dim CityPop As Int32
    End Structure

    ''' <summary>
    ''' The draft counters and Prestige are Short, and nothing here bounds them. Adding past 32767
    ''' raises an OverflowException under VB's default integer checks rather than wrapping.
    ''' </summary>
    Public Structure College_Input
        Dim CollegeID As Short
        Dim CollegeName As String
        Dim NickName As String
        Dim Abbrev As String
        Dim CollegeLogo As String
        Dim NumDrafted As Short
        Dim HighestDrafted As Short
        Dim NumFirstPicks As Short
        Dim NumTopFivePicks As Short
        Dim Prestige As Short
    End Structure

    ''' <summary>
    ''' All 17 fields are Short and default to 0, so a freshly declared instance reads zero for
    ''' every entry until each one is assigned.
    ''' </summary>
    Public Structure Config_Input
        Dim iAwards As Short
        Dim iPlayers As Short
        Dim iNonPlayers As Short
        Dim iTeams As Short
        Dim iSummerTeams As Short
        Dim iCurrentStats As Short
        Dim iDLeagueStats As Short
        Dim iPlayoffStats As Short
        Dim iInjuries As Short
        Dim iTransactions As Short
        Dim iSuggestions As Short
        Dim iCities As Short
        Dim iColleges As Short
        Dim iCountries As Short
        Dim iRookies As Short
        Dim iFAs As Short
        Dim iPlays As Short
    End Structure


    Public Structure Country_Input
        Dim CountryID As Short
        Dim CountryName As String
        Dim CountryPop As Int32
    End Structure


    ''' <summary>
    ''' GameKey is Int32 while Home, Visitor and GameType are Short, so the key can exceed 32767
    ''' even though the other fields cannot.
    ''' </summary>
    Public Structure GameLog_Input
        Dim Home As Short
        Dim Visitor As Short
        Dim GameKey As Int32
        Dim GameType As Short
    End Structure

    ''' <summary>
    ''' Box-score line for one player in one game. The counters are Short here, whereas Stat_Input
    ''' keeps the same statistics as Int32, so totals summed from many of these lines can pass 32767
    ''' without overflowing the total fields.
    ''' </summary>
    Public Structure GameStat_Input
        Dim GameDate As Short
        Dim Team As String
        Dim Opponent As String
        ''' <summary>
        ''' GameID is text, unlike the Int32 GameKey in GameLog_Input, so comparing the two needs an
        ''' explicit conversion.
        ''' </summary>
        Dim GameID As String
        Dim PlayerID As Short
        Dim TeamID As Short
        Dim OpponentID As Short
        Dim HomeID As Short
        Dim VisitorID As Short
        Dim Minutes As Short
        Dim FGA As Short
        Dim FGM As Short
        Dim FTA As Short
        Dim FTM As Short
        Dim FG3PA As Short
        Dim FG3PM As Short
        Dim Points As Short
        Dim Assists As Short
        Dim ORebs As Short
        Dim DRebs As Short
        Dim Steals As Short
        Dim Blocks As Short
        Dim Turnovers As Short
        Dim Fouls As Short
        Dim Position As Short
        Dim Starter As Boolean
        Dim Rookie As Boolean
        Dim StartingPosition As Short
    End Structure

    ''' <summary>
    ''' Each Eff field, like MaxTime and InjuryCode, is a Short that nothing here keeps within any
    ''' range.
    ''' </summary>
    Public Structure Injury_Input
        Dim InjuryID As Short
        Dim InjuryName As String
        Dim InjuryCode As Short
        Dim MaxTime As Short
        Dim EffScoring As Short
        Dim EffHandling As Short
        Dim EffPassing As Short
        Dim EffRebounding As Short
        Dim EffDefense As Short
        Dim EffShooting As Short
        Dim EffBlocking As Short
        Dim EffStealing As Short
        Dim EffEndurance As Short
    End Structure

    ''' <summary>
    ''' Free-agent record whose seven arrays stay Nothing until Initialize runs. The two 2-D offer
    ''' grids and the five 1-D arrays all share upper bound 120 in their first dimension.
    ''' </summary>
    Public Structure FA_Input
        Dim PlayerID As Short
        Dim BestOffer As Short
        Dim SalaryDemand As Int32
        Dim YearsDemand As Short
        Dim RFADaysLeft As Short
        Dim DaysAvailable As Short
        ''' <summary>
        ''' After Initialize this grid is 121 by 8, with indices 0..120 and 0..7. Under the noted
        ''' 1-based ranges, row 0 and column 0 stay unused, so 120 x 7 = 840 of its 968 cells are in
        ''' range.
        ''' </summary>
        Dim SalaryOffer(,) As Int32 '[1 to 120, 1 to 7]
        Dim OptionOffer(,) As Int32 '[1 to 120, 1 to 7]
        ''' <summary>
        ''' These arrays have the same upper bound 120 as the first dimension of SalaryOffer and
        ''' OptionOffer, so one index i selects a matching entry across all seven arrays.
        ''' </summary>
        Dim TotalSalary() As Int32 '[1 to 120]
        Dim AvgSalary() As Int32 '[1 to 120]
        Dim SalaryYears() As Short '[1 to 120]
        Dim WillPlayFor() As Short '[1 to 120]
        Dim Exception() As Boolean '[1 to 120]

        ''' <summary>
        ''' Uses ReDim without Preserve, so calling this again on a live instance replaces every
        ''' array with a fresh zero-filled one, with Exception all False, and loses any offers
        ''' already stored.
        ''' </summary>
        Public Sub Initialize()
            ReDim SalaryOffer(120, 7)
            ReDim OptionOffer(120, 7)
            ReDim TotalSalary(120)
            ReDim AvgSalary(120)
            ReDim SalaryYears(120)
            ReDim WillPlayFor(120)
            ReDim Exception(120)
        End Sub
    End Structure

    ''' <summary>
    ''' League-wide settings and state. Its nine arrays must be allocated by Initialize before use,
    ''' while the scalar options default to 0, False or Nothing.
    ''' </summary>
    Public Structure League_Input
        'Placed these first,
        'because these items are part of LeagueVariables data
        Dim LeagueName() As String '(1 to 3)
        Dim SaveName() As String '(1 to 3)
        Dim ConfName() As String '(1 to 11)
        Dim DivName() As String '(1 to 11)
        Dim ChampName() As String '(1 to 4)
        Dim DDSCBPath As String
        Dim TotalPIDs As Int32
        Dim TotalOIDs As Int32
        Dim TotalGames As Int32
        ''' <summary>
        ''' SeasonID and GameDate are Short, the same type as the Season and GameDate fields in
        ''' Award_Input, Transaction_Input, GameStat_Input and Schedule_Input.
        ''' </summary>
        Dim SeasonID As Short
        Dim GameDate As Short
        Dim TeamLoaded As Short
        Dim LeagueLoaded As Short
        Dim NumDivisions As Short
        Dim NumTeams As Short
        Dim FinanceModel As Short '1 = fixed rate, 2 = variable

        Dim SalaryCap As Int32
        Dim LuxuryCap As Int32
        Dim PlayoffType As String
        Dim LocalMode As Boolean

        Dim InitialDraft As Boolean
        Dim NinetyDayRule As Boolean
        Dim SixtyDayRule As Boolean
        Dim ThirtyDayRule As Boolean
        Dim ConsecutivePicksRule As Boolean
        Dim UseOutsideRookies As Boolean

        'options unique to client
        Dim SimReminder As Boolean
        Dim StopOnInjury As Boolean
        Dim StopOnEmail As Boolean
        Dim AutoSave As Boolean
        Dim OutputPBP As Boolean
        Dim AutoDepth As Boolean
        Dim AutoManage As Boolean
        Dim AutoOffseason As Boolean

        Dim UseForeign As Boolean
        Dim UseHighSchool As Boolean
        Dim IsMPLeague As Boolean

        'championship game variables
        Dim ThreePointDone As Boolean
        Dim DunkDone As Boolean
        Dim RookieGameDone As Boolean
        Dim ASGDone As Boolean
        Dim DisplayMode As Short
        Dim LastHTML As Short

        Dim CanBeFired As Boolean
        Dim NoRatings As Boolean
        Dim IgnoreForeign As Boolean

        Dim FTPSite As String
        Dim FTPUser As String
        Dim FTPPassword As String

        Dim LeagueLogoPath() As String '(1 to 3)
        Dim BannerPath As String
        Dim LogoPath As String
        Dim CourtPath As String
        Dim PhotoPath As String
        Dim NonPlayerPhotoPath As String
        Dim OwnerPhotoPath As String
        Dim JerseyPath As String
        Dim LeaguePassword As String

        ''' <summary>
        ''' Initialize gives LeagueMin and LeagueMax the same upper bound 10, so one index pairs a
        ''' minimum with its maximum. Rookie gets 32, which yields indices 0..32, with slots 1..32
        ''' used under the noted range.
        ''' </summary>
        Dim LeagueMin() As Int32 '(1 to 10)
        Dim LeagueMax() As Int32 '(1 to 10)
        Dim Rookie() As Int32 '(1 to 32)

        ''' <summary>
        ''' ReDim n yields n + 1 elements, so LeagueName(3) has indices 0..3 and the 1-to-3 ranges
        ''' leave index 0 spare. The new String arrays hold Nothing, not empty strings, until they
        ''' are assigned.
        ''' </summary>
        Public Sub Initialize()
            ReDim LeagueName(3)
            ReDim SaveName(3)
            ReDim ConfName(11)
            ReDim DivName(11)
            ReDim ChampName(4)
            ReDim LeagueLogoPath(3)
            ReDim LeagueMin(10)
            ReDim LeagueMax(10)
            ReDim Rookie(32)
        End Sub
    End Structure

    ''' <summary>
    ''' Coach and general-manager record. Initialize allocates all 16 of its arrays, and each one is
    ''' Nothing before that call.
    ''' </summary>
    Public Structure NonPlayer_Input
        Dim NonPlayerID As Short
        Dim UniqueNPID As Int32
        Dim TeamID As Short
        Dim Country As Short
        Dim Destiny As Short
        Dim CoachLevel As Short 'Needed for AI pre-codebase
        Dim NPPassword As String
        Dim IsGM As Boolean
        Dim IsCoach As Boolean
        Dim FirstName As String
        Dim LastName As String
        Dim NonPlayerPhoto As String
        Dim Age As Short
        ''' <summary>
        ''' Experience, Wins, Losses, Playoffs and Titles all get upper bound 3, so an index in 1..3
        ''' selects a matching entry in each of the five arrays.
        ''' </summary>
        Dim Experience() As Short '[1 to 3]
        Dim Wins() As Short '[1 to 3]
        Dim Losses() As Short '[1 to 3]
        Dim Playoffs() As Short '[1 to 3]
        Dim Titles() As Short '[1 to 3]
        Dim GMWinSeasons As Short
        Dim GMPlayoffs As Short
        Dim GMTitles As Short
        Dim ContractYears As Short
        ''' <summary>
        ''' ContractYear gets upper bound 7, the same as Player_Input.ContractYear, so contract year
        ''' y uses index y in both types.
        ''' </summary>
        Dim ContractYear() As Int32 '[1 to 7]
        Dim Attitude As Short
        Dim FireRating As Short
        Dim IsHuman As Boolean
        'new vars - not implimented yet
        Dim Personality As Short
        Dim Greed As Short
        Dim Ambition As Short
        Dim Discipline As Short
        Dim Integrity As Short

        ''' <summary>
        ''' EvalOff, EvalDef, EvalPot, DevPlayer and Strategy share upper bound 2, giving indices
        ''' 0..2 with 1..2 in the noted range.
        ''' </summary>
        Dim EvalOff() As Short '[1 to 2]
        Dim EvalDef() As Short '[1 to 2]
        Dim EvalPot() As Short '[1 to 2]
        Dim DevPlayer() As Short '[1 to 2]
        Dim Strategy() As Short '[1 to 2]
        Dim Rotation As Short
        Dim PlayerPref As Short
        Dim FullCtD As Short
        Dim ZoneD As Short
        Dim DefIntesity As Short
        Dim CrashDefReb As Short
        Dim CrashOffReb As Short
        Dim OffPace As Short

        ''' <summary>
        ''' These five arrays carry no range note, but Initialize sizes them to upper bound 120, the
        ''' same bound as the FA_Input rows and Team_Input.vsTeamW. Player_Input keeps fields with
        ''' the same names as single scalars.
        ''' </summary>
        Dim CurrentDemand() As Int32
        Dim MinimumAccepting() As Int32
        Dim YearsDemand() As Short
        Dim MinimumYears() As Short
        Dim ChancesLeft() As Short

        ''' <summary>
        ''' Allocates every array of the structure with ReDim and discards any prior contents, so it
        ''' belongs right after declaration and before any element is set.
        ''' </summary>
        Public Sub Initialize()
            ReDim Experience(3)
            ReDim Wins(3)
            ReDim Losses(3)
            ReDim Playoffs(3)
            ReDim Titles(3)
            ReDim ContractYear(7)
            ReDim EvalOff(2)
            ReDim EvalDef(2)
            ReDim EvalPot(2)
            ReDim DevPlayer(2)
            ReDim Strategy(2)
            ReDim CurrentDemand(120)
            ReDim MinimumAccepting(120)
            ReDim YearsDemand(120)
            ReDim MinimumYears(120)
            ReDim ChancesLeft(120)
        End Sub

    End Structure

    ''' <summary>
    ''' Player record whose 26 arrays are allocated by Initialize and stay Nothing until then. For
    ''' example, reading FGD(1) on a fresh instance throws a NullReferenceException.
    ''' </summary>
    Public Structure Player_Input
        Dim PlayerID As Short
        Dim UniqueID As Int32
        Dim TeamID As Short
        Dim Destiny As Short
        Dim Country As Short 'updated
        Dim FirstName As String
        Dim LastName As String
        Dim Photo As String 'renamed

        Dim DepthPG As Boolean
        Dim DepthSG As Boolean
        Dim DepthSF As Boolean
        Dim DepthPF As Boolean
        Dim DepthC As Boolean
        Dim Inactive As Boolean

        Dim Position As Short 'This takes the other 6 positions, add 5=PG, 6=SG, 7=SF, 8=PF, 9=C
        Dim Age As Short
        Dim Experience() As Short '(1 to 2) 'NEW
        Dim JerseyNum As Short
        Dim Height As Short
        Dim Weight As Short
        Dim DisplayHeight As String
        Dim College As String 'updated
        Dim DraftRound As Short 'NEW
        Dim DraftPick As Short 'NEW
        Dim DraftYear As Short 'NEW

        ''' <summary>
        ''' The three Attitude values and Motivation are Double, unlike the Short ratings around
        ''' them, so they keep fractions, and mixing them with Short fields widens the result to
        ''' Double.
        ''' </summary>
        Dim AttitudeC As Double 'updated
        Dim AttitudeT As Double 'updated
        Dim AttitudeO As Double 'updated
        Dim Motivation As Double 'updated

        Dim Consistency As Short
        Dim Rhythm As Short 'NEW
        Dim Greed As Short
        Dim Loyalty As Short
        Dim PlayForWinner As Short
        Dim PlayingTime As Short 'Desire to play, NEW
        Dim Personality As Short 'NEW
        Dim Durability As Short 'NEW
        Dim WorkEthic As Short
        Dim Popularity As Short
        ''' <summary>
        ''' ScoutedCredits and ScoutedPotential both get upper bound 4, so one index in 1..4 pairs a
        ''' credit entry with a potential entry.
        ''' </summary>
        Dim ScoutedCredits() As Short '(1 to 4) 'updated
        Dim ScoutedPotential() As Short '(1 to 4) 'updated

        ''' <summary>
        ''' Initialize gives the five Pref arrays upper bound 2, so each has indices 0..2 with 1..2
        ''' in the noted range.
        ''' </summary>
        Dim PrefDunk() As Short '(1 to 2) 'NEW
        Dim PrefPost() As Short '(1 to 2) 'NEW
        Dim PrefDrive() As Short '(1 to 2) 'NEW
        Dim PrefJumper() As Short '(1 to 2) 'NEW
        Dim PrefPerim() As Short '(1 to 2) 'NEW

        ''' <summary>
        ''' Fifteen rating arrays with upper bound 4 run from FGD to DrawFoul. Endurance and
        ''' EnduranceMax then break the run as scalars, before BballIQ, the sixteenth array of that
        ''' size.
        ''' </summary>
        Dim FGD() As Short '(1 to 4)
        Dim FGI() As Short '(1 to 4)
        Dim FGJ() As Short '(1 to 4)
        Dim FT() As Short '(1 to 4)
        Dim FG3() As Short '(1 to 4)
        Dim Scoring() As Short '(1 to 4)
        Dim Passing() As Short '(1 to 4)
        Dim Handling() As Short '(1 to 4)
        Dim OReb() As Short '(1 to 4)
        Dim DReb() As Short '(1 to 4)
        Dim Block() As Short '(1 to 4)
        Dim Steal() As Short '(1 to 4)
        Dim Defender() As Short '(1 to 4)
        Dim Discipline() As Short '(1 to 4)
        Dim DrawFoul() As Short '(1 to 4)
        Dim Endurance As Short
        Dim EnduranceMax As Short
        Dim BballIQ() As Short '(1 to 4)

        Dim TimeInjured As Short
        Dim InjuryLength As Short
        Dim DayInjured As Short
        Dim InjuryID As Short
        Dim SubOut As Short

        Dim Credits As Int32
        Dim AllStarStarter As Boolean
        Dim AllStarReserve As Boolean
        Dim RookieStarter As Boolean
        Dim RookieReserve As Boolean
        Dim SophStarter As Boolean
        Dim SophReserve As Boolean

        Dim ThreeContestant As Boolean
        Dim DunkContestant As Boolean
        Dim ThreeScore1 As Short
        Dim ThreeScore2 As Short
        Dim DunkScore1 As Short
        Dim DunkScore2 As Short

        Dim BoomYear As Short
        Dim BustYear As Short
        Dim BreakdownAge As Short

        Dim ContractYears As Short
        Dim ContractYearsLeft As Short
        Dim ContractValue As Int32
        ''' <summary>
        ''' ContractYear and OptionType share upper bound 7, so index y pairs a year's salary with
        ''' its option code. ContractYears and ContractYearsLeft are separate Shorts that nothing
        ''' here ties to those eight slots.
        ''' </summary>
        Dim ContractYear() As Int32 '[1 to 7]
        Dim OptionType() As Short '[1 to 7]

        Dim Exception As Boolean
        Dim BirdYears As Short
        Dim LastTeamID As Short
        Dim CanBeExtended As Boolean
        Dim RookieOptionAvailable As Boolean
        Dim RookieOptionTaken As Boolean
        Dim IsRFA As Boolean
        Dim NinetyDayNoTrade As Boolean
        Dim SixtyDayNoTrade As Boolean
        Dim ThirtyDayNoTrade As Boolean
        Dim DaysLeftUntilTradeable As Short
        Dim NotTradeable As Boolean
        Dim TradeBlock As Boolean

        Dim OwnedBy As Short
        Dim RightsHeld As Short

        ''' <summary>
        ''' The demand fields are scalars here, while NonPlayer_Input keeps arrays with the same
        ''' names, sized to 120.
        ''' </summary>
        Dim CurrentDemand As Int32
        Dim MinimumAccepting As Int32
        Dim YearsDemand As Short
        Dim MinimumYears As Short
        Dim RaiseDemand As Short
        Dim MinimumRaise As Short
        Dim ChancesLeft As Short

        Dim HighPoints As Short
        Dim HighRebounds As Short
        Dim HighAssists As Short
        Dim HighBlocks As Short
        Dim HighSteals As Short
        Dim HallOfFame As Boolean
        Dim PlayerOfGame As Short
        Dim PlayerOfWeek As Short
        Dim PlayerOfMonth As Short
        Dim RookieOfMonth As Short
        Dim TitlesWon As Short
        Dim DoubleDoubles As Int32
        Dim TripleDoubles As Int32

        Dim WeekScore As Int32
        Dim WeekG As Short
        Dim MonthScore As Int32
        Dim MonthG As Short

        Dim TC_FT As Short
        Dim TC_FGD As Short
        Dim TC_FGI As Short
        Dim TC_FGJ As Short
        Dim TC_3PT As Short
        Dim TC_Agility As Short
        Dim TC_WeightTrain As Short
        Dim TC_FreeTime As Short
        Dim GamesStored As Short

        ''' <summary>
        ''' Allocates all 26 arrays. Because ReDim here lacks Preserve, a second call resets
        ''' ratings, preferences, scouting and contract years to zero.
        ''' </summary>
        Public Sub Initialize()
            ReDim Experience(2)
            ReDim ScoutedCredits(4)
            ReDim ScoutedPotential(4)
            ReDim PrefDunk(2)
            ReDim PrefPost(2)
            ReDim PrefDrive(2)
            ReDim PrefJumper(2)
            ReDim PrefPerim(2)
            ReDim FGD(4)
            ReDim FGI(4)
            ReDim FGJ(4)
            ReDim FT(4)
            ReDim FG3(4)
            ReDim Scoring(4)
            ReDim Passing(4)
            ReDim Handling(4)
            ReDim OReb(4)
            ReDim DReb(4)
            ReDim Block(4)
            ReDim Steal(4)
            ReDim Defender(4)
            ReDim Discipline(4)
            ReDim DrawFoul(4)
            ReDim BballIQ(4)
            ReDim ContractYear(7)
            ReDim OptionType(7)
        End Sub
    End Structure

    ''' <summary>
    ''' Rookie record that repeats Player_Input's preference and rating arrays with identical
    ''' bounds, so an element-by-element copy between the two lines up index for index. Experience
    ''' is a scalar here, and there are no contract fields.
    ''' </summary>
    Public Structure Rookie_Input
        Dim RookieID As Short
        Dim SchoolId As Short
        Dim Country As Short
        Dim FirstName As String
        Dim LastName As String
        Dim Photo As String
        Dim Rank As Short
        Dim LastRank As Short
        Dim EnterDraft As Boolean

        Dim DepthPG As Boolean
        Dim DepthSG As Boolean
        Dim DepthSF As Boolean
        Dim DepthPF As Boolean
        Dim DepthC As Boolean
        Dim Position As Short

        Dim Age As Short
        Dim Experience As Short
        Dim Height As Short
        Dim Weight As Short
        Dim DisplayHeight As String
        Dim College As String

        Dim Consistency As Short
        Dim Greed As Short
        Dim Loyalty As Short
        Dim PlayForWinner As Short
        Dim PlayingTime As Short
        Dim Personality As Short
        Dim Durability As Short
        Dim WorkEthic As Short
        Dim Popularity As Short

        Dim PrefDunk() As Short '(1 to 2) 'NEW
        Dim PrefPost() As Short '(1 to 2) 'NEW
        Dim PrefDrive() As Short '(1 to 2) 'NEW
        Dim PrefJumper() As Short '(1 to 2) 'NEW
        Dim PrefPerim() As Short '(1 to 2) 'NEW

        Dim FGD() As Short '(1 to 4)
        Dim FGI() As Short '(1 to 4)
        Dim FGJ() As Short '(1 to 4)
        Dim FT() As Short '(1 to 4)
        Dim FG3() As Short '(1 to 4)
        Dim Scoring() As Short '(1 to 4)
        Dim Passing() As Short '(1 to 4)
        Dim Handling() As Short '(1 to 4)
        Dim OReb() As Short '(1 to 4)
        Dim DReb() As Short '(1 to 4)
        Dim Block() As Short '(1 to 4)
        Dim Steal() As Short '(1 to 4)
        Dim Defender() As Short '(1 to 4)
        Dim Discipline() As Short '(1 to 4)
        Dim DrawFoul() As Short '(1 to 4)
        Dim BballIQ() As Short '(1 to 4)

        Dim Credits As Int32
        ''' <summary>
        ''' These per-game and percentage fields are Object, so they start as Nothing. Any
        ''' arithmetic or comparison on them is late-bound, resolved at run time from whatever value
        ''' was stored, and needs Option Strict Off to compile.
        ''' </summary>
        Dim PPG As Object
        Dim RPG As Object
        Dim APG As Object
        Dim SPG As Object
        Dim BPG As Object
        Dim TOPG As Object
        Dim MPG As Object
        Dim FGAPG As Object
        Dim FG3APG As Object
        Dim FGPercent As Object
        Dim FG3Percent As Object
        Dim FTPercent As Object
        Dim FPG As Object

        ''' <summary>
        ''' Allocates the 21 preference and rating arrays. Experience needs no allocation here
        ''' because it is a Short, unlike the array of that name in Player_Input.
        ''' </summary>
        Public Sub Initialize()
            ReDim PrefDunk(2)
            ReDim PrefPost(2)
            ReDim PrefDrive(2)
            ReDim PrefJumper(2)
            ReDim PrefPerim(2)
            ReDim FGD(4)
            ReDim FGI(4)
            ReDim FGJ(4)
            ReDim FT(4)
            ReDim FG3(4)
            ReDim Scoring(4)
            ReDim Passing(4)
            ReDim Handling(4)
            ReDim OReb(4)
            ReDim DReb(4)
            ReDim Block(4)
            ReDim Steal(4)
            ReDim Defender(4)
            ReDim Discipline(4)
            ReDim DrawFoul(4)
            ReDim BballIQ(4)
        End Sub
    End Structure

    ''' <summary>
    ''' After Initialize, Location is 6 by 11, with indices 0..5 and 0..10. Under the noted 1-based
    ''' ranges that is 5 x 10 = 50 usable cells, and Action and Target share the 10 of its second
    ''' dimension.
    ''' </summary>
    Public Structure Play_Input
        Dim PlayID As Short
        Dim PlayName As String
        ''' <summary>
        ''' TotalStages is a plain Short, and nothing here keeps it at or below the 10 slots that
        ''' Action and Target provide.
        ''' </summary>
        Dim TotalStages As Short
        Dim Location(,) As Short '(1 to 5, 1 to 10)
        Dim Action() As Short '(1 to 10)
        Dim Target() As Short '(1 to 10)

        ''' <summary>
        ''' Allocates Location, Action and Target. Call it before indexing any of them.
        ''' </summary>
        Public Sub Initialize()
            ReDim Location(5, 10)
            ReDim Action(10)
            ReDim Target(10)
        End Sub
    End Structure

    ''' <summary>
    ''' Season totals are Int32, and DQ and Ejections are the only counters kept as Short. The rate
    ''' fields are Object, so they hold whatever value was last assigned and use late-bound
    ''' arithmetic.
    ''' </summary>
    Public Structure Stat_Input
        Dim SeasonID As Short
        Dim Team As String
        Dim PlayerID As Short
        Dim G As Int32
        Dim GS As Int32
        Dim Minutes As Int32
        Dim MPG As Object
        Dim FGA As Int32
        Dim FGM As Int32
        Dim FGPct As Object
        Dim FTA As Int32
        Dim FTM As Int32
        Dim FTPct As Object
        Dim FG3PA As Int32
        Dim FG3PM As Int32
        Dim FG3PPct As Object
        Dim Points As Int32
        Dim PPG As Object
        Dim Assists As Int32
        Dim APG As Object
        Dim ORebs As Int32
        Dim DRebs As Int32
        Dim ORPG As Object
        Dim DRPG As Object
        Dim RPG As Object
        Dim Steals As Int32
        Dim SPG As Object
        Dim Blocks As Int32
        Dim BPG As Object
        Dim Turnovers As Int32
        Dim TOPG As Object
        Dim DQ As Short
        Dim DoubleDoubles As Int32
        Dim TripleDoubles As Int32
        Dim Ejections As Short
        Dim Fouls As Int32

        Dim FGIA As Int32
        Dim FGIM As Int32
        Dim FGJA As Int32
        Dim FGJM As Int32
        Dim Touches As Int32
        Dim OnFloor As Int32
        Dim OffFloor As Int32

        Dim DrivesFaced As Int32
        Dim DrivesStopped As Int32
        Dim ShotsFaced As Int32
        Dim PointsAllowed As Int32
        Dim TOForced As Int32
        Dim Charges As Int32
        Dim Techs As Int32
    End Structure

    ''' <summary>
    ''' Player is Int32 while TeamID, SuggestedBy and SuggestedTo are Short, so Player can carry
    ''' values above 32767 that the other ID fields here cannot.
    ''' </summary>
    Public Structure Suggestion_Input
        Dim SuggestionID As Short
        Dim TeamID As Short
        Dim SuggestedBy As Short
        Dim SuggestedTo As Short
        'PlayerID or PickID
        Dim Player As Int32
        Dim Length As Short
        Dim TimeExpired As Short
    End Structure

    ''' <summary>
    ''' Team record. Initialize allocates its 19 arrays, including the two 6 by 27 substitution
    ''' grids, and until it runs every one of them is Nothing.
    ''' </summary>
    Public Structure Team_Input
        ' General Info
        Dim TeamID As Short
        Dim OrigID As Short
        Dim AffilID As Short
        Dim Country As Short 'New variable needed for new limitation in AI
        Dim Overall As Short
        Dim CityName As String
        Dim TeamName As String
        Dim TeamAbbrev As String
        ' Management Info
        Dim CoachID() As Short
        Dim GMID As Short
        ' Schedule Info
        Dim DivisionID As Short
        Dim ConferenceID As Short
        ''' <summary>
        ''' Wins, Losses and WinPct are Short, so a fractional value assigned to WinPct is rounded
        ''' to a whole number. The Int32 TeamWins and TeamLosses further down are separate counters.
        ''' </summary>
        Dim Wins As Short
        Dim Losses As Short
        Dim WinPct As Short
        Dim HomeWins As Short
        Dim HomeLosses As Short
        Dim AwayWins As Short
        Dim AwayLosses As Short
        ''' <summary>
        ''' vsTeamW and vsTeamL both get upper bound 120, so one index pairs the wins and losses
        ''' recorded against the same entry.
        ''' </summary>
        Dim vsTeamW() As Short
        Dim vsTeamL() As Short
        Dim ConfWins As Short
        Dim ConfLosses As Short
        Dim DivWins As Short
        Dim DivLosses As Short
        ' Arena Info
        Dim Arena As String
        Dim Capacity As Int32
        Dim YearBuilt As Short
        Dim ExecutiveSeats As Short
        ' Financial Info
        Dim Cash As Int32
        Dim CityID As Short
        Dim TeamFansPct As Short
        ' Salary Info
        Dim TeamSalary As Int32
        Dim TotalCutSalary As Int32 'NEW
        ''' <summary>
        ''' CutSalary gets upper bound 7, the same bound as Player_Input.ContractYear.
        ''' TotalCutSalary is a separate Int32 that nothing here recomputes from CutSalary.
        ''' </summary>
        Dim CutSalary() As Int32
        Dim CapStatus As Int32
        ''' <summary>
        ''' CoachOffering, CoachOfferSalary and CoachOfferYears share upper bound 4 with CoachID, so
        ''' one index selects matching entries in all four arrays.
        ''' </summary>
        Dim CoachOffering() As Short
        Dim CoachOfferSalary() As Int32
        Dim CoachOfferYears() As Short
        Dim Targets() As Short
        Dim UsedLowException As Boolean
        Dim UsedMidException As Boolean
        Dim OfferedLowException As Boolean
        Dim OfferedMidException As Boolean
        ' Current Status
        Dim NumPlayers As Short
        Dim NumInactive As Short 'NEW
        Dim HumanOwned As Boolean
        Dim OwnerSpend As Short
        Dim OwnerWin As Short
        Dim OwnerPatience As Short 'Never seems to be used
        Dim YearsOwned As Short
        Dim OwnerName As String
        Dim OwnerPhoto As String
        Dim PlanSpend As Short
        Dim PlanWin As Short
        Dim EuroComp As Short
        Dim EuroGroup As String
        Dim PlayoffSeed As Short
        Dim PlayoffWins As Short
        Dim PlayoffLosses As Short
        Dim StillInPlayoffs As Boolean
        Dim DraftRank As Short
        ''' <summary>
        ''' DraftPicks gets upper bound 6, giving indices 0..6 with 1..6 in the noted range.
        ''' </summary>
        Dim DraftPicks() As Short '(1 to 6)
        ' Season Stats
        Dim GamesPlayed As Int32
        Dim TotalAttend As Int32 'NEW
        Dim AvgAttend As Int32 'NEW
        Dim TeamWins As Int32
        Dim TeamLosses As Int32
        Dim TeamChampionships As Short
        Dim TeamPlayoffs As Short 'NEW
        ' Game Settings
        Dim DepthChart() As Short
        ''' <summary>
        ''' DepthChart gets upper bound 15 and CurrentPlayers gets 20, so with 1-based use they
        ''' offer 15 and 20 slots.
        ''' </summary>
        Dim CurrentPlayers() As Short
        ''' <summary>
        ''' After Initialize both grids are 6 by 27, with indices 0..5 and 0..26, or 162 cells each.
        ''' The noted 1-5 and 1-26 ranges use 5 x 26 = 130 of those cells.
        ''' </summary>
        Dim SubMatrix(,) As Short '(1-5, 1-26)
        Dim LockedMatrix(,) As Short '(1-5, 1-26)
        Dim Playbook() As Short '(1-10)
        Dim UseCoachSetting As Boolean
        ' Team Properties
        Dim LogoPath As String
        Dim CourtPath As String
        Dim BannerPath As String
        Dim HomeJerseyPath As String
        Dim AwayJerseyPath As String
        Dim AltJerseyPath As String
        Dim RetiredJerseyPath As String
        Dim JerseyFont As String
        Dim PrimeColor As Int32
        Dim SecondColor As Int32
        Dim HomeNoColor As Int32
        Dim AwayNoColor As Int32
        Dim AltNoColor As Int32
        ' Training camp info
        Dim TC_Pos_Hdl() As Short
        ''' <summary>
        ''' The five TC_Pos arrays share upper bound 5, while the TC_Team settings that follow are
        ''' single Shorts.
        ''' </summary>
        Dim TC_Pos_Pass() As Short
        Dim TC_Pos_Reb() As Short
        Dim TC_Pos_Def() As Short
        Dim TC_Pos_Off() As Short
        Dim TC_Team_Scrimmage As Short
        Dim TC_Team_Film As Short
        Dim TC_Team_Running As Short
        Dim TC_Team_OffSet As Short
        Dim TC_Team_DefSet As Short
        Dim TC_Team_Strategy As Short

        ''' <summary>
        ''' Uses ReDim without Preserve, so a second call clears the depth chart, substitution
        ''' grids, playbook and head-to-head arrays to zero.
        ''' </summary>
        Public Sub Initialize()
            ReDim CoachID(4)
            ReDim vsTeamW(120)
            ReDim vsTeamL(120)
            ReDim CutSalary(7)
            ReDim CoachOffering(4)
            ReDim CoachOfferSalary(4)
            ReDim CoachOfferYears(4)
            ReDim Targets(50)
            ReDim DraftPicks(6)
            ReDim DepthChart(15)
            ReDim CurrentPlayers(20)
            ReDim SubMatrix(5, 26)
            ReDim LockedMatrix(5, 26)
            ReDim Playbook(10)
            ReDim TC_Pos_Hdl(5)
            ReDim TC_Pos_Pass(5)
            ReDim TC_Pos_Reb(5)
            ReDim TC_Pos_Def(5)
            ReDim TC_Pos_Off(5)
        End Sub
    End Structure

    ''' <summary>
    ''' Initialize sizes all seven arrays together with upper bound 31, so a single index reads a
    ''' name, a Double value and four Short fields from the same slot.
    ''' </summary>
    Public Structure TeamRecord_Input
        Dim ID As Int32
        Dim FirstName() As String
        Dim LastName() As String
        Dim dValue() As Double
        Dim iTeam() As Short
        Dim iYear() As Short
        Dim iOpp() As Short
        Dim iHome() As Short

        ''' <summary>
        ''' Each ReDim gives 32 elements with indices 0..31. The String arrays start as Nothing and
        ''' the numeric ones as 0.
        ''' </summary>
        Public Sub Initialize()
            ReDim FirstName(31)
            ReDim LastName(31)
            ReDim dValue(31)
            ReDim iTeam(31)
            ReDim iYear(31)
            ReDim iOpp(31)
            ReDim iHome(31)
        End Sub
    End Structure

    ''' <summary>
    ''' Game record. Initialize allocates HomeInc and VisitorInc, while the quarter, leader and note
    ''' fields are scalars that default to 0 or False.
    ''' </summary>
    Public Structure Schedule_Input
        Dim GameDate As Short
        Dim Home As Short
        Dim GameNo As Short
        Dim Visitor As Short
        Dim HomeScore As Short
        Dim VisitorScore As Short
        Dim Attendance As Int32
        Dim POTG As Short
        Dim Promotion As Short
        Dim PlayWatch As Boolean
        'Home High Players
        Dim HomeHighPointsPlayer As Int32
        Dim HomeHighPoints As Short
        Dim HomeHighAssistsPlayer As Int32
        Dim HomeHighAssists As Short
        Dim HomeHighReboundsPlayer As Int32
        Dim HomeHighRebounds As Short
        'Visitor High Players
        Dim VisitorHighPointsPlayer As Int32
        Dim VisitorHighPoints As Short
        Dim VisitorHighAssistsPlayer As Int32
        Dim VisitorHighAssists As Short
        Dim VisitorHighReboundsPlayer As Int32
        Dim VisitorHighRebounds As Short
        'Game notes
        Dim HomeQ1 As Short
        Dim HomeQ2 As Short
        Dim HomeQ3 As Short
        Dim HomeQ4 As Short
        Dim HomeQOT As Short
        Dim VisitorQ1 As Short
        Dim VisitorQ2 As Short
        Dim VisitorQ3 As Short
        Dim VisitorQ4 As Short
        Dim VisitorQOT As Short

        Dim HomeInc() As Short
        Dim VisitorInc() As Short

        Dim LeadChanges As Short
        Dim Ties As Short
        Dim HomePointsInPaint As Short
        Dim HomeSecondChancePoints As Short
        Dim HomeFastBreakPoints As Short
        Dim HomeBiggestLead As Short
        Dim VisitorPointsInPaint As Short
        Dim VisitorSecondChancePoints As Short
        Dim VisitorFastBreakPoints As Short
        Dim VisitorBiggestLead As Short

        ''' <summary>
        ''' Both arrays get upper bound 16, giving 17 elements with indices 0..16. Calling this
        ''' again zeroes them.
        ''' </summary>
        Public Sub Initialize()
            ReDim HomeInc(16)
            ReDim VisitorInc(16)
        End Sub
    End Structure

    ''' <summary>
    ''' Team and opponent totals mirror each other field for field as Int32, and no per-game values
    ''' are stored. An average has to be derived, for example TeamPoints 8200 / TeamG 82 = 100. A
    ''' TeamG of 0 gives Infinity or NaN with the / operator.
    ''' </summary>
    Public Structure TeamStat_Input
        Dim TeamID As Short
        Dim TeamName As String
        Dim TeamG As Int32
        Dim TeamFGA As Int32
        Dim TeamFGM As Int32
        Dim TeamFTA As Int32
        Dim TeamFTM As Int32
        Dim TeamFG3PA As Int32
        Dim TeamFG3PM As Int32
        Dim TeamPoints As Int32
        Dim TeamAssists As Int32
        Dim TeamRebounds As Int32
        Dim TeamSteals As Int32
        Dim TeamBlocks As Int32
        Dim TeamTurnovers As Int32
        Dim OpponentFGA As Int32
        Dim OpponentFGM As Int32
        Dim OpponentFTA As Int32
        Dim OpponentFTM As Int32
        Dim OpponentFG3PA As Int32
        Dim OpponentFG3PM As Int32
        Dim OpponentPoints As Int32
        Dim OpponentAssists As Int32
        Dim OpponentRebounds As Int32
        Dim OpponentSteals As Int32
        Dim OpponentBlocks As Int32
        Dim OpponentTurnovers As Int32
    End Structure

    ''' <summary>
    ''' Season, GameDate and TeamID are Short, while Action is free text with no length limit here.
    ''' </summary>
    Public Structure Transaction_Input
        Dim Season As Short
        Dim GameDate As Short
        Dim TeamID As Short
        Dim Action As String
    End Structure

End Module
