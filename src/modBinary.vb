''' <summary>
''' Saves and loads the whole game state as one sequential binary file, always opened as file number
''' 1. StoreBinary walks the global lists in a fixed order and hands each entry to a Store routine,
''' which copies it into a fixed-layout structure and writes it with FilePut. GetBinary reads the
''' same sequence back through matching Get routines, which rebuild objects and append them to the
''' globals. The Config record written first holds the counts that tell the reader how many records
''' of each kind follow, while player game stats and schedule days carry their own counts inline.
''' Both paths drive a 24-step progress popup and move career.pbb and .coa files between the saves
''' folder and a per-league folder named by the league's save name.
''' </summary>
Module modBinary
    'Exclusively for Binary Save/Load of game
    '=========================================

    Public Sub CleanStructure()
        ' Replaces every global container with a fresh, empty instance, so all loaded data is
        ' dropped. The Get routines only append to these lists, and GetConfig and GetLeague write
        ' into the existing Config and League objects. CleanStructure therefore has to run before
        ' GetBinary. If it does not, a load into populated lists duplicates every record, and a
        ' load with Config or League unset fails at the first assignment.
        Dim z As Short

        Config = New clsConfig()
        PlayerList = New clsPlayerList()
        NonPlayerList = New clsNonPlayerList()
        TeamList = New clsTeamList()
        SummerTeamList = New clsTeamList()
        CurrentStatsList = New clsStatsList()
        DLeagueStatsList = New clsStatsList()
        PlayoffStatsList = New clsStatsList()
        InjuryList = New clsinjuryList()
        League = New clsLeague()
        TeamStatsList = New clsTeamStatsList()
        TransactionList = New clsTransactionList()
        SuggestionList = New clsSuggestionList()
        PlayList = New clsPlayList()
        CityList = New clsCityList()
        CollegeList = New clsCollegeList()
        ' Countries use the same list type as colleges. StoreCountry and GetCountry carry them in
        ' the College_Input layout, so a country has every field a college has.
        CountryList = New clsCollegeList()
        AwardList = New clsAwardList()
        FAList = New clsFAList()
        RookieList = New clsRookieList()
        ' Six record lists share clsTeamRecordList. The three team lists get one entry per team
        ' from GetTeamRecord. The three league lists get exactly three entries from
        ' GetLeagueRecord, because StoreBinary and GetBinary both loop 1 to 3 for them.
        TeamGameRecordList = New clsTeamRecordList()
        TeamSeasonRecordList = New clsTeamRecordList()
        TeamCareerRecordList = New clsTeamRecordList()
        LeagueGameRecordList = New clsTeamRecordList()
        LeagueSeasonRecordList = New clsTeamRecordList()
        LeagueCareerRecordList = New clsTeamRecordList()

        ' ScheduleList is indexed 1 to 365 with one list per day slot. The save and load loops
        ' walk the same fixed range, so every slot needs a list object even when it holds no
        ' games.
        For z = 1 To 365
            ScheduleList(z) = New clsScheduleList()
        Next z
    End Sub

    ''' <summary>
    ''' Loads a save after two checks. It creates the saves folder if it is missing, and it stops
    ''' with a message if sFile does not exist. It then hands off to GetBinary. It does not call
    ''' CleanStructure itself, so the caller is responsible for emptying the globals first, since
    ''' GetBinary appends to whatever the lists already hold.
    ''' </summary>
    Public Sub LoadGameBinary(ByVal sFile As String)
        'Loads the given save file, making sure the saves folder exists
        Dim sTemp As String

        ' When called with the Directory attribute, Dir returns the folder's name if it exists and
        ' returns no name if nothing matches. That result decides whether MkDir runs. The folder
        ' has to exist, because StoreBinary writes its backup there and GetBinary copies working
        ' files into it.
        sTemp = Dir(My.Application.Info.DirectoryPath & "\saves", FileAttribute.Directory)
        If sTemp = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\")
        End If

        ' Checking for the file here turns a missing save into a message box. Without the check,
        ' FileOpen inside GetBinary would raise an exception when it finds no file.
        sTemp = Dir(sFile, FileAttribute.Normal)
        If sTemp = "" Then
            MsgBox("There is no save game to load!")
            Exit Sub
        End If

        ' Any read error propagates out of GetBinary to this routine's caller, after GetBinary has
        ' closed file 1 and the popup.
        GetBinary(sFile)

    End Sub

    ''' <summary>
    ''' Writes every global list to sFile in exactly the order GetBinary reads them back. The file
    ''' has no tags or markers, so any extra, missing or reordered record shifts all data after it,
    ''' and the two routines have to be changed together. An existing sFile is first moved aside to
    ''' saves\backup.pbb. That backup is deleted only after the whole write and the follow-up file
    ''' copies have succeeded.
    ''' </summary>
    Public Sub StoreBinary(ByVal sFile As String)
        'Save and backup current working file

        Dim z As Short, y As Short
        Dim sTemp As String
        Dim sPattern As String, sDir As String, sFound As String
        ' sSaveDir holds the league folder from LeagueSaveDir. That path already ends in a
        ' separator, so file names are appended to it directly.
        Dim sSaveDir As String

        'Show status bar so user knows something is going on
        With frmPopup
            ' The popup is shown before any file work starts, so the bar is visible for all 24
            ' steps. The same popup is closed at the end of the routine.
            .Show()
            ' Setting the width to zero resets a bar left filled by an earlier save or load.
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
        End With

        'Set vars used by progress bar
        iProgress = 24
        ' iProgress is the total number of steps, and iIncrements counts the steps finished. Each
        ' section below adds one to iIncrements and then calls MoveBar. There are 23 data sections
        ' plus the final file-copy step, so iIncrements ends at 24, which equals iProgress.
        iIncrements = 0

        'Label status bar
        frmPopup.labMessage.Text = "Saving League..."

        'Force the app to update itself
        PSDoevents()

        'If the file exists, copy it and delete the original
        sTemp = Dir(sFile, FileAttribute.Normal)
        ' An existing file is copied to backup.pbb and then deleted, so that FileOpen creates a
        ' new, empty file. Binary mode opening an existing file writes from the start without
        ' truncating it. A shorter save would then leave old bytes past its own end.
        If sTemp <> "" Then
            ' No error handler covers the rest of this routine. If anything later raises,
            ' backup.pbb stays in saves as the last good copy.
            FileCopy(sFile, My.Application.Info.DirectoryPath & "\saves\backup.pbb")
            Kill(sFile)
        End If

        'Open for output
        FileOpen(1, sFile, OpenMode.Binary, OpenAccess.Write)

        'Store the Structure of the Game
        StoreConfig()
        ' The Config record written just above has to come first in the file. It carries the
        ' counts that GetBinary uses as loop bounds for almost every section that follows.
        iIncrements += 1
        frmPopup.MoveBar()

        'Store the data held in the Structure
        For z = 1 To NonPlayerList.Count()
            ' Every list is written from index 1 to Count in list order. The reader appends
            ' entries in the order it reads them, so each list comes back in the same order. The
            ' loop variables and the Store parameters are Short, which caps an addressable list at
            ' 32,767 entries.
            StoreNonPlayers((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        For y = 1 To PlayerList.Count()
            ' StorePlayer writes each player's game-stat records immediately after that player's
            ' own record. The length of this section therefore depends on the games stored, not
            ' only on the number of players.
            StorePlayer((y))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To TeamList.Count()
            ' Teams are read back in this order into TeamList. GetBinary later uses TeamList's
            ' count to decide how many team-record blocks to read.
            StoreTeam((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To SummerTeamList.Count()
            ' Summer teams use the same Team_Input layout as teams, with their own count in
            ' Config.iSummerTeams.
            StoreSummerTeam((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To CurrentStatsList.Count()
            ' Current, D-League and playoff stats all share Stat_Input, and nothing in a record
            ' tells them apart. The order current, D-League, playoff used here has to match the
            ' order of GetCurrentStats, GetDLeagueStats and GetPlayoffStats in GetBinary.
            StoreCurrentStats((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To DLeagueStatsList.Count()
            StoreDLeagueStats((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To PlayoffStatsList.Count()
            StorePlayoffStats((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        ' GetBinary reads this section with Config.iTeams as its count, because the header has no
        ' separate team-stats count. TeamStatsList has to hold as many entries as TeamList when
        ' this runs, or every later record is read from the wrong position.
        For z = 1 To TeamStatsList.Count()
            StoreTeamStats((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To InjuryList.Count()
            ' GetBinary reads back Config.iInjuries injury records, the count StoreConfig took
            ' from InjuryList.
            StoreInjuryList((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        ' Every one of the 365 slots gets a game count followed by that many schedule records, so
        ' the header needs no schedule count. For example, a slot holding 4 games writes the value
        ' 4 and then four Schedule_Input records. An empty slot writes only its count of 0.
        For z = 1 To 365
            'Store number of games in seasn
            FilePut(1, ScheduleList(z).Count())
            For y = 1 To ScheduleList(z).Count()
                ' StoreSchedule receives the day slot and the game's position within that slot,
                ' and writes the game at that position.
                StoreSchedule((z), (y))
            Next
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        ' Transactions, suggestions and plays follow the schedule. Each is read back with its own
        ' header count.
        For z = 1 To TransactionList.Count()
            StoreTransaction((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        ' Each suggestion is written with its seven fields. GetSuggestions reads back the number
        ' that StoreConfig recorded in iSuggestions.
        For z = 1 To SuggestionList.Count()
            StoreSuggestion((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        ' Each play record holds its full ten-stage layout, whatever the play's stage count, so
        ' every play record in this section is the same size.
        For z = 1 To PlayList.Count()
            StorePlay((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        ' Cities, colleges and countries come after the season data. Their place in this sequence
        ' fixes where GetBinary expects them.
        For z = 1 To CityList.Count()
            StoreCity((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To CollegeList.Count()
            StoreCollege((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        ' Countries are written after colleges, with the same College_Input layout.
        For z = 1 To CountryList.Count()
            StoreCountry((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To AwardList.Count()
            StoreAward((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        ' Rookies and free agents come after awards and before the league record, matching the
        ' order in GetBinary.
        For z = 1 To RookieList.Count()
            StoreRookie((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        ' Free-agent records carry large per-slot offer grids, so this section can be a large
        ' share of the file.
        For z = 1 To FAList.Count()
            StoreFA((z))
        Next
        iIncrements += 1
        frmPopup.MoveBar()

        ' Writes a single League_Input from the global League object. It has no count because
        ' there is always exactly one.
        StoreLeague()
        iIncrements += 1
        frmPopup.MoveBar()

        ' Writes team records for each team in TeamList, 90 records per team: 30 game, 30 season
        ' and 30 career. GetBinary reads them using TeamList's count after the teams are loaded,
        ' so each team-record list needs at least as many entries as TeamList. With 30 teams, this
        ' section holds 2,700 TeamRecord_Input records.
        For z = 1 To TeamList.Count
            StoreTeamRecord((z))
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        ' League records are fixed at three blocks of 90 records each, 270 records in total. Each
        ' of the three league record lists has to hold at least three entries.
        For z = 1 To 3
            StoreLeagueRecord((z))
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        'Close the file
        FileClose(1)

        ' LeagueSaveDir reads the save name from the current League. It throws if that name
        ' resolves outside the saves folder, and by that point the main file has already been
        ' written and closed.
        sSaveDir = LeagueSaveDir()
        ' Kill raises an error when no file matches. This step therefore expects career.pbb to
        ' exist already in the league folder, where it is cleared before the working copy replaces
        ' it.
        Kill(sSaveDir & "career.pbb")
        ' The league folder's career.pbb is refreshed from saves\working.pbb, which GetBinary
        ' copies there on load. This path is fixed and does not depend on sFile.
        FileCopy(My.Application.Info.DirectoryPath & "\saves\working.pbb", sSaveDir & "career.pbb")

        ' The backup of the previous save is dropped only after the save and the career copy are
        ' done.
        If fileExists(My.Application.Info.DirectoryPath & "\saves\backup.pbb") = True Then
            Kill(My.Application.Info.DirectoryPath & "\saves\backup.pbb")
        End If

        ' The league folder's .coa files are cleared before the working set in saves is copied in.
        ' A file that no longer exists in saves therefore does not remain in the league folder.
        If fileExists(sSaveDir & "*.coa") Then
            Kill(sSaveDir & "*.coa")
        End If
        sPattern = "*.coa"
        sDir = My.Application.Info.DirectoryPath & "\saves\"
        ' Dir with a pattern starts an enumeration, and each later Dir call without arguments
        ' returns the next match until it returns no name. Any call to Dir with arguments inside
        ' the loop would restart the enumeration.
        sFound = Dir(sDir & sPattern, FileAttribute.Normal)
        Do While Not (sFound = "")
            ' Each .coa file in saves is copied to the league folder under the same name. This is
            ' the reverse of the copy GetBinary makes on load.
            FileCopy(sDir & sFound, sSaveDir & sFound)
            sFound = Dir()  ' Get another file name.
        Loop

        ' This is the 24th step, so the bar reaches iProgress just before the popup closes.
        iIncrements += 1
        frmPopup.MoveBar()

        frmPopup.Close()
    End Sub

    ''' <summary>
    ''' Writes the single header record with the current count of each list. The local Config
    ''' declared below hides the module's global Config object, so the counts go into this
    ''' Config_Input structure and the global object is left unchanged. GetConfig copies the same
    ''' seventeen counts back, and GetBinary uses them as loop bounds.
    ''' </summary>
    Public Sub StoreConfig()
        'Store Config record
        'Structure is the sum total of all globals

        Dim Config As Config_Input

        'Set local Config structure storage type to correct number values
        Config = Nothing

        'Put local structure into open file
        Config.iAwards = AwardList.Count()
        Config.iCities = CityList.Count()
        Config.iColleges = CollegeList.Count()
        Config.iCountries = CountryList.Count()
        Config.iCurrentStats = CurrentStatsList.Count()
        Config.iDLeagueStats = DLeagueStatsList.Count()
        Config.iInjuries = InjuryList.Count()
        Config.iPlayers = PlayerList.Count()
        Config.iPlayoffStats = PlayoffStatsList.Count()
        Config.iNonPlayers = NonPlayerList.Count()
        Config.iRookies = RookieList.Count()
        Config.iSummerTeams = SummerTeamList.Count()
        ' The header has no count for team stats, team records or the schedule. On load, team
        ' stats use iTeams, team records use the number of loaded teams, and the schedule uses the
        ' inline per-day counts.
        Config.iTeams = TeamList.Count()
        Config.iSuggestions = SuggestionList.Count()
        Config.iTransactions = TransactionList.Count()
        Config.iFAs = FAList.Count()
        Config.iPlays = PlayList.Count()

        ' Written at the current position, which is the start of the newly created file. GetConfig
        ' therefore has to be the first read on load.
        FilePut(1, Config)
    End Sub

    ''' <summary>
    ''' Copies one non-player from NonPlayerList into a NonPlayer_Input and writes it. Names, the
    ''' photo path and the password are read through getters. Indexed values come through Get
    ''' methods that take a slot number starting at 1, so any slot 0 in those arrays is not saved.
    ''' GetNonPlayers restores the same fields with the matching setters, in the same slot ranges.
    ''' </summary>
    Public Sub StoreNonPlayers(ByVal iIndex As Short)
        'Store NonPlayer Record

        Dim z As Short
        Dim NonPlayer As NonPlayer_Input
        Dim pNonPlayer As clsNonPlayer

        'Set local structure storage type to correct number values
        NonPlayer = Nothing
        ' Initialize runs before any array field of the structure is indexed below. The structures
        ' written without array fields, such as Stat_Input and Injury_Input, skip this call.
        NonPlayer.Initialize()

        'Pull data from memory to local structure
        pNonPlayer = NonPlayerList.Item((iIndex))
        NonPlayer.Age = pNonPlayer.Age
        NonPlayer.NonPlayerID = pNonPlayer.NonPlayerID
        NonPlayer.UniqueNPID = pNonPlayer.UniqueNPID
        NonPlayer.Country = pNonPlayer.Country

        NonPlayer.Destiny = pNonPlayer.Destiny
        NonPlayer.FirstName = pNonPlayer.GetFirstName
        NonPlayer.LastName = pNonPlayer.GetLastName
        NonPlayer.NonPlayerPhoto = pNonPlayer.GetNonPlayerPhotoPath
        NonPlayer.CoachLevel = pNonPlayer.CoachLevel
        NonPlayer.IsCoach = pNonPlayer.IsCoach
        NonPlayer.IsGM = pNonPlayer.IsGM
        NonPlayer.TeamID = pNonPlayer.TeamID
        NonPlayer.ContractYears = pNonPlayer.ContractYears
        NonPlayer.Attitude = pNonPlayer.Attitude
        NonPlayer.FireRating = pNonPlayer.FireRating
        NonPlayer.IsHuman = pNonPlayer.IsHuman
        NonPlayer.Personality = pNonPlayer.Personality
        NonPlayer.Greed = pNonPlayer.Greed
        NonPlayer.Ambition = pNonPlayer.Ambition
        NonPlayer.Discipline = pNonPlayer.Discipline
        NonPlayer.Integrity = pNonPlayer.Integrity
        NonPlayer.Rotation = pNonPlayer.Rotation
        NonPlayer.PlayerPref = pNonPlayer.PlayerPref
        NonPlayer.FullCtD = pNonPlayer.FullCtD
        NonPlayer.ZoneD = pNonPlayer.ZoneD
        NonPlayer.DefIntesity = pNonPlayer.DefIntesity
        NonPlayer.CrashDefReb = pNonPlayer.CrashDefReb
        NonPlayer.CrashOffReb = pNonPlayer.CrashOffReb
        NonPlayer.OffPace = pNonPlayer.OffPace
        ' Only slots 1 and 2 of the evaluation, development and strategy values are saved.
        For z = 1 To 2
            NonPlayer.EvalDef(z) = pNonPlayer.GetEvalDef((z))
            NonPlayer.EvalOff(z) = pNonPlayer.GetEvalOff((z))
            NonPlayer.EvalPot(z) = pNonPlayer.GetEvalPot((z))
            NonPlayer.DevPlayer(z) = pNonPlayer.GetDevPlayer((z))
            NonPlayer.Strategy(z) = pNonPlayer.GetStrategy((z))
        Next z
        ' Career experience, wins, losses, playoffs and titles are each saved in three slots.
        For z = 1 To 3
            NonPlayer.Experience(z) = pNonPlayer.GetExperience((z))
            NonPlayer.Wins(z) = pNonPlayer.GetWins((z))
            NonPlayer.Losses(z) = pNonPlayer.GetLosses((z))
            NonPlayer.Playoffs(z) = pNonPlayer.GetPlayoffs((z))
            NonPlayer.Titles(z) = pNonPlayer.GetTitles((z))
        Next z
        NonPlayer.GMWinSeasons = pNonPlayer.GMWinSeasons
        NonPlayer.GMPlayoffs = pNonPlayer.GMPlayoffs
        NonPlayer.GMTitles = pNonPlayer.GMTitles
        ' The five demand and acceptance arrays are copied slot by slot over 120 slots each, 600
        ' values per non-player. GetNonPlayers reads back the same 120-slot range.
        For z = 1 To 120
            NonPlayer.CurrentDemand(z) = pNonPlayer.GetCurrentDemand((z))
            NonPlayer.MinimumAccepting(z) = pNonPlayer.GetMinimumAccepting((z))
            NonPlayer.YearsDemand(z) = pNonPlayer.GetYearsDemand((z))
            NonPlayer.MinimumYears(z) = pNonPlayer.GetMinimumYears((z))
            NonPlayer.ChancesLeft(z) = pNonPlayer.GetChancesLeft((z))
        Next z
        ' The seven contract-year slots match the seven-slot range used for player contract years
        ' and team cut salaries.
        For z = 1 To 7
            NonPlayer.ContractYear(z) = pNonPlayer.GetContractYear(z)
        Next z
        ' The password is written as the getter returns it, and GetNonPlayers passes the stored
        ' value back through SetNPPassword.
        NonPlayer.NPPassword = pNonPlayer.GetNPPassword()
        ' Clearing pNonPlayer drops only this local reference. The list still holds the object.
        pNonPlayer = Nothing

        'Put local structure into open file
        FilePut(1, NonPlayer)
    End Sub

    ''' <summary>
    ''' Writes one player record followed immediately by one GameStat record per game in the
    ''' player's game list. The record's GamesStored field holds that game count. GetPlayer reads it
    ''' to know how many GetPlayerGameStats calls to make before the next player's record. For
    ''' example, a player with 3 stored games takes up one Player_Input and three GameStat_Input
    ''' records in a row.
    ''' </summary>
    Public Sub StorePlayer(ByVal iIndex As Short)
        'Store Player Record

        Dim x As Short, z As Short
        Dim Player As Player_Input
        Dim pPlayer As clsPlayer

        'Set local structure storage type to correct number values
        Player = Nothing
        Player.Initialize()

        'Pull data from memory to local structure
        pPlayer = PlayerList.Item((iIndex))
        Player.Age = pPlayer.Age
        Player.AttitudeC = pPlayer.AttitudeC
        Player.AttitudeO = pPlayer.AttitudeO
        Player.AttitudeT = pPlayer.AttitudeT
        Player.BirdYears = pPlayer.BirdYears
        Player.CanBeExtended = pPlayer.CanBeExtended
        Player.College = pPlayer.GetCollege
        Player.Consistency = pPlayer.Consistency
        Player.ContractValue = pPlayer.ContractValue
        Player.ContractYears = pPlayer.ContractYears
        Player.ContractYearsLeft = pPlayer.ContractYearsLeft
        Player.Country = pPlayer.Country
        Player.Credits = pPlayer.Credits
        Player.DayInjured = pPlayer.DayInjured
        Player.DaysLeftUntilTradeable = pPlayer.DaysLeftUntilTradeable
        Player.DepthC = pPlayer.DepthC
        Player.DepthPF = pPlayer.DepthPF
        Player.DepthPG = pPlayer.DepthPG
        Player.DepthSF = pPlayer.DepthSF
        Player.DepthSG = pPlayer.DepthSG
        Player.Destiny = pPlayer.Destiny
        Player.DisplayHeight = pPlayer.GetDisplayHeight
        Player.DoubleDoubles = pPlayer.DoubleDoubles
        Player.DraftPick = pPlayer.DraftPick
        Player.DraftRound = pPlayer.DraftRound
        Player.DraftYear = pPlayer.DraftYear
        Player.Durability = pPlayer.Durability
        Player.Endurance = pPlayer.Endurance
        Player.EnduranceMax = pPlayer.EnduranceMax
        Player.Exception = pPlayer.Exception
        For z = 1 To 2
            Player.Experience(z) = pPlayer.GetExperience((z))
        Next z
        Player.FirstName = pPlayer.GetFirstName
        ' GamesStored has to equal the number of StorePlayerGameStats calls made below, because
        ' the reader uses it as its loop bound. Both values come from the same list's Count, so
        ' they agree as long as the list is not changed in between.
        Player.GamesStored = pPlayer.clsGameStatsList.Count()
        Player.Greed = pPlayer.Greed
        Player.HallOfFame = pPlayer.HallOfFame
        Player.Height = pPlayer.Height
        Player.HighAssists = pPlayer.HighAssists
        Player.HighBlocks = pPlayer.HighBlocks
        Player.HighPoints = pPlayer.HighPoints
        Player.HighRebounds = pPlayer.HighRebounds
        Player.HighSteals = pPlayer.HighSteals
        Player.InjuryID = pPlayer.InjuryID
        Player.InjuryLength = pPlayer.InjuryLength
        Player.Inactive = pPlayer.Inactive
        Player.IsRFA = pPlayer.IsRFA
        Player.JerseyNum = pPlayer.JerseyNum
        Player.LastName = pPlayer.GetLastName
        Player.LastTeamID = pPlayer.LastTeamID
        Player.Loyalty = pPlayer.Loyalty
        Player.Motivation = pPlayer.Motivation
        Player.NinetyDayNoTrade = pPlayer.NinetyDayNoTrade
        Player.NotTradeable = pPlayer.NotTradeable
        Player.Personality = pPlayer.Personality
        Player.Photo = pPlayer.GetPhotoPath
        Player.PlayerID = pPlayer.PlayerID
        Player.PlayerOfGame = pPlayer.PlayerOfGame
        Player.PlayerOfMonth = pPlayer.PlayerOfMonth
        Player.PlayerOfWeek = pPlayer.PlayerOfWeek
        Player.PlayForWinner = pPlayer.PlayForWinner
        Player.PlayingTime = pPlayer.PlayingTime
        Player.Popularity = pPlayer.Popularity
        Player.Position = pPlayer.Position
        For z = 1 To 2
            Player.PrefDunk(z) = pPlayer.GetPrefDunk((z))
            Player.PrefPerim(z) = pPlayer.GetPrefPerim((z))
            Player.PrefDrive(z) = pPlayer.GetPrefDrive((z))
            Player.PrefJumper(z) = pPlayer.GetPrefJumper((z))
            Player.PrefPost(z) = pPlayer.GetPrefPost((z))
        Next z
        Player.Rhythm = pPlayer.Rhythm
        Player.RookieOfMonth = pPlayer.RookieOfMonth
        Player.RookieOptionAvailable = pPlayer.RookieOptionAvailable
        Player.RookieOptionTaken = pPlayer.RookieOptionTaken
        ' The eighteen four-slot arrays for ratings and scouting are copied slots 1 to 4, which is
        ' 72 values. GetPlayer restores the same eighteen arrays over the same range.
        For z = 1 To 4
            Player.ScoutedCredits(z) = pPlayer.GetScoutedCredits((z))
            Player.ScoutedPotential(z) = pPlayer.GetScoutedPotential((z))
            Player.BballIQ(z) = pPlayer.GetBballIQ((z))
            Player.Block(z) = pPlayer.GetBlock((z))
            Player.Defender(z) = pPlayer.GetDefender((z))
            Player.Discipline(z) = pPlayer.GetDiscipline((z))
            Player.DReb(z) = pPlayer.GetDReb((z))
            Player.DrawFoul(z) = pPlayer.GetDrawFoul((z))
            Player.FGD(z) = pPlayer.GetFGD((z))
            Player.FGI(z) = pPlayer.GetFGI((z))
            Player.FGJ(z) = pPlayer.GetFGJ((z))
            Player.FG3(z) = pPlayer.GetFG3((z))
            Player.FT(z) = pPlayer.GetFT((z))
            Player.Handling(z) = pPlayer.GetHandling((z))
            Player.OReb(z) = pPlayer.GetOReb((z))
            Player.Passing(z) = pPlayer.GetPassing((z))
            Player.Scoring(z) = pPlayer.GetScoring((z))
            Player.Steal(z) = pPlayer.GetSteal((z))
        Next z
        Player.SixtyDayNoTrade = pPlayer.SixtyDayNoTrade
        Player.SubOut = pPlayer.SubOut
        Player.TeamID = pPlayer.TeamID
        Player.TC_FGD = pPlayer.TC_FGD
        Player.TC_FGI = pPlayer.TC_FGI
        Player.TC_FGJ = pPlayer.TC_FGJ
        Player.TC_FT = pPlayer.TC_FT
        Player.TC_3PT = pPlayer.TC_3PT
        Player.TC_Agility = pPlayer.TC_Agility
        Player.TC_FreeTime = pPlayer.TC_FreeTime
        Player.TC_WeightTrain = pPlayer.TC_WeightTrain
        Player.ThirtyDayNoTrade = pPlayer.ThirtyDayNoTrade
        Player.TimeInjured = pPlayer.TimeInjured
        Player.TitlesWon = pPlayer.TitlesWon
        Player.TradeBlock = pPlayer.TradeBlock
        Player.TripleDoubles = pPlayer.TripleDoubles
        Player.UniqueID = pPlayer.UniqueID
        Player.Weight = pPlayer.Weight
        Player.WorkEthic = pPlayer.WorkEthic

        Player.OwnedBy = pPlayer.OwnedBy
        Player.RightsHeld = pPlayer.RightsHeld
        Player.CurrentDemand = pPlayer.CurrentDemand
        Player.MinimumAccepting = pPlayer.MinimumAccepting
        Player.YearsDemand = pPlayer.YearsDemand
        Player.MinimumYears = pPlayer.MinimumYears
        Player.RaiseDemand = pPlayer.RaiseDemand
        Player.MinimumRaise = pPlayer.MinimumRaise
        Player.ChancesLeft = pPlayer.ChancesLeft

        Player.AllStarStarter = pPlayer.AllStarStarter
        Player.AllStarReserve = pPlayer.AllStarReserve
        Player.RookieStarter = pPlayer.RookieStarter
        Player.RookieReserve = pPlayer.RookieReserve
        Player.SophStarter = pPlayer.SophStarter
        Player.SophReserve = pPlayer.SophReserve
        Player.ThreeContestant = pPlayer.ThreeContestant
        Player.DunkContestant = pPlayer.DunkContestant
        Player.ThreeScore1 = pPlayer.ThreeScore1
        Player.ThreeScore2 = pPlayer.ThreeScore2
        Player.DunkScore1 = pPlayer.DunkScore1
        Player.DunkScore2 = pPlayer.DunkScore2
        Player.BoomYear = pPlayer.BoomYear
        Player.BustYear = pPlayer.BustYear
        Player.BreakdownAge = pPlayer.BreakdownAge
        Player.MonthG = pPlayer.MonthG
        Player.MonthScore = pPlayer.MonthScore
        Player.WeekG = pPlayer.WeekG
        Player.WeekScore = pPlayer.WeekScore

        ' Contract amounts and option types share the seven-slot year range.
        For z = 1 To 7
            Player.ContractYear(z) = pPlayer.GetContractYear((z))
            Player.OptionType(z) = pPlayer.GetOptionType((z))
        Next z

        'Put local structure into open file
        FilePut(1, Player)

        'Store a record for each game played
        For x = 1 To pPlayer.clsGameStatsList.Count()
            ' The game records are written after FilePut of the player itself. This matches
            ' GetPlayer, which reads the player first and then GamesStored game records.
            StorePlayerGameStats(pPlayer.clsGameStatsList.Item((x)))
        Next x


        pPlayer = Nothing
    End Sub

    ''' <summary>
    ''' Writes one draft prospect from RookieList. The layout shares the player's preference and
    ''' rating arrays and adds draft rank, school, entry flag and per-game averages such as PPG and
    ''' MPG. Unlike StorePlayer, no game records follow it, and GetRookie reads nothing extra.
    ''' </summary>
    Public Sub StoreRookie(ByVal iIndex As Short)
        'Store Rookie record

        Dim Rookie As Rookie_Input
        Dim pRookie As clsRookie
        Dim z As Short

        'Set local structure storage type to correct number values
        Rookie = Nothing
        Rookie.Initialize()

        'Pull data from memory to local structure
        pRookie = RookieList.Item((iIndex))
        Rookie.Age = pRookie.Age
        Rookie.College = pRookie.GetCollege
        Rookie.Consistency = pRookie.Consistency
        Rookie.Country = pRookie.Country
        Rookie.Credits = pRookie.Credits
        Rookie.DepthC = pRookie.DepthC
        Rookie.DepthPF = pRookie.DepthPF
        Rookie.DepthPG = pRookie.DepthPG
        Rookie.DepthSF = pRookie.DepthSF
        Rookie.DepthSG = pRookie.DepthSG
        Rookie.DisplayHeight = pRookie.GetDisplayHeight
        Rookie.Durability = pRookie.Durability
        Rookie.EnterDraft = pRookie.EnterDraft
        Rookie.Experience = pRookie.Experience
        Rookie.FirstName = pRookie.GetFirstName
        Rookie.Greed = pRookie.Greed
        Rookie.Height = pRookie.Height
        Rookie.LastName = pRookie.GetLastName
        Rookie.LastRank = pRookie.LastRank
        Rookie.Loyalty = pRookie.Loyalty
        Rookie.Personality = pRookie.Personality
        Rookie.Photo = pRookie.GetPhotoPath
        Rookie.RookieID = pRookie.RookieID
        Rookie.PlayForWinner = pRookie.PlayForWinner
        Rookie.PlayingTime = pRookie.PlayingTime
        Rookie.Popularity = pRookie.Popularity
        Rookie.Position = pRookie.Position
        For z = 1 To 2
            Rookie.PrefDunk(z) = pRookie.GetPrefDunk((z))
            Rookie.PrefPerim(z) = pRookie.GetPrefPerim((z))
            Rookie.PrefDrive(z) = pRookie.GetPrefDrive((z))
            Rookie.PrefJumper(z) = pRookie.GetPrefJumper((z))
            Rookie.PrefPost(z) = pRookie.GetPrefPost((z))
        Next z
        ' Sixteen four-slot rating arrays, 64 values, copied the same way as in StorePlayer but
        ' without the two scouting arrays.
        For z = 1 To 4
            Rookie.BballIQ(z) = pRookie.GetBballIQ((z))
            Rookie.Block(z) = pRookie.GetBlock((z))
            Rookie.Defender(z) = pRookie.GetDefender((z))
            Rookie.Discipline(z) = pRookie.GetDiscipline((z))
            Rookie.DReb(z) = pRookie.GetDReb((z))
            Rookie.DrawFoul(z) = pRookie.GetDrawFoul((z))
            Rookie.FGD(z) = pRookie.GetFGD((z))
            Rookie.FGI(z) = pRookie.GetFGI((z))
            Rookie.FGJ(z) = pRookie.GetFGJ((z))
            Rookie.FG3(z) = pRookie.GetFG3((z))
            Rookie.FT(z) = pRookie.GetFT((z))
            Rookie.Handling(z) = pRookie.GetHandling((z))
            Rookie.OReb(z) = pRookie.GetOReb((z))
            Rookie.Passing(z) = pRookie.GetPassing((z))
            Rookie.Scoring(z) = pRookie.GetScoring((z))
            Rookie.Steal(z) = pRookie.GetSteal((z))
        Next z
        Rookie.Rank = pRookie.Rank
        Rookie.SchoolId = pRookie.SchoolId
        Rookie.Weight = pRookie.Weight
        Rookie.WorkEthic = pRookie.WorkEthic
        Rookie.PPG = pRookie.PPG
        Rookie.RPG = pRookie.RPG
        Rookie.APG = pRookie.APG
        Rookie.SPG = pRookie.SPG
        Rookie.BPG = pRookie.BPG
        Rookie.TOPG = pRookie.TOPG
        Rookie.MPG = pRookie.MPG
        Rookie.FGAPG = pRookie.FGAPG
        Rookie.FG3APG = pRookie.FG3APG
        ' Saved rookie records leave FGPercent empty; GetRookie fills it from FG3Percent.
        Rookie.FG3Percent = pRookie.FGPercent
        Rookie.FG3Percent = pRookie.FG3Percent
        Rookie.FTPercent = pRookie.FTPercent
        Rookie.FPG = pRookie.FPG

        'Put local structure into open file
        FilePut(1, Rookie)

        pRookie = Nothing
    End Sub

    ''' <summary>
    ''' Writes one free-agent entry from FAList, identified by PlayerID, together with its offer
    ''' state. Each of the 120 slots has an average salary, a total salary, a number of years, a
    ''' will-play-for value and an exception value. It also has seven salary and option offer
    ''' values, so the two offer grids hold 840 values each.
    ''' </summary>
    Public Sub StoreFA(ByVal iIndex As Short)
        'Store free agent record
        Dim FA As FA_Input
        Dim pFA As clsFA
        Dim x As Short, z As Short

        'Set local structure storage type to correct number values
        FA = Nothing
        FA.Initialize()

        'Pull data from memory to local structure
        pFA = FAList.Item((iIndex))
        FA.PlayerID = pFA.PlayerID
        FA.BestOffer = pFA.BestOffer
        FA.SalaryDemand = pFA.SalaryDemand
        FA.YearsDemand = pFA.YearsDemand
        FA.RFADaysLeft = pFA.RFADaysLeft
        FA.DaysAvailable = pFA.DaysAvailable
        For z = 1 To 120
            FA.AvgSalary(z) = pFA.GetAvgSalary((z))
            FA.TotalSalary(z) = pFA.GetTotalSalary((z))
            FA.SalaryYears(z) = pFA.GetSalaryYears((z))
            ' SalaryOffer and OptionOffer are indexed by slot and then year, with years 1 to 7.
            ' GetFA passes the same index order to its setters.
            For x = 1 To 7
                FA.SalaryOffer(z, x) = pFA.GetSalaryOffer((z), (x))
                FA.OptionOffer(z, x) = pFA.GetOptionOffer((z), (x))
            Next x
            FA.WillPlayFor(z) = pFA.GetWillPlayFor((z))
            FA.Exception(z) = pFA.GetException((z))
        Next z
        pFA = Nothing

        'Put local structure into open file
        FilePut(1, FA)
    End Sub

    ''' <summary>
    ''' Copies one team from TeamList into a Team_Input and writes it. Plain fields are read
    ''' directly, strings through Get accessors, and arrays through indexed getters with fixed
    ''' bounds. The bounds are 4 coach slots, 6 draft picks, 5 positions, 120 head-to-head slots, 20
    ''' roster slots, 15 depth-chart slots, a 5-by-26 substitution and lock matrix, 10 playbook
    ''' entries, 50 targets and 7 cut-salary years. GetTeam reads back exactly these bounds.
    ''' </summary>
    Public Sub StoreTeam(ByVal iIndex As Short)
        'Store Team Record

        Dim Team As Team_Input
        Dim pTeam As clsTeam
        Dim z As Short, y As Short

        'Set local structure storage type to correct number values
        Team = Nothing
        Team.Initialize()

        'Pull data from memory to local structure
        pTeam = TeamList.Item((iIndex))
        Team.AffilID = pTeam.AffilID
        Team.Arena = pTeam.GetArena
        Team.AvgAttend = pTeam.AvgAttend
        Team.AwayWins = pTeam.AwayWins
        Team.AwayLosses = pTeam.AwayLosses
        Team.BannerPath = pTeam.GetBannerPath
        Team.Capacity = pTeam.Capacity
        Team.CapStatus = pTeam.CapStatus
        Team.Cash = pTeam.Cash
        Team.CityID = pTeam.CityID
        Team.CityName = pTeam.GetCityName

        For z = 1 To 4
            Team.CoachID(z) = pTeam.GetCoachID((z))
            Team.CoachOffering(z) = pTeam.GetCoachOffering((z))
            Team.CoachOfferSalary(z) = pTeam.GetCoachOfferSalary((z))
            Team.CoachOfferYears(z) = pTeam.GetCoachOfferYears((z))
        Next z
        Team.ConferenceID = pTeam.ConferenceID
        Team.ConfWins = pTeam.ConfWins
        Team.ConfLosses = pTeam.ConfLosses
        ' Country, OrigID and Overall are written here but not by StoreSummerTeam. GetTeam and
        ' GetSummerTeam mirror that difference, so both record kinds keep the same structure size
        ' while summer-team records hold reset values in those fields.
        Team.Country = pTeam.Country
        Team.CourtPath = pTeam.GetCourtPath
        Team.DivisionID = pTeam.DivisionID
        Team.DivWins = pTeam.DivWins
        Team.DivLosses = pTeam.DivLosses
        For z = 1 To 6
            Team.DraftPicks(z) = pTeam.GetDraftPicks((z))
        Next z
        Team.DraftRank = pTeam.DraftRank
        Team.EuroComp = pTeam.EuroComp
        Team.EuroGroup = pTeam.EuroGroup
        Team.ExecutiveSeats = pTeam.ExecutiveSeats
        Team.GamesPlayed = pTeam.GamesPlayed
        Team.GMID = pTeam.GMID
        Team.HomeWins = pTeam.HomeWins
        Team.HomeLosses = pTeam.HomeLosses
        Team.HumanOwned = pTeam.HumanOwned
        Team.LogoPath = pTeam.GetLogoPath
        Team.Losses = pTeam.Losses
        Team.NumInactive = pTeam.NumInactive
        Team.NumPlayers = pTeam.NumPlayers
        Team.OrigID = pTeam.OrigID
        Team.Overall = pTeam.Overall
        Team.OwnerPatience = pTeam.OwnerPatience
        Team.OwnerSpend = pTeam.OwnerSpend
        Team.OwnerWin = pTeam.OwnerWin
        Team.YearsOwned = pTeam.YearsOwned
        Team.OwnerName = pTeam.GetOwnerName()
        Team.OwnerPhoto = pTeam.GetOwnerPhotoPath
        Team.PlanSpend = pTeam.PlanSpend
        Team.PlanWin = pTeam.PlanWin
        Team.PlayoffLosses = pTeam.PlayoffLosses
        Team.PlayoffSeed = pTeam.PlayoffSeed
        Team.PlayoffWins = pTeam.PlayoffWins
        Team.PrimeColor = pTeam.PrimeColor
        Team.SecondColor = pTeam.SecondColor
        Team.HomeNoColor = pTeam.HomeNoColor
        Team.AwayNoColor = pTeam.AwayNoColor
        Team.AltNoColor = pTeam.AltNoColor
        Team.StillInPlayoffs = pTeam.StillInPlayoffs
        For z = 1 To 5
            Team.TC_Pos_Def(z) = pTeam.GetTC_Pos_Def((z))
            Team.TC_Pos_Hdl(z) = pTeam.GetTC_Pos_Hdl((z))
            Team.TC_Pos_Off(z) = pTeam.GetTC_Pos_Off((z))
            Team.TC_Pos_Pass(z) = pTeam.GetTC_Pos_Pass((z))
            Team.TC_Pos_Reb(z) = pTeam.GetTC_Pos_Reb((z))
        Next z
        Team.TC_Team_DefSet = pTeam.TC_Team_DefSet
        Team.TC_Team_Film = pTeam.TC_Team_Film
        Team.TC_Team_OffSet = pTeam.TC_Team_OffSet
        Team.TC_Team_Running = pTeam.TC_Team_Running
        Team.TC_Team_Scrimmage = pTeam.TC_Team_Scrimmage
        Team.TC_Team_Strategy = pTeam.TC_Team_Strategy
        Team.TeamAbbrev = pTeam.GetTeamAbbrev
        Team.TeamChampionships = pTeam.TeamChampionships
        Team.TeamFansPct = pTeam.TeamFansPct
        Team.TeamID = pTeam.TeamID
        Team.TeamLosses = pTeam.TeamLosses
        Team.TeamName = pTeam.GetTeamName
        Team.TeamPlayoffs = pTeam.TeamPlayoffs
        Team.TeamSalary = pTeam.TeamSalary
        Team.TeamWins = pTeam.TeamWins
        Team.TotalAttend = pTeam.TotalAttend
        Team.TotalCutSalary = pTeam.TotalCutSalary
        Team.UseCoachSetting = pTeam.UseCoachSetting
        Team.UsedLowException = pTeam.UsedLowException
        Team.UsedMidException = pTeam.UsedMidException
        Team.OfferedLowException = pTeam.OfferedLowException
        Team.OfferedMidException = pTeam.OfferedMidException
        Team.WinPct = pTeam.WinPct
        Team.Wins = pTeam.Wins
        Team.YearBuilt = pTeam.YearBuilt
        Team.HomeJerseyPath = pTeam.GetHomeJerseyPath
        Team.AwayJerseyPath = pTeam.GetAwayJerseyPath
        Team.AltJerseyPath = pTeam.GetAltJerseyPath
        Team.RetiredJerseyPath = pTeam.GetRetiredJerseyPath
        Team.JerseyFont = pTeam.GetJerseyFont

        ' Head-to-head wins and losses are kept for 120 slots, whatever the number of teams.
        For z = 1 To 120
            Team.vsTeamW(z) = pTeam.GetvsTeamW((z))
            Team.vsTeamL(z) = pTeam.GetvsTeamL((z))
        Next z

        For z = 1 To 20
            Team.CurrentPlayers(z) = pTeam.GetCurrentPlayers((z))
        Next z

        For z = 1 To 15
            Team.DepthChart(z) = pTeam.GetDepthChart((z))
        Next z

        ' The matrix is walked row 1 to 5, column 1 to 26, which is 130 cells each for SubMatrix
        ' and LockedMatrix.
        For z = 1 To 5
            For y = 1 To 26
                Team.SubMatrix(z, y) = pTeam.GetSubMatrix((z), (y))
                Team.LockedMatrix(z, y) = pTeam.GetLockedMatrix((z), (y))
            Next y
        Next z

        For z = 1 To 10
            Team.Playbook(z) = pTeam.GetPlaybook((z))
        Next z

        For z = 1 To 50
            Team.Targets(z) = pTeam.GetTargets((z))
        Next z

        For z = 1 To 7
            Team.CutSalary(z) = pTeam.GetCutSalary((z))
        Next z

        pTeam = Nothing

        'Put local structure into open file
        FilePut(1, Team)
    End Sub

    ''' <summary>
    ''' Writes one entry of SummerTeamList using the same Team_Input layout and steps as StoreTeam.
    ''' Only that shared structure and GetSummerTeam's matching field set keep summer-team records
    ''' readable.
    ''' </summary>
    Public Sub StoreSummerTeam(ByVal iIndex As Short)
        'Store Summer Team Record

        Dim Team As Team_Input
        Dim pTeam As clsTeam
        Dim z As Short, y As Short

        'Set local structure storage type to correct number values
        Team = Nothing
        Team.Initialize()

        'Pull data from memory to local structure
        pTeam = SummerTeamList.Item((iIndex))
        Team.AffilID = pTeam.AffilID
        Team.Arena = pTeam.GetArena
        Team.AvgAttend = pTeam.AvgAttend
        Team.AwayWins = pTeam.AwayWins
        Team.AwayLosses = pTeam.AwayLosses
        Team.BannerPath = pTeam.GetBannerPath
        Team.Capacity = pTeam.Capacity
        Team.CapStatus = pTeam.CapStatus
        Team.Cash = pTeam.Cash
        Team.CityID = pTeam.CityID
        Team.CityName = pTeam.GetCityName

        For z = 1 To 4
            Team.CoachID(z) = pTeam.GetCoachID((z))
            Team.CoachOffering(z) = pTeam.GetCoachOffering((z))
            Team.CoachOfferSalary(z) = pTeam.GetCoachOfferSalary((z))
            Team.CoachOfferYears(z) = pTeam.GetCoachOfferYears((z))
        Next z
        Team.ConferenceID = pTeam.ConferenceID
        Team.ConfWins = pTeam.ConfWins
        Team.ConfLosses = pTeam.ConfLosses
        ' Unlike StoreTeam, Country is not copied here, and OrigID and Overall are skipped further
        ' down as well. GetSummerTeam skips the same three fields.
        Team.CourtPath = pTeam.GetCourtPath
        Team.DivisionID = pTeam.DivisionID
        Team.DivWins = pTeam.DivWins
        Team.DivLosses = pTeam.DivLosses
        For z = 1 To 6
            Team.DraftPicks(z) = pTeam.GetDraftPicks((z))
        Next z
        Team.DraftRank = pTeam.DraftRank
        Team.EuroComp = pTeam.EuroComp
        Team.EuroGroup = pTeam.EuroGroup
        Team.ExecutiveSeats = pTeam.ExecutiveSeats
        Team.GamesPlayed = pTeam.GamesPlayed
        Team.GMID = pTeam.GMID
        Team.HomeWins = pTeam.HomeWins
        Team.HomeLosses = pTeam.HomeLosses
        Team.HumanOwned = pTeam.HumanOwned
        Team.LogoPath = pTeam.GetLogoPath
        Team.Losses = pTeam.Losses
        Team.NumInactive = pTeam.NumInactive
        Team.NumPlayers = pTeam.NumPlayers
        Team.OwnerPatience = pTeam.OwnerPatience
        Team.OwnerSpend = pTeam.OwnerSpend
        Team.OwnerWin = pTeam.OwnerWin
        Team.YearsOwned = pTeam.YearsOwned
        Team.OwnerName = pTeam.GetOwnerName()
        Team.OwnerPhoto = pTeam.GetOwnerPhotoPath
        Team.PlanSpend = pTeam.PlanSpend
        Team.PlanWin = pTeam.PlanWin
        Team.PlayoffLosses = pTeam.PlayoffLosses
        Team.PlayoffSeed = pTeam.PlayoffSeed
        Team.PlayoffWins = pTeam.PlayoffWins
        Team.PrimeColor = pTeam.PrimeColor
        Team.SecondColor = pTeam.SecondColor
        Team.HomeNoColor = pTeam.HomeNoColor
        Team.AwayNoColor = pTeam.AwayNoColor
        Team.AltNoColor = pTeam.AltNoColor
        Team.StillInPlayoffs = pTeam.StillInPlayoffs
        For z = 1 To 5
            Team.TC_Pos_Def(z) = pTeam.GetTC_Pos_Def((z))
            Team.TC_Pos_Hdl(z) = pTeam.GetTC_Pos_Hdl((z))
            Team.TC_Pos_Off(z) = pTeam.GetTC_Pos_Off((z))
            Team.TC_Pos_Pass(z) = pTeam.GetTC_Pos_Pass((z))
            Team.TC_Pos_Reb(z) = pTeam.GetTC_Pos_Reb((z))
        Next z
        Team.TC_Team_DefSet = pTeam.TC_Team_DefSet
        Team.TC_Team_Film = pTeam.TC_Team_Film
        Team.TC_Team_OffSet = pTeam.TC_Team_OffSet
        Team.TC_Team_Running = pTeam.TC_Team_Running
        Team.TC_Team_Scrimmage = pTeam.TC_Team_Scrimmage
        Team.TC_Team_Strategy = pTeam.TC_Team_Strategy
        Team.TeamAbbrev = pTeam.GetTeamAbbrev
        Team.TeamChampionships = pTeam.TeamChampionships
        Team.TeamFansPct = pTeam.TeamFansPct
        Team.TeamID = pTeam.TeamID
        Team.TeamLosses = pTeam.TeamLosses
        Team.TeamName = pTeam.GetTeamName
        Team.TeamPlayoffs = pTeam.TeamPlayoffs
        Team.TeamSalary = pTeam.TeamSalary
        Team.TeamWins = pTeam.TeamWins
        Team.TotalAttend = pTeam.TotalAttend
        Team.TotalCutSalary = pTeam.TotalCutSalary
        Team.UseCoachSetting = pTeam.UseCoachSetting
        Team.UsedLowException = pTeam.UsedLowException
        Team.UsedMidException = pTeam.UsedMidException
        Team.OfferedLowException = pTeam.OfferedLowException
        Team.OfferedMidException = pTeam.OfferedMidException
        Team.WinPct = pTeam.WinPct
        Team.Wins = pTeam.Wins
        Team.YearBuilt = pTeam.YearBuilt
        Team.HomeJerseyPath = pTeam.GetHomeJerseyPath
        Team.AwayJerseyPath = pTeam.GetAwayJerseyPath
        Team.AltJerseyPath = pTeam.GetAltJerseyPath
        Team.RetiredJerseyPath = pTeam.GetRetiredJerseyPath
        Team.JerseyFont = pTeam.GetJerseyFont

        For z = 1 To 120
            Team.vsTeamW(z) = pTeam.GetvsTeamW((z))
            Team.vsTeamL(z) = pTeam.GetvsTeamL((z))
        Next z

        For z = 1 To 20
            Team.CurrentPlayers(z) = pTeam.GetCurrentPlayers((z))
        Next z

        For z = 1 To 15
            Team.DepthChart(z) = pTeam.GetDepthChart((z))
        Next z

        For z = 1 To 5
            For y = 1 To 26
                Team.SubMatrix(z, y) = pTeam.GetSubMatrix((z), (y))
                Team.LockedMatrix(z, y) = pTeam.GetLockedMatrix((z), (y))
            Next y
        Next z

        For z = 1 To 10
            Team.Playbook(z) = pTeam.GetPlaybook((z))
        Next z

        For z = 1 To 50
            Team.Targets(z) = pTeam.GetTargets((z))
        Next z

        For z = 1 To 7
            Team.CutSalary(z) = pTeam.GetCutSalary((z))
        Next z

        pTeam = Nothing
        'Put local structure into open file
        FilePut(1, Team)
    End Sub

    ''' <summary>
    ''' Writes the three blocks for one team: 30 game, 30 season and 30 career record entries. Each
    ''' entry is a TeamRecord_Input holding 17 slots of first and last name, value, home, opponent,
    ''' team and year. The structure is reused for all 90 writes without being reset, which works
    ''' because every iteration overwrites ID and all 17 slots. GetTeamRecord reads the blocks in
    ''' the same order: game, season, career.
    ''' </summary>
    Public Sub StoreTeamRecord(ByVal iTeam As Short)
        'new clsTeamRecord routine

        Dim z As Short, y As Short
        Dim TeamRecord As TeamRecord_Input
        Dim pTeamRecord As clsTeamRecordInd

        'Set local structure storage type to correct number values
        TeamRecord = Nothing
        TeamRecord.Initialize()

        For z = 1 To 30
            ' ID is the owning team's TeamID, repeated in each of the 30 records. The reader
            ' assigns it from each record in turn.
            TeamRecord.ID = TeamGameRecordList.Item(iTeam).TeamID
            'Pull data from memory to local structure
            pTeamRecord = TeamGameRecordList.Item(iTeam).Item((z))
            For y = 1 To 17
                TeamRecord.FirstName(y) = pTeamRecord.BinaryGetFName((y))
                TeamRecord.LastName(y) = pTeamRecord.BinaryGetLName((y))
                TeamRecord.dValue(y) = pTeamRecord.BinaryGetValue((y))
                TeamRecord.iHome(y) = pTeamRecord.BinaryGetHome((y))
                TeamRecord.iOpp(y) = pTeamRecord.BinaryGetOpp((y))
                TeamRecord.iTeam(y) = pTeamRecord.BinaryGetTeam((y))
                TeamRecord.iYear(y) = pTeamRecord.BinaryGetYear((y))
            Next y
            'Put local structure into open file
            FilePut(1, TeamRecord)
            pTeamRecord = Nothing
        Next z

        ' The season block follows the game block directly. Its records are indistinguishable from
        ' game records except by their position in the file.
        For z = 1 To 30
            TeamRecord.ID = TeamSeasonRecordList.Item(iTeam).TeamID
            'Pull data from memory to local structure
            pTeamRecord = TeamSeasonRecordList.Item(iTeam).Item((z))
            For y = 1 To 17
                TeamRecord.FirstName(y) = pTeamRecord.BinaryGetFName((y))
                TeamRecord.LastName(y) = pTeamRecord.BinaryGetLName((y))
                TeamRecord.dValue(y) = pTeamRecord.BinaryGetValue((y))
                TeamRecord.iHome(y) = pTeamRecord.BinaryGetHome((y))
                TeamRecord.iOpp(y) = pTeamRecord.BinaryGetOpp((y))
                TeamRecord.iTeam(y) = pTeamRecord.BinaryGetTeam((y))
                TeamRecord.iYear(y) = pTeamRecord.BinaryGetYear((y))
            Next y
            'Put local structure into open file
            FilePut(1, TeamRecord)
            pTeamRecord = Nothing
        Next z

        ' The career block comes last. It completes the 90 records that GetTeamRecord expects for
        ' this team.
        For z = 1 To 30
            TeamRecord.ID = TeamCareerRecordList.Item(iTeam).TeamID
            'Pull data from memory to local structure
            pTeamRecord = TeamCareerRecordList.Item(iTeam).Item((z))
            For y = 1 To 17
                TeamRecord.FirstName(y) = pTeamRecord.BinaryGetFName((y))
                TeamRecord.LastName(y) = pTeamRecord.BinaryGetLName((y))
                TeamRecord.dValue(y) = pTeamRecord.BinaryGetValue((y))
                TeamRecord.iHome(y) = pTeamRecord.BinaryGetHome((y))
                TeamRecord.iOpp(y) = pTeamRecord.BinaryGetOpp((y))
                TeamRecord.iTeam(y) = pTeamRecord.BinaryGetTeam((y))
                TeamRecord.iYear(y) = pTeamRecord.BinaryGetYear((y))
            Next y
            'Put local structure into open file
            FilePut(1, TeamRecord)
            pTeamRecord = Nothing
        Next z

    End Sub

    ''' <summary>
    ''' Uses the same three-block layout as StoreTeamRecord, but drawn from the league-wide record
    ''' lists at position iLeague. StoreBinary calls it only for positions 1 to 3.
    ''' </summary>
    Public Sub StoreLeagueRecord(ByVal iLeague As Short)
        'new clsTeamRecord routine for league records

        Dim z As Short, y As Short
        Dim TeamRecord As TeamRecord_Input
        Dim pTeamRecord As clsTeamRecordInd

        'Set local structure storage type to correct number values
        TeamRecord = Nothing
        TeamRecord.Initialize()

        For z = 1 To 30
            ' ID here comes from the league list entry's TeamID. GetLeagueRecord stores it back in
            ' the same property.
            TeamRecord.ID = LeagueGameRecordList.Item(iLeague).TeamID
            'Pull data from memory to local structure
            pTeamRecord = LeagueGameRecordList.Item(iLeague).Item((z))
            For y = 1 To 17
                TeamRecord.FirstName(y) = pTeamRecord.BinaryGetFName((y))
                TeamRecord.LastName(y) = pTeamRecord.BinaryGetLName((y))
                TeamRecord.dValue(y) = pTeamRecord.BinaryGetValue((y))
                TeamRecord.iHome(y) = pTeamRecord.BinaryGetHome((y))
                TeamRecord.iOpp(y) = pTeamRecord.BinaryGetOpp((y))
                TeamRecord.iTeam(y) = pTeamRecord.BinaryGetTeam((y))
                TeamRecord.iYear(y) = pTeamRecord.BinaryGetYear((y))
            Next y
            'Put local structure into open file
            FilePut(1, TeamRecord)
            pTeamRecord = Nothing
        Next z

        For z = 1 To 30
            TeamRecord.ID = LeagueSeasonRecordList.Item(iLeague).TeamID
            'Pull data from memory to local structure
            pTeamRecord = LeagueSeasonRecordList.Item(iLeague).Item((z))
            For y = 1 To 17
                TeamRecord.FirstName(y) = pTeamRecord.BinaryGetFName((y))
                TeamRecord.LastName(y) = pTeamRecord.BinaryGetLName((y))
                TeamRecord.dValue(y) = pTeamRecord.BinaryGetValue((y))
                TeamRecord.iHome(y) = pTeamRecord.BinaryGetHome((y))
                TeamRecord.iOpp(y) = pTeamRecord.BinaryGetOpp((y))
                TeamRecord.iTeam(y) = pTeamRecord.BinaryGetTeam((y))
                TeamRecord.iYear(y) = pTeamRecord.BinaryGetYear((y))
            Next y
            'Put local structure into open file
            FilePut(1, TeamRecord)
            pTeamRecord = Nothing
        Next z

        For z = 1 To 30
            TeamRecord.ID = LeagueCareerRecordList.Item(iLeague).TeamID
            'Pull data from memory to local structure
            pTeamRecord = LeagueCareerRecordList.Item(iLeague).Item((z))
            For y = 1 To 17
                TeamRecord.FirstName(y) = pTeamRecord.BinaryGetFName((y))
                TeamRecord.LastName(y) = pTeamRecord.BinaryGetLName((y))
                TeamRecord.dValue(y) = pTeamRecord.BinaryGetValue((y))
                TeamRecord.iHome(y) = pTeamRecord.BinaryGetHome((y))
                TeamRecord.iOpp(y) = pTeamRecord.BinaryGetOpp((y))
                TeamRecord.iTeam(y) = pTeamRecord.BinaryGetTeam((y))
                TeamRecord.iYear(y) = pTeamRecord.BinaryGetYear((y))
            Next y
            'Put local structure into open file
            FilePut(1, TeamRecord)
            pTeamRecord = Nothing
        Next z

    End Sub

    ''' <summary>
    ''' Copies one season stat line from CurrentStatsList into Stat_Input, 50 fields in all. The
    ''' same copy is repeated in StorePlayoffStats and StoreDLeagueStats, and GetCurrentStats,
    ''' GetPlayoffStats and GetDLeagueStats read the lines back. A field added to clsStat therefore
    ''' has to be added to Stat_Input and to all six routines, or it is lost on save and load.
    ''' </summary>
    Public Sub StoreCurrentStats(ByVal iIndex As Short)
        'Store current stats record
        Dim Stat As Stat_Input
        Dim pStat As clsStat

        'Set local structure storage type to correct number values
        Stat = Nothing

        'Pull data from memory to local structure
        pStat = CurrentStatsList.Item((iIndex))
        Stat.APG = pStat.APG
        Stat.Assists = pStat.Assists
        Stat.Blocks = pStat.Blocks
        Stat.BPG = pStat.BPG
        Stat.DoubleDoubles = pStat.DoubleDoubles
        Stat.DQ = pStat.DQ
        Stat.DRebs = pStat.DRebs
        Stat.DRPG = pStat.dRPG
        Stat.FG3PA = pStat.FG3PA
        Stat.FG3PM = pStat.FG3PM
        Stat.FG3PPct = pStat.FG3PPct
        Stat.FGA = pStat.FGA
        Stat.FGM = pStat.FGM
        Stat.FGPct = pStat.FGPct
        Stat.FTA = pStat.FTA
        Stat.FTM = pStat.FTM
        Stat.FTPct = pStat.FTPct
        Stat.G = pStat.G
        Stat.GS = pStat.GS
        Stat.Minutes = pStat.Minutes
        Stat.MPG = pStat.MPG
        Stat.ORebs = pStat.ORebs
        Stat.ORPG = pStat.ORPG
        Stat.PlayerID = pStat.PlayerID
        Stat.Points = pStat.Points
        Stat.PPG = pStat.PPG
        Stat.RPG = pStat.RPG
        Stat.SeasonID = pStat.SeasonID
        Stat.SPG = pStat.SPG
        Stat.Steals = pStat.Steals
        ' Team is read through GetTeam here and restored with SetTeam on load, like the other
        ' string fields in these records.
        Stat.Team = pStat.GetTeam
        Stat.TOPG = pStat.TOPG
        Stat.TripleDoubles = pStat.TripleDoubles
        Stat.Turnovers = pStat.Turnovers
        Stat.Ejections = pStat.Ejections
        Stat.Fouls = pStat.Fouls
        Stat.FGIA = pStat.FGIA
        Stat.FGIM = pStat.FGIM
        Stat.FGJA = pStat.FGJA
        Stat.FGJM = pStat.FGJM
        Stat.Touches = pStat.Touches
        Stat.OnFloor = pStat.OnFloor
        Stat.OffFloor = pStat.OffFloor
        'Next 7 fields are GameStat derived Four Factor cumulants
        Stat.DrivesFaced = pStat.DrivesFaced
        Stat.DrivesStopped = pStat.DrivesStopped
        Stat.ShotsFaced = pStat.ShotsFaced
        Stat.PointsAllowed = pStat.PointsAllowed
        Stat.TOForced = pStat.TOForced
        Stat.Charges = pStat.Charges
        Stat.Techs = pStat.Techs

        pStat = Nothing

        'Put local structure into open file
        FilePut(1, Stat)
    End Sub

    ''' <summary>
    ''' Performs the same 50-field copy as StoreCurrentStats, but from PlayoffStatsList. StoreBinary
    ''' writes this section third, after the current and D-League stats sections.
    ''' </summary>
    Public Sub StorePlayoffStats(ByVal iIndex As Short)
        'Store playoffs stats record
        Dim Stat As Stat_Input
        Dim pStat As clsStat

        'Set local structure storage type to correct number values
        Stat = Nothing

        'Pull data from memory to local structure
        pStat = PlayoffStatsList.Item((iIndex))
        Stat.APG = pStat.APG
        Stat.Assists = pStat.Assists
        Stat.Blocks = pStat.Blocks
        Stat.BPG = pStat.BPG
        Stat.DoubleDoubles = pStat.DoubleDoubles
        Stat.DQ = pStat.DQ
        Stat.DRebs = pStat.DRebs
        Stat.DRPG = pStat.dRPG
        Stat.FG3PA = pStat.FG3PA
        Stat.FG3PM = pStat.FG3PM
        Stat.FG3PPct = pStat.FG3PPct
        Stat.FGA = pStat.FGA
        Stat.FGM = pStat.FGM
        Stat.FGPct = pStat.FGPct
        Stat.FTA = pStat.FTA
        Stat.FTM = pStat.FTM
        Stat.FTPct = pStat.FTPct
        Stat.G = pStat.G
        Stat.GS = pStat.GS
        Stat.Minutes = pStat.Minutes
        Stat.MPG = pStat.MPG
        Stat.ORebs = pStat.ORebs
        Stat.ORPG = pStat.ORPG
        Stat.PlayerID = pStat.PlayerID
        Stat.Points = pStat.Points
        Stat.PPG = pStat.PPG
        Stat.RPG = pStat.RPG
        Stat.SeasonID = pStat.SeasonID
        Stat.SPG = pStat.SPG
        Stat.Steals = pStat.Steals
        Stat.Team = pStat.GetTeam
        Stat.TOPG = pStat.TOPG
        Stat.TripleDoubles = pStat.TripleDoubles
        Stat.Turnovers = pStat.Turnovers
        Stat.Ejections = pStat.Ejections
        Stat.Fouls = pStat.Fouls
        Stat.FGIA = pStat.FGIA
        Stat.FGIM = pStat.FGIM
        Stat.FGJA = pStat.FGJA
        Stat.FGJM = pStat.FGJM
        Stat.Touches = pStat.Touches
        Stat.OnFloor = pStat.OnFloor
        Stat.OffFloor = pStat.OffFloor
        'Next 7 fields are GameStat derived Four Factor cumulants
        Stat.DrivesFaced = pStat.DrivesFaced
        Stat.DrivesStopped = pStat.DrivesStopped
        Stat.ShotsFaced = pStat.ShotsFaced
        Stat.PointsAllowed = pStat.PointsAllowed
        Stat.TOForced = pStat.TOForced
        Stat.Charges = pStat.Charges
        Stat.Techs = pStat.Techs

        pStat = Nothing

        'Put local structure into open file
        FilePut(1, Stat)
    End Sub

    ''' <summary>
    ''' Writes one team's own totals and its opponents' totals from TeamStatsList. GetBinary reads
    ''' Config.iTeams of these, so the entry count has to match TeamList's.
    ''' </summary>
    Public Sub StoreTeamStats(ByVal iIndex As Short)
        'Store Team Stats record
        Dim TeamStat As TeamStat_Input
        Dim pTeamStat As clsTeamStat

        'Set local structure storage type to correct number values
        TeamStat = Nothing

        'Pull data from memory to local structure
        pTeamStat = TeamStatsList.Item((iIndex))
        TeamStat.OpponentAssists = pTeamStat.OpponentAssists
        TeamStat.OpponentBlocks = pTeamStat.OpponentBlocks
        TeamStat.OpponentFG3PA = pTeamStat.OpponentFG3PA
        TeamStat.OpponentFG3PM = pTeamStat.OpponentFG3PM
        TeamStat.OpponentFGA = pTeamStat.OpponentFGA
        TeamStat.OpponentFGM = pTeamStat.OpponentFGM
        TeamStat.OpponentFTA = pTeamStat.OpponentFTA
        TeamStat.OpponentFTM = pTeamStat.OpponentFTM
        TeamStat.OpponentPoints = pTeamStat.OpponentPoints
        TeamStat.OpponentRebounds = pTeamStat.OpponentRebounds
        TeamStat.OpponentSteals = pTeamStat.OpponentSteals
        TeamStat.OpponentTurnovers = pTeamStat.OpponentTurnovers
        TeamStat.TeamAssists = pTeamStat.TeamAssists
        TeamStat.TeamBlocks = pTeamStat.TeamBlocks
        TeamStat.TeamFG3PA = pTeamStat.TeamFG3PA
        TeamStat.TeamFG3PM = pTeamStat.TeamFG3PM
        TeamStat.TeamFGA = pTeamStat.TeamFGA
        TeamStat.TeamFGM = pTeamStat.TeamFGM
        TeamStat.TeamFTA = pTeamStat.TeamFTA
        TeamStat.TeamFTM = pTeamStat.TeamFTM
        TeamStat.TeamG = pTeamStat.TeamG
        ' TeamID and the name are stored with the totals. On load, entries are matched to teams
        ' only by these values and by their order in the list.
        TeamStat.TeamID = pTeamStat.TeamID
        TeamStat.TeamName = pTeamStat.GetTeamName
        TeamStat.TeamPoints = pTeamStat.TeamPoints
        TeamStat.TeamRebounds = pTeamStat.TeamRebounds
        TeamStat.TeamSteals = pTeamStat.TeamSteals
        TeamStat.TeamTurnovers = pTeamStat.TeamTurnovers
        pTeamStat = Nothing

        'Put local structure into open file
        FilePut(1, TeamStat)
    End Sub

    ''' <summary>
    ''' Writes one game line for a player. StorePlayer passes each object from the player's game
    ''' list directly, not an index into a global list. GameID, Opponent and Team are read through
    ''' getters, and GetPlayerGameStats restores them through setters.
    ''' </summary>
    Public Sub StorePlayerGameStats(ByVal oGameStat As clsGameStat)
        'Store GameStat record

        Dim GameStat As GameStat_Input
        Dim pGameStat As clsGameStat

        'Set local structure storage type to correct number values
        GameStat = Nothing

        'Pull data from the passed in game stat to local structure
        pGameStat = oGameStat
        GameStat.Assists = pGameStat.Assists
        GameStat.Blocks = pGameStat.Blocks
        GameStat.GameDate = pGameStat.GameDate
        GameStat.DRebs = pGameStat.DRebs
        GameStat.FG3PA = pGameStat.FG3PA
        GameStat.FG3PM = pGameStat.FG3PM
        GameStat.FGA = pGameStat.FGA
        GameStat.FGM = pGameStat.FGM
        GameStat.Fouls = pGameStat.Fouls
        GameStat.FTA = pGameStat.FTA
        GameStat.FTM = pGameStat.FTM
        GameStat.GameID = pGameStat.GetGameID
        GameStat.HomeID = pGameStat.HomeID
        GameStat.Minutes = pGameStat.Minutes
        GameStat.Opponent = pGameStat.GetOpponent
        GameStat.OpponentID = pGameStat.OpponentID
        GameStat.ORebs = pGameStat.ORebs
        GameStat.PlayerID = pGameStat.PlayerID
        GameStat.Points = pGameStat.Points
        GameStat.Position = pGameStat.Position
        GameStat.Rookie = pGameStat.Rookie
        GameStat.Starter = pGameStat.Starter
        GameStat.StartingPosition = pGameStat.StartingPosition
        GameStat.Steals = pGameStat.Steals
        GameStat.Team = pGameStat.GetTeam
        GameStat.TeamID = pGameStat.TeamID
        GameStat.Turnovers = pGameStat.Turnovers
        GameStat.VisitorID = pGameStat.VisitorID

        pGameStat = Nothing

        'Put local structure into open file
        FilePut(1, GameStat)

    End Sub

    ''' <summary>
    ''' Performs the same field copy as StoreCurrentStats, but from DLeagueStatsList. StoreBinary
    ''' writes this section between the current and playoff stats sections.
    ''' </summary>
    Public Sub StoreDLeagueStats(ByVal iIndex As Short)
        'store DLeague stats

        Dim Stat As Stat_Input
        Dim pStat As clsStat

        'Set local structure storage type to correct number values
        Stat = Nothing

        'Pull data from memory to local structure
        pStat = DLeagueStatsList.Item((iIndex))
        Stat.APG = pStat.APG
        Stat.Assists = pStat.Assists
        Stat.Blocks = pStat.Blocks
        Stat.BPG = pStat.BPG
        Stat.DoubleDoubles = pStat.DoubleDoubles
        Stat.DQ = pStat.DQ
        Stat.DRebs = pStat.DRebs
        Stat.DRPG = pStat.dRPG
        Stat.FG3PA = pStat.FG3PA
        Stat.FG3PM = pStat.FG3PM
        Stat.FG3PPct = pStat.FG3PPct
        Stat.FGA = pStat.FGA
        Stat.FGM = pStat.FGM
        Stat.FGPct = pStat.FGPct
        Stat.FTA = pStat.FTA
        Stat.FTM = pStat.FTM
        Stat.FTPct = pStat.FTPct
        Stat.G = pStat.G
        Stat.GS = pStat.GS
        Stat.Minutes = pStat.Minutes
        Stat.MPG = pStat.MPG
        Stat.ORebs = pStat.ORebs
        Stat.ORPG = pStat.ORPG
        Stat.PlayerID = pStat.PlayerID
        Stat.Points = pStat.Points
        Stat.PPG = pStat.PPG
        Stat.RPG = pStat.RPG
        Stat.SeasonID = pStat.SeasonID
        Stat.SPG = pStat.SPG
        Stat.Steals = pStat.Steals
        Stat.Team = pStat.GetTeam
        Stat.TOPG = pStat.TOPG
        Stat.TripleDoubles = pStat.TripleDoubles
        Stat.Turnovers = pStat.Turnovers
        Stat.Ejections = pStat.Ejections
        Stat.Fouls = pStat.Fouls
        Stat.FGIA = pStat.FGIA
        Stat.FGIM = pStat.FGIM
        Stat.FGJA = pStat.FGJA
        Stat.FGJM = pStat.FGJM
        Stat.Touches = pStat.Touches
        Stat.OnFloor = pStat.OnFloor
        Stat.OffFloor = pStat.OffFloor
        'Next 7 fields are GameStat derived Four Factor cumulants
        Stat.DrivesFaced = pStat.DrivesFaced
        Stat.DrivesStopped = pStat.DrivesStopped
        Stat.ShotsFaced = pStat.ShotsFaced
        Stat.PointsAllowed = pStat.PointsAllowed
        Stat.TOForced = pStat.TOForced
        Stat.Charges = pStat.Charges
        Stat.Techs = pStat.Techs

        pStat = Nothing

        'Put local structure into open file
        FilePut(1, Stat)

    End Sub

    ''' <summary>
    ''' Writes one injury definition: its id, name, code, maximum time and nine effect values, all
    ''' copied without conversion. GetInjuryList restores the same thirteen fields.
    ''' </summary>
    Public Sub StoreInjuryList(ByVal iIndex As Short)
        'Store injury list record
        Dim Injury As Injury_Input
        Dim pInjury As clsInjury

        'Set local structure storage type to correct number values
        Injury = Nothing

        'Pull data from memory to local structure
        pInjury = InjuryList.Item((iIndex))
        Injury.InjuryID = pInjury.InjuryID
        Injury.InjuryName = pInjury.GetInjuryName
        Injury.InjuryCode = pInjury.InjuryCode
        Injury.MaxTime = pInjury.MaxTime
        Injury.EffBlocking = pInjury.EffBlocking
        Injury.EffDefense = pInjury.EffDefense
        Injury.EffEndurance = pInjury.EffEndurance
        Injury.EffHandling = pInjury.EffHandling
        Injury.EffPassing = pInjury.EffPassing
        Injury.EffRebounding = pInjury.EffRebounding
        Injury.EffScoring = pInjury.EffScoring
        Injury.EffShooting = pInjury.EffShooting
        Injury.EffStealing = pInjury.EffStealing

        pInjury = Nothing
        'Put local structure into open file
        FilePut(1, Injury)
    End Sub

    ''' <summary>
    ''' Writes game j of day slot i. The record holds both sides' quarter, overtime and final
    ''' scores, the high-stat values with their players, 16-slot per-side arrays and game-flow
    ''' figures. GetSchedule receives the slot from its caller and appends to that slot's list, so
    ''' games come back in the order written.
    ''' </summary>
    Public Sub StoreSchedule(ByVal i As Short, ByVal j As Short)
        'Store schedule record

        Dim Schedule As Schedule_Input
        Dim pSchedule As clsSchedule
        Dim z As Short

        'Set local structure storage type to correct number values
        Schedule = Nothing
        Schedule.Initialize()

        'Pull data from memory to local structure
        pSchedule = ScheduleList((i)).Item((j))
        ' The game is fetched by position within the slot. j runs from 1 to that slot's count in
        ' StoreBinary.
        Schedule.Attendance = pSchedule.Attendance
        Schedule.GameDate = pSchedule.GameDate
        Schedule.GameNo = pSchedule.GameNo
        Schedule.Home = pSchedule.Home
        Schedule.HomeHighAssists = pSchedule.HomeHighAssists
        Schedule.HomeHighAssistsPlayer = pSchedule.HomeHighAssistsPlayer
        Schedule.HomeHighPoints = pSchedule.HomeHighPoints
        Schedule.HomeHighPointsPlayer = pSchedule.HomeHighPointsPlayer
        Schedule.HomeHighRebounds = pSchedule.HomeHighRebounds
        Schedule.HomeHighReboundsPlayer = pSchedule.HomeHighReboundsPlayer
        ' HomeInc and VisitorInc have 16 slots each, read back by GetSchedule over the same range.
        For z = 1 To 16
            Schedule.HomeInc(z) = pSchedule.GetHomeInc((z))
        Next z
        Schedule.HomeQ1 = pSchedule.HomeQ1
        Schedule.HomeQ2 = pSchedule.HomeQ2
        Schedule.HomeQ3 = pSchedule.HomeQ3
        Schedule.HomeQ4 = pSchedule.HomeQ4
        Schedule.HomeQOT = pSchedule.HomeQOT
        Schedule.HomeScore = pSchedule.HomeScore
        Schedule.POTG = pSchedule.POTG
        Schedule.PlayWatch = pSchedule.PlayWatch
        Schedule.Promotion = pSchedule.Promotion
        Schedule.Visitor = pSchedule.Visitor
        Schedule.VisitorHighAssists = pSchedule.VisitorHighAssists
        Schedule.VisitorHighAssistsPlayer = pSchedule.VisitorHighAssistsPlayer
        Schedule.VisitorHighPoints = pSchedule.VisitorHighPoints
        Schedule.VisitorHighPointsPlayer = pSchedule.VisitorHighPointsPlayer
        Schedule.VisitorHighRebounds = pSchedule.VisitorHighRebounds
        Schedule.VisitorHighReboundsPlayer = pSchedule.VisitorHighReboundsPlayer
        For z = 1 To 16
            Schedule.VisitorInc(z) = pSchedule.GetVisitorInc((z))
        Next z
        Schedule.VisitorQ1 = pSchedule.VisitorQ1
        Schedule.VisitorQ2 = pSchedule.VisitorQ2
        Schedule.VisitorQ3 = pSchedule.VisitorQ3
        Schedule.VisitorQ4 = pSchedule.VisitorQ4
        Schedule.VisitorQOT = pSchedule.VisitorQOT
        Schedule.VisitorScore = pSchedule.VisitorScore
        Schedule.LeadChanges = pSchedule.LeadChanges
        Schedule.Ties = pSchedule.Ties
        Schedule.HomePointsInPaint = pSchedule.HomePointsInPaint
        Schedule.HomeSecondChancePoints = pSchedule.HomeSecondChancePoints
        Schedule.HomeFastBreakPoints = pSchedule.HomeFastBreakPoints
        Schedule.HomeBiggestLead = pSchedule.HomeBiggestLead
        Schedule.VisitorPointsInPaint = pSchedule.VisitorPointsInPaint
        Schedule.VisitorSecondChancePoints = pSchedule.VisitorSecondChancePoints
        Schedule.VisitorFastBreakPoints = pSchedule.VisitorFastBreakPoints
        Schedule.VisitorBiggestLead = pSchedule.VisitorBiggestLead

        pSchedule = Nothing

        'Put local structure into open file
        FilePut(1, Schedule)
    End Sub

    ''' <summary>
    ''' Writes one transaction line: its action text, date, season and team.
    ''' </summary>
    Public Sub StoreTransaction(ByVal iIndex As Short)
        'Store transaction record
        Dim Transaction As Transaction_Input
        Dim pTransaction As clsTransaction

        'Set local structure storage type to correct number values
        Transaction = Nothing

        'Pull data from memory to local structure
        pTransaction = TransactionList.Item((iIndex))
        ' The action text goes through GetAction here and SetAction on load.
        Transaction.Action = pTransaction.GetAction()
        Transaction.GameDate = pTransaction.GameDate
        Transaction.Season = pTransaction.Season
        Transaction.TeamID = pTransaction.TeamID

        pTransaction = Nothing

        'Put local structure into open file
        FilePut(1, Transaction)
    End Sub

    ''' <summary>
    ''' Writes one suggestion with its seven fields. GetSuggestions restores them in the same form.
    ''' </summary>
    Public Sub StoreSuggestion(ByVal iIndex As Short)
        'Store suggestion record
        Dim Suggestion As Suggestion_Input
        Dim pSuggestion As clsSuggestion

        'Set local structure storage type to correct number values
        Suggestion = Nothing

        'Pull data from memory to local structure
        pSuggestion = SuggestionList.Item((iIndex))
        Suggestion.Length = pSuggestion.Length
        Suggestion.Player = pSuggestion.Player
        Suggestion.SuggestedBy = pSuggestion.SuggestedBy
        Suggestion.SuggestedTo = pSuggestion.SuggestedTo
        Suggestion.SuggestionID = pSuggestion.SuggestionID
        Suggestion.TeamID = pSuggestion.TeamID
        Suggestion.TimeExpired = pSuggestion.TimeExpired

        pSuggestion = Nothing

        'Put local structure into open file
        FilePut(1, Suggestion)
    End Sub

    ''' <summary>
    ''' Writes one play: its id, name, stage count and ten stages, each with an action, a target and
    ''' five locations, for 50 location values per play. Location is indexed with y from 1 to 5
    ''' inside z from 1 to 10, and GetPlay uses the same index order.
    ''' </summary>
    Public Sub StorePlay(ByVal iIndex As Short)
        'Store play record

        Dim y As Short, z As Short
        Dim Play As Play_Input
        Dim pPlay As clsPlay

        'Set local structure storage type to correct number values
        Play = Nothing
        Play.Initialize()

        'Pull data from memory to local structure
        pPlay = PlayList.Item((iIndex))
        Play.PlayID = pPlay.PlayID
        Play.PlayName = pPlay.GetPlayName
        ' TotalStages is stored as given. All ten stage slots are written whatever its value.
        Play.TotalStages = pPlay.TotalStages
        For z = 1 To 10
            Play.Action(z) = pPlay.GetAction((z))
            Play.Target(z) = pPlay.GetTarget((z))
            ' The first index of Location is the inner 1-to-5 loop, so the indices must not be
            ' swapped when this is changed.
            For y = 1 To 5
                Play.Location(y, z) = pPlay.GetLocation((y), (z))
            Next y
        Next z
        pPlay = Nothing

        'Put local structure into open file
        FilePut(1, Play)
    End Sub

    ''' <summary>
    ''' Writes one city: its id, name and population.
    ''' </summary>
    Public Sub StoreCity(ByVal iIndex As Short)
        'Store city record
        Dim City As City_Input
        Dim pCity As clsCity

        'Set local structure storage type to correct number values
        City = Nothing

        'Pull data from memory to local structure
        pCity = CityList.Item((iIndex))
        ' CityID is saved as stored. GetCity restores the same id rather than renumbering.
        City.CityID = pCity.CityID
        City.CityName = pCity.GetCityName
        City.CityPop = pCity.CityPop

        pCity = Nothing

        'Put local structure into open file
        FilePut(1, City)

    End Sub

    ''' <summary>
    ''' Writes one college with its name, nickname, abbreviation, logo, prestige and draft tallies.
    ''' </summary>
    Public Sub StoreCollege(ByVal iIndex As Short)
        'Store college record
        Dim College As College_Input
        Dim pColleges As clsCollege

        'Set local structure storage type to correct number values
        College = Nothing

        'Pull data from memory to local structure
        pColleges = CollegeList.Item((iIndex))
        ' The string fields go through Get accessors here and Set methods in GetCollege.
        College.Abbrev = pColleges.GetAbbrev
        College.CollegeID = pColleges.CollegeID
        College.CollegeLogo = pColleges.GetCollegeLogo
        College.CollegeName = pColleges.GetCollegeName
        College.NickName = pColleges.GetNickName
        College.Prestige = pColleges.Prestige
        College.NumDrafted = pColleges.NumDrafted
        College.HighestDrafted = pColleges.HighestDrafted
        College.NumFirstPicks = pColleges.NumFirstPicks
        College.NumTopFivePicks = pColleges.NumTopFivePicks

        pColleges = Nothing
        'Put local structure into open file
        FilePut(1, College)

    End Sub

    ''' <summary>
    ''' Countries are stored in the college layout, so the draft tallies and nickname are written
    ''' for each country too. GetCountry reads them back into clsCollege objects in CountryList.
    ''' </summary>
    Public Sub StoreCountry(ByVal iIndex As Short)
        'Store country record
        Dim College As College_Input
        Dim pColleges As clsCollege

        'Set local structure storage type to correct number values
        College = Nothing

        'Pull data from memory to local structure
        pColleges = CountryList.Item((iIndex))
        ' The field-by-field copy is identical to StoreCollege; only the source list differs.
        College.Abbrev = pColleges.GetAbbrev
        College.CollegeID = pColleges.CollegeID
        College.CollegeLogo = pColleges.GetCollegeLogo
        College.CollegeName = pColleges.GetCollegeName
        College.NickName = pColleges.GetNickName
        College.Prestige = pColleges.Prestige
        College.NumDrafted = pColleges.NumDrafted
        College.HighestDrafted = pColleges.HighestDrafted
        College.NumFirstPicks = pColleges.NumFirstPicks
        College.NumTopFivePicks = pColleges.NumTopFivePicks

        pColleges = Nothing

        'Put local structure into open file
        FilePut(1, College)

    End Sub

    ''' <summary>
    ''' Writes one award entry: its award text, month, week, season, player id and the player and
    ''' team names.
    ''' </summary>
    Public Sub StoreAward(ByVal iIndex As Short)
        'Store award record
        Dim Award As Award_Input
        Dim pAward As clsAward

        'Set local structure storage type to correct number values
        Award = Nothing

        'Pull data from memory to local structure
        pAward = AwardList.Item((iIndex))
        ' Award, PlayerName and TeamName are strings read through getters, and GetAward restores
        ' them through setters.
        Award.Award = pAward.GetAward
        Award.Month = pAward.Month
        Award.PlayerID = pAward.PlayerID
        Award.PlayerName = pAward.GetPlayerName
        Award.Season = pAward.Season
        Award.TeamName = pAward.GetTeamName
        Award.Week = pAward.Week

        pAward = Nothing

        'Put local structure into open file
        FilePut(1, Award)

    End Sub

    ''' <summary>
    ''' Writes the single League_Input from the global League object. Besides the plain settings, it
    ''' copies strings through getters and several arrays with mixed bounds. These are conference
    ''' and division names 1 to 11, league names and logos 1 to 3, save names 0 to 3, champion names
    ''' 1 to 4, league minimums and maximums 0 to 10, and Rookie 0 to 32. GetLeague restores the
    ''' same ranges.
    ''' </summary>
    Public Sub StoreLeague()
        'Store league record

        Dim z As Short
        Dim LocLeague As League_Input
        Dim pLeague As clsLeague

        'Set local structure storage type to correct number values
        LocLeague = Nothing
        LocLeague.Initialize()

        'Pull data from memory to local structure
        pLeague = League
        ' The running totals come first in the record. GetLeague restores them directly onto the
        ' existing League object.
        LocLeague.TotalOIDs = pLeague.TotalOIDs
        LocLeague.TotalPIDs = pLeague.TotalPIDs
        LocLeague.TotalGames = pLeague.TotalGames
        LocLeague.ConsecutivePicksRule = pLeague.ConsecutivePicksRule
        LocLeague.GameDate = pLeague.GameDate
        LocLeague.TeamLoaded = pLeague.TeamLoaded
        LocLeague.LeagueLoaded = pLeague.LeagueLoaded
        LocLeague.LocalMode = pLeague.LocalMode
        LocLeague.IgnoreForeign = pLeague.IgnoreForeign
        LocLeague.InitialDraft = pLeague.InitialDraft
        LocLeague.LuxuryCap = pLeague.LuxuryCap
        LocLeague.NinetyDayRule = pLeague.NinetyDayRule
        LocLeague.NumDivisions = pLeague.NumDivisions
        LocLeague.NumTeams = pLeague.NumTeams
        LocLeague.FinanceModel = pLeague.FinanceModel
        LocLeague.PlayoffType = pLeague.GetPlayoffType
        LocLeague.SalaryCap = pLeague.SalaryCap
        LocLeague.SeasonID = pLeague.SeasonID
        LocLeague.SixtyDayRule = pLeague.SixtyDayRule
        LocLeague.ThirtyDayRule = pLeague.ThirtyDayRule
        LocLeague.UseOutsideRookies = pLeague.UseOutsideRookies
        LocLeague.SimReminder = pLeague.SimReminder
        LocLeague.StopOnInjury = pLeague.StopOnInjury
        LocLeague.StopOnEmail = pLeague.StopOnEmail
        LocLeague.AutoSave = pLeague.AutoSave
        LocLeague.OutputPBP = pLeague.OutputPBP
        LocLeague.AutoDepth = pLeague.AutoDepth
        LocLeague.AutoManage = pLeague.AutoManage
        LocLeague.AutoOffseason = pLeague.AutoOffseason
        LocLeague.UseForeign = pLeague.UseForeign
        LocLeague.UseHighSchool = pLeague.UseHighSchool
        LocLeague.IsMPLeague = pLeague.IsMPLeague
        LocLeague.ThreePointDone = pLeague.ThreePointDone
        LocLeague.DunkDone = pLeague.DunkDone
        LocLeague.RookieGameDone = pLeague.RookieGameDone
        LocLeague.ASGDone = pLeague.ASGDone
        LocLeague.DisplayMode = pLeague.DisplayMode
        LocLeague.LastHTML = pLeague.LastHTML
        LocLeague.CanBeFired = pLeague.CanBeFired
        LocLeague.NoRatings = pLeague.NoRatings
        LocLeague.FTPPassword = pLeague.GetFTPPassword
        LocLeague.FTPSite = pLeague.GetFTPSite
        LocLeague.FTPUser = pLeague.GetFTPUser
        LocLeague.BannerPath = pLeague.GetBannerPath
        LocLeague.CourtPath = pLeague.GetCourtPath
        LocLeague.LogoPath = pLeague.GetLogoPath
        LocLeague.PhotoPath = pLeague.GetPhotoPath
        LocLeague.NonPlayerPhotoPath = pLeague.GetNonPlayerPhotoPath
        LocLeague.OwnerPhotoPath = pLeague.GetOwnerPhotoPath
        LocLeague.JerseyPath = pLeague.GetJerseyPath
        LocLeague.LeaguePassword = pLeague.GetLeaguePassword

        For z = 1 To 11
            LocLeague.ConfName(z) = pLeague.GetConfName((z))
        Next z
        ' Save name 0 is written separately from names 1 to 3. LeagueSaveDir uses slot 0 as the
        ' name of the league's folder.
        LocLeague.SaveName(0) = pLeague.GetSaveName(0)

        For z = 1 To 3
            LocLeague.LeagueName(z) = pLeague.GetLeagueName((z))
            LocLeague.SaveName(z) = pLeague.GetSaveName(z)
            LocLeague.LeagueLogoPath(z) = pLeague.GetLeagueLogoPath(z)
        Next z
        For z = 1 To 11
            LocLeague.DivName(z) = pLeague.GetDivName((z))
        Next z
        For z = 1 To 4
            LocLeague.ChampName(z) = pLeague.GetChampName((z))
        Next z
        LocLeague.DDSCBPath = pLeague.GetDDSCBPath
        ' LeagueMin and LeagueMax start at index 0, unlike most arrays in this module, so each
        ' holds 11 values.
        For z = 0 To 10
            LocLeague.LeagueMin(z) = pLeague.GetLeagueMin((z))
            LocLeague.LeagueMax(z) = pLeague.GetLeagueMax((z))
        Next z

        ' Rookie runs from 0 to 32, which is 33 values.
        For z = 0 To 32
            LocLeague.Rookie(z) = pLeague.GetRookie((z))
        Next z

        pLeague = Nothing
        'Put local structure into open file
        FilePut(1, LocLeague)
    End Sub

    ''' <summary>
    ''' Opens sFile and rebuilds every global list by reading records in exactly the order
    ''' StoreBinary wrote them, using the Config counts read first. Every Get routine appends, so
    ''' the lists should be empty on entry. On any error, the Catch closes file 1 and the popup and
    ''' rethrows, and lists filled before the error keep their entries. After a successful read, the
    ''' league's career.pbb and .coa files are copied into the saves folder as the working set that
    ''' StoreBinary copies back.
    ''' </summary>
    Public Sub GetBinary(ByVal sFile As String)
        'Load all records to memory with this sub

        Dim z As Short, i As Short, y As Short
        Dim sPattern As String, sDir As String, sFound As String

        'Show status bar so user knows something is going on
        With frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
        End With

        'Set vars used by progress bar
        iProgress = 24
        iIncrements = 0

        'Label status bar
        frmPopup.labMessage.Text = "Loading League..."

        'Force the app to update itself
        PSDoevents()

        'Open for input
        FileOpen(1, sFile, OpenMode.Binary, OpenAccess.Read)
        ' The Try wraps every read, so an error inside it closes file 1 before the exception
        ' leaves. A later FileOpen on number 1 can then succeed.
        Try

        'Load the Structure of the Game
        GetConfig()
        iIncrements += 1
        frmPopup.MoveBar()

        ' GetConfig has just filled Config from the file. These loop bounds are the saved counts,
        ' not the sizes of any current list.
        For z = 1 To Config.iNonPlayers
            GetNonPlayers()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        ' Each GetPlayer call consumes one player record plus all of that player's game records.
        For y = 1 To Config.iPlayers
            GetPlayer()
        Next y
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iTeams
            GetTeam()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iSummerTeams
            GetSummerTeam()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iCurrentStats
            GetCurrentStats()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iDLeagueStats
            GetDLeagueStats()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iPlayoffStats
            GetPlayoffStats()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        ' Team stats use Config.iTeams as their count, because the header holds no separate
        ' team-stats count.
        For z = 1 To Config.iTeams
            GetTeamStats()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iInjuries
            GetInjuryList()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To 365
            ' i receives the count StoreBinary wrote before that day's games. Being a Short, it
            ' takes two bytes from the file.
            FileGet(1, i)

            For y = 1 To i 'Number of games in seasn
                ' Each read appends to slot z, so games keep their written order within the day.
                GetSchedule((z))
            Next y
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iTransactions
            GetTransaction()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iSuggestions
            GetSuggestions()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iPlays
            GetPlay()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iCities
            GetCity()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iColleges
            GetCollege()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iCountries
            GetCountry()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iAwards
            GetAward()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iRookies
            GetRookie()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        For z = 1 To Config.iFAs
            GetFA()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        GetLeague()
        iIncrements += 1
        frmPopup.MoveBar()

        ' TeamList is already filled by the team section. Its count equals Config.iTeams and
        ' matches the number of team-record blocks StoreBinary wrote.
        For z = 1 To TeamList.Count()
            GetTeamRecord()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        ' Three league-record blocks, the same fixed number StoreBinary writes.
        For z = 1 To 3
            GetLeagueRecord()
        Next z
        iIncrements += 1
        frmPopup.MoveBar()

        'Close the file
        FileClose(1)
        Catch
            FileClose(1)
            frmPopup.Close()
            ' Throw with no argument rethrows the original exception with its stack trace intact,
            ' after the cleanup above.
            Throw
        End Try

        'Backup current career record
        FileCopy(LeagueSaveDir() & "career.pbb", My.Application.Info.DirectoryPath & "\saves\working.pbb")

        ' The career.pbb copy just above and this .coa copy both go through LeagueSaveDir. That
        ' function uses the save name GetLeague has just read, so the files come from the loaded
        ' league's folder and land in saves as working copies.
        sPattern = "*.coa"
        sDir = LeagueSaveDir()
        sFound = Dir(sDir & sPattern, FileAttribute.Normal)

        ' This is the same Dir enumeration as in StoreBinary, running in the opposite direction.
        Do While Not (sFound = "")
            FileCopy(sDir & sFound, My.Application.Info.DirectoryPath & "\saves\" & sFound)
            sFound = Dir()  ' Get another file name.
        Loop

        ' The 24th step, so the bar reaches iProgress before closing.
        iIncrements += 1
        frmPopup.MoveBar()

        frmPopup.Close()
    End Sub

    ''' <summary>
    ''' Reads the header record into a local structure and copies its 17 counts into the global
    ''' Config object. CleanStructure has to have created that object before this runs. GetBinary
    ''' then uses these fields as loop bounds for each section.
    ''' </summary>
    Public Sub GetConfig()
        Dim LocConfig As Config_Input

        ' This has to be the first read after FileOpen, so that the file position sits at the
        ' header.
        FileGet(1, LocConfig)

        Config.iAwards = LocConfig.iAwards
        Config.iCities = LocConfig.iCities
        Config.iColleges = LocConfig.iColleges
        Config.iCountries = LocConfig.iCountries
        Config.iCurrentStats = LocConfig.iCurrentStats
        Config.iDLeagueStats = LocConfig.iDLeagueStats
        Config.iInjuries = LocConfig.iInjuries
        Config.iPlayers = LocConfig.iPlayers
        Config.iPlayoffStats = LocConfig.iPlayoffStats
        Config.iNonPlayers = LocConfig.iNonPlayers
        Config.iRookies = LocConfig.iRookies
        Config.iSummerTeams = LocConfig.iSummerTeams
        Config.iTeams = LocConfig.iTeams
        Config.iSuggestions = LocConfig.iSuggestions
        Config.iTransactions = LocConfig.iTransactions
        Config.iFAs = LocConfig.iFAs
        Config.iPlays = LocConfig.iPlays
    End Sub

    ''' <summary>
    ''' Reads the next NonPlayer_Input, builds a new clsNonPlayer and appends it to NonPlayerList.
    ''' Plain fields are set directly, and strings and arrays through setters. These setters take
    ''' the value first and the slot second, while the Store side's getters take only the slot.
    ''' </summary>
    Public Sub GetNonPlayers()
        'Get NonPlayer Record

        Dim z As Short
        Dim LocNonPlayer As NonPlayer_Input
        Dim tNonPlayer As New clsNonPlayer

        ' Resetting the structure to Nothing before FileGet clears values left from any earlier
        ' use before the file's bytes are read into it.
        LocNonPlayer = Nothing
        FileGet(1, LocNonPlayer)


        With tNonPlayer
            .Age = LocNonPlayer.Age
            .NonPlayerID = LocNonPlayer.NonPlayerID
            .UniqueNPID = LocNonPlayer.UniqueNPID
            .Country = LocNonPlayer.Country

            .Destiny = LocNonPlayer.Destiny
            .SetFirstName((LocNonPlayer.FirstName))
            .SetLastName((LocNonPlayer.LastName))
            .SetNonPlayerPhoto((LocNonPlayer.NonPlayerPhoto))
            .CoachLevel = LocNonPlayer.CoachLevel
            .IsCoach = LocNonPlayer.IsCoach
            .IsGM = LocNonPlayer.IsGM
            .TeamID = LocNonPlayer.TeamID
            .ContractYears = LocNonPlayer.ContractYears
            .Attitude = LocNonPlayer.Attitude
            .FireRating = LocNonPlayer.FireRating
            .IsHuman = LocNonPlayer.IsHuman
            .Personality = LocNonPlayer.Personality
            .Greed = LocNonPlayer.Greed
            .Ambition = LocNonPlayer.Ambition
            .Discipline = LocNonPlayer.Discipline
            .Integrity = LocNonPlayer.Integrity
            .Rotation = LocNonPlayer.Rotation
            .PlayerPref = LocNonPlayer.PlayerPref
            .FullCtD = LocNonPlayer.FullCtD
            .ZoneD = LocNonPlayer.ZoneD
            .DefIntesity = LocNonPlayer.DefIntesity
            .CrashDefReb = LocNonPlayer.CrashDefReb
            .CrashOffReb = LocNonPlayer.CrashOffReb
            .OffPace = LocNonPlayer.OffPace
            For z = 1 To 2
                ' The slot ranges here, 2, 3, 120 and 7, have to match StoreNonPlayers exactly.
                ' Otherwise saved values land in the wrong slots or are dropped.
                .SetEvalDef((LocNonPlayer.EvalDef((z))), (z))
                .SetEvalOff((LocNonPlayer.EvalOff((z))), (z))
                .SetEvalPot((LocNonPlayer.EvalPot((z))), (z))
                .SetDevPlayer((LocNonPlayer.DevPlayer((z))), (z))
                .SetStrategy((LocNonPlayer.Strategy((z))), (z))
            Next z

            For z = 1 To 3
                .SetExperience((LocNonPlayer.Experience((z))), (z))
                .SetWins((LocNonPlayer.Wins((z))), (z))
                .SetLosses((LocNonPlayer.Losses((z))), (z))
                .SetPlayoffs((LocNonPlayer.Playoffs((z))), (z))
                .SetTitles((LocNonPlayer.Titles((z))), (z))
            Next z
            .GMWinSeasons = LocNonPlayer.GMWinSeasons
            .GMPlayoffs = LocNonPlayer.GMPlayoffs
            .GMTitles = LocNonPlayer.GMTitles
            For z = 1 To 120
                .SetCurrentDemand((LocNonPlayer.CurrentDemand((z))), (z))
                .SetMinimumAccepting((LocNonPlayer.MinimumAccepting((z))), (z))
                .SetYearsDemand((LocNonPlayer.YearsDemand((z))), (z))
                .SetMinimumYears((LocNonPlayer.MinimumYears((z))), (z))
                .SetChancesLeft((LocNonPlayer.ChancesLeft((z))), (z))
            Next z
            For z = 1 To 7
                .SetContractYear((LocNonPlayer.ContractYear((z))), (z))
            Next z
            .SetNPPassword(LocNonPlayer.NPPassword)
        End With

        ' Appending makes load order the list order. Positions therefore match those the entries
        ' had when saved, provided the list started empty.
        NonPlayerList.Add((tNonPlayer))
    End Sub

    ''' <summary>
    ''' Reads one player record and rebuilds a clsPlayer. It then reads GamesStored game records,
    ''' attaches them to that player and adds the player to PlayerList. The game records have to be
    ''' consumed here, because the next player's record starts right after them.
    ''' </summary>
    Public Sub GetPlayer()
        'Get Player Record

        Dim z As Short
        Dim y As Integer
        Dim LocPlayer As Player_Input
        Dim tPlayer As New clsPlayer

        LocPlayer = Nothing
        FileGet(1, LocPlayer)

        With tPlayer
            .Age = LocPlayer.Age
            .AttitudeC = LocPlayer.AttitudeC
            .AttitudeO = LocPlayer.AttitudeO
            .AttitudeT = LocPlayer.AttitudeT
            .BirdYears = LocPlayer.BirdYears
            .CanBeExtended = LocPlayer.CanBeExtended
            .SetCollege((LocPlayer.College))
            .Consistency = LocPlayer.Consistency
            .ContractValue = LocPlayer.ContractValue
            .ContractYears = LocPlayer.ContractYears
            .ContractYearsLeft = LocPlayer.ContractYearsLeft
            .Country = LocPlayer.Country
            .Credits = LocPlayer.Credits
            .DayInjured = LocPlayer.DayInjured
            .DaysLeftUntilTradeable = LocPlayer.DaysLeftUntilTradeable
            .DepthC = LocPlayer.DepthC
            .DepthPF = LocPlayer.DepthPF
            .DepthPG = LocPlayer.DepthPG
            .DepthSF = LocPlayer.DepthSF
            .DepthSG = LocPlayer.DepthSG
            .Destiny = LocPlayer.Destiny
            .SetDisplayHeight((LocPlayer.DisplayHeight))
            .DoubleDoubles = LocPlayer.DoubleDoubles
            .DraftPick = LocPlayer.DraftPick
            .DraftRound = LocPlayer.DraftRound
            .DraftYear = LocPlayer.DraftYear
            .Durability = LocPlayer.Durability
            .Endurance = LocPlayer.Endurance
            .EnduranceMax = LocPlayer.EnduranceMax
            .Exception = LocPlayer.Exception
            For z = 1 To 2
                .SetExperience((LocPlayer.Experience((z))), (z))
            Next z
            .SetFirstName((LocPlayer.FirstName))
            .Greed = LocPlayer.Greed
            .HallOfFame = LocPlayer.HallOfFame
            .Height = LocPlayer.Height
            .HighAssists = LocPlayer.HighAssists
            .HighBlocks = LocPlayer.HighBlocks
            .HighPoints = LocPlayer.HighPoints
            .HighRebounds = LocPlayer.HighRebounds
            .HighSteals = LocPlayer.HighSteals
            .InjuryID = LocPlayer.InjuryID
            .InjuryLength = LocPlayer.InjuryLength
            .Inactive = LocPlayer.Inactive
            .IsRFA = LocPlayer.IsRFA
            .JerseyNum = LocPlayer.JerseyNum
            .SetLastName((LocPlayer.LastName))
            .LastTeamID = LocPlayer.LastTeamID
            .Loyalty = LocPlayer.Loyalty
            .Motivation = LocPlayer.Motivation
            .NinetyDayNoTrade = LocPlayer.NinetyDayNoTrade
            .NotTradeable = LocPlayer.NotTradeable
            .Personality = LocPlayer.Personality
            .SetPhoto((LocPlayer.Photo))
            .PlayerID = LocPlayer.PlayerID
            .PlayerOfGame = LocPlayer.PlayerOfGame
            .PlayerOfMonth = LocPlayer.PlayerOfMonth
            .PlayerOfWeek = LocPlayer.PlayerOfWeek
            .PlayForWinner = LocPlayer.PlayForWinner
            .PlayingTime = LocPlayer.PlayingTime
            .Popularity = LocPlayer.Popularity
            .Position = LocPlayer.Position
            For z = 1 To 2
                .SetPrefDunk((LocPlayer.PrefDunk((z))), (z))
                .SetPrefPerim((LocPlayer.PrefPerim((z))), (z))
                .SetPrefDrive((LocPlayer.PrefDrive((z))), (z))
                .SetPrefJumper((LocPlayer.PrefJumper((z))), (z))
                .SetPrefPost((LocPlayer.PrefPost((z))), (z))
            Next z
            .Rhythm = LocPlayer.Rhythm
            .RookieOfMonth = LocPlayer.RookieOfMonth
            .RookieOptionAvailable = LocPlayer.RookieOptionAvailable
            .RookieOptionTaken = LocPlayer.RookieOptionTaken
            For z = 1 To 4
                .SetScoutedCredits((LocPlayer.ScoutedCredits((z))), (z))
                .SetScoutedPotential((LocPlayer.ScoutedPotential((z))), (z))
                .SetBballIQ((LocPlayer.BballIQ((z))), (z))
                .SetBlock((LocPlayer.Block((z))), (z))
                .SetDefender((LocPlayer.Defender((z))), (z))
                .SetDiscipline((LocPlayer.Discipline((z))), (z))
                .SetDReb((LocPlayer.DReb((z))), (z))
                .SetDrawFoul((LocPlayer.DrawFoul((z))), (z))
                .SetFGD((LocPlayer.FGD((z))), (z))
                .SetFGI((LocPlayer.FGI((z))), (z))
                .SetFGJ((LocPlayer.FGJ((z))), (z))
                .SetFG3((LocPlayer.FG3((z))), (z))
                .SetFT((LocPlayer.FT((z))), (z))
                .SetHandling((LocPlayer.Handling((z))), (z))
                .SetOReb((LocPlayer.OReb((z))), (z))
                .SetPassing((LocPlayer.Passing((z))), (z))
                .SetScoring((LocPlayer.Scoring((z))), (z))
                .SetSteal((LocPlayer.Steal((z))), (z))
            Next z
            .SixtyDayNoTrade = LocPlayer.SixtyDayNoTrade
            .SubOut = LocPlayer.SubOut
            .TeamID = LocPlayer.TeamID
            .TC_FT = LocPlayer.TC_FT
            .TC_FGD = LocPlayer.TC_FGD
            .TC_FGI = LocPlayer.TC_FGI
            .TC_FGJ = LocPlayer.TC_FGJ
            .TC_3PT = LocPlayer.TC_3PT
            .TC_Agility = LocPlayer.TC_Agility
            .TC_FreeTime = LocPlayer.TC_FreeTime
            .TC_WeightTrain = LocPlayer.TC_WeightTrain
            .ThirtyDayNoTrade = LocPlayer.ThirtyDayNoTrade
            .TimeInjured = LocPlayer.TimeInjured
            .TitlesWon = LocPlayer.TitlesWon
            .TradeBlock = LocPlayer.TradeBlock
            .TripleDoubles = LocPlayer.TripleDoubles
            .UniqueID = LocPlayer.UniqueID
            .Weight = LocPlayer.Weight
            .WorkEthic = LocPlayer.WorkEthic

            .OwnedBy = LocPlayer.OwnedBy
            .RightsHeld = LocPlayer.RightsHeld
            .CurrentDemand = LocPlayer.CurrentDemand
            .MinimumAccepting = LocPlayer.MinimumAccepting
            .YearsDemand = LocPlayer.YearsDemand
            .MinimumYears = LocPlayer.MinimumYears
            .RaiseDemand = LocPlayer.RaiseDemand
            .MinimumRaise = LocPlayer.MinimumRaise
            .ChancesLeft = LocPlayer.ChancesLeft

            .AllStarStarter = LocPlayer.AllStarStarter
            .AllStarReserve = LocPlayer.AllStarReserve
            .RookieStarter = LocPlayer.RookieStarter
            .RookieReserve = LocPlayer.RookieReserve
            .SophStarter = LocPlayer.SophStarter
            .SophReserve = LocPlayer.SophReserve
            .ThreeContestant = LocPlayer.ThreeContestant
            .DunkContestant = LocPlayer.DunkContestant
            .ThreeScore1 = LocPlayer.ThreeScore1
            .ThreeScore2 = LocPlayer.ThreeScore2
            .DunkScore1 = LocPlayer.DunkScore1
            .DunkScore2 = LocPlayer.DunkScore2
            .BoomYear = LocPlayer.BoomYear
            .BustYear = LocPlayer.BustYear
            .BreakdownAge = LocPlayer.BreakdownAge
            .MonthG = LocPlayer.MonthG
            .MonthScore = LocPlayer.MonthScore
            .WeekG = LocPlayer.WeekG
            .WeekScore = LocPlayer.WeekScore

            For z = 1 To 7
                .SetContractYear((LocPlayer.ContractYear((z))), (z))
                .SetOptionType((LocPlayer.OptionType((z))), (z))
            Next z
            ' GamesStored comes from the file's player record. A value that differs from the
            ' number of game records written would misplace every read after it.
            For y = 1 To LocPlayer.GamesStored
                GetPlayerGameStats(tPlayer)
            Next y
        End With

        ' tPlayer is added only after its games are attached, so the list never holds a player
        ' missing part of its history.
        PlayerList.Add((tPlayer))
        tPlayer = Nothing
    End Sub

    ''' <summary>
    ''' Reads one Rookie_Input and appends a rebuilt clsRookie to RookieList. Unlike GetPlayer, it
    ''' reads no records after its own.
    ''' </summary>
    Public Sub GetRookie()
        'Get Rookie Record

        Dim z As Short
        Dim LocRookie As Rookie_Input
        Dim tRookie As New clsRookie

        LocRookie = Nothing
        FileGet(1, LocRookie)

        ' The ratings and preferences are restored over the same 2-slot and 4-slot ranges
        ' StoreRookie writes.
        With tRookie
            .Age = LocRookie.Age
            .SetCollege((LocRookie.College))
            .Consistency = LocRookie.Consistency
            .Country = LocRookie.Country
            .Credits = LocRookie.Credits
            .DepthC = LocRookie.DepthC
            .DepthPF = LocRookie.DepthPF
            .DepthPG = LocRookie.DepthPG
            .DepthSF = LocRookie.DepthSF
            .DepthSG = LocRookie.DepthSG
            .SetDisplayHeight((LocRookie.DisplayHeight))
            .Durability = LocRookie.Durability
            .EnterDraft = LocRookie.EnterDraft
            .Experience = LocRookie.Experience
            .SetFirstName((LocRookie.FirstName))
            .Greed = LocRookie.Greed
            .Height = LocRookie.Height
            .SetLastName((LocRookie.LastName))
            .LastRank = LocRookie.LastRank
            .Loyalty = LocRookie.Loyalty
            .Personality = LocRookie.Personality
            .SetPhoto((LocRookie.Photo))
            .RookieID = LocRookie.RookieID
            .PlayForWinner = LocRookie.PlayForWinner
            .PlayingTime = LocRookie.PlayingTime
            .Popularity = LocRookie.Popularity
            .Position = LocRookie.Position
            For z = 1 To 2
                .SetPrefDunk((LocRookie.PrefDunk((z))), (z))
                .SetPrefPerim((LocRookie.PrefPerim((z))), (z))
                .SetPrefDrive((LocRookie.PrefDrive((z))), (z))
                .SetPrefJumper((LocRookie.PrefJumper((z))), (z))
                .SetPrefPost((LocRookie.PrefPost((z))), (z))
            Next z
            For z = 1 To 4
                .SetBballIQ((LocRookie.BballIQ((z))), (z))
                .SetBlock((LocRookie.Block((z))), (z))
                .SetDefender((LocRookie.Defender((z))), (z))
                .SetDiscipline((LocRookie.Discipline((z))), (z))
                .SetDReb((LocRookie.DReb((z))), (z))
                .SetDrawFoul((LocRookie.DrawFoul((z))), (z))
                .SetFGD((LocRookie.FGD((z))), (z))
                .SetFGI((LocRookie.FGI((z))), (z))
                .SetFGJ((LocRookie.FGJ((z))), (z))
                .SetFG3((LocRookie.FG3((z))), (z))
                .SetFT((LocRookie.FT((z))), (z))
                .SetHandling((LocRookie.Handling((z))), (z))
                .SetOReb((LocRookie.OReb((z))), (z))
                .SetPassing((LocRookie.Passing((z))), (z))
                .SetScoring((LocRookie.Scoring((z))), (z))
                .SetSteal((LocRookie.Steal((z))), (z))
            Next z
            .Rank = LocRookie.Rank
            .SchoolId = LocRookie.SchoolId
            .Weight = LocRookie.Weight
            .WorkEthic = LocRookie.WorkEthic
            .PPG = LocRookie.PPG
            .RPG = LocRookie.RPG
            .APG = LocRookie.APG
            .SPG = LocRookie.SPG
            .BPG = LocRookie.BPG
            .TOPG = LocRookie.TOPG
            .MPG = LocRookie.MPG
            .FGAPG = LocRookie.FGAPG
            .FG3APG = LocRookie.FG3APG
            .FGPercent = LocRookie.FG3Percent
            .FG3Percent = LocRookie.FG3Percent
            .FTPercent = LocRookie.FTPercent
            .FPG = LocRookie.FPG
        End With

        RookieList.Add((tRookie))
        tRookie = Nothing
    End Sub

    ''' <summary>
    ''' Reads one free-agent record and restores its 120-slot arrays and its 120-by-7 offer grids.
    ''' The grid setters take the value, then the slot, then the year.
    ''' </summary>
    Public Sub GetFA()
        'Get free agent record

        Dim z As Short, y As Short
        Dim LocFA As FA_Input
        Dim tFA As New clsFA

        LocFA = Nothing
        FileGet(1, LocFA)

        With tFA
            .PlayerID = LocFA.PlayerID
            .BestOffer = LocFA.BestOffer
            .SalaryDemand = LocFA.SalaryDemand
            .YearsDemand = LocFA.YearsDemand
            .RFADaysLeft = LocFA.RFADaysLeft
            .DaysAvailable = LocFA.DaysAvailable
            For z = 1 To 120
                .SetAvgSalary((LocFA.AvgSalary((z))), (z))
                .SetTotalSalary((LocFA.TotalSalary((z))), (z))
                .SetSalaryYears((LocFA.SalaryYears((z))), (z))
                For y = 1 To 7
                    ' The year loop sits inside the slot loop, matching the order of the getter
                    ' calls in StoreFA.
                    .SetSalaryOffer((LocFA.SalaryOffer((z), (y))), (z), (y))
                    .SetOptionOffer((LocFA.OptionOffer((z), (y))), (z), (y))
                Next y
                .SetWillPlayFor((LocFA.WillPlayFor((z))), (z))
                .SetException((LocFA.Exception((z))), (z))
            Next z
        End With

        ' Free agents are appended in file order, the order FAList had when saved.
        FAList.Add((tFA))
        tFA = Nothing
    End Sub

    ''' <summary>
    ''' Reads one GameStat_Input and adds the rebuilt game to oPlayer's own game list rather than to
    ''' a global list. GetPlayer calls it once per stored game, right after reading the player's
    ''' record.
    ''' </summary>
    Public Sub GetPlayerGameStats(ByVal oPlayer As clsPlayer)
        'Get Player Game Stats Record

        Dim LocGameStat As GameStat_Input
        Dim tGameStat As New clsGameStat

        LocGameStat = Nothing
        FileGet(1, LocGameStat)


        With tGameStat
            .Assists = LocGameStat.Assists
            .Blocks = LocGameStat.Blocks
            .GameDate = LocGameStat.GameDate
            .DRebs = LocGameStat.DRebs
            .FG3PA = LocGameStat.FG3PA
            .FG3PM = LocGameStat.FG3PM
            .FGA = LocGameStat.FGA
            .FGM = LocGameStat.FGM
            .Fouls = LocGameStat.Fouls
            .FTA = LocGameStat.FTA
            .FTM = LocGameStat.FTM
            .SetGameID((LocGameStat.GameID))
            .HomeID = LocGameStat.HomeID
            .Minutes = LocGameStat.Minutes
            .SetOpponent((LocGameStat.Opponent))
            .OpponentID = LocGameStat.OpponentID
            .ORebs = LocGameStat.ORebs
            .PlayerID = LocGameStat.PlayerID
            .Points = LocGameStat.Points
            .Position = LocGameStat.Position
            .Rookie = LocGameStat.Rookie
            .Starter = LocGameStat.Starter
            .StartingPosition = LocGameStat.StartingPosition
            .Steals = LocGameStat.Steals
            .SetTeam((LocGameStat.Team))
            .TeamID = LocGameStat.TeamID
            .Turnovers = LocGameStat.Turnovers
            .VisitorID = LocGameStat.VisitorID
        End With

        ' The game is attached to the player object passed in, so it exists in the program only
        ' through that player.
        oPlayer.clsGameStatsList.Add((tGameStat))

    End Sub

    ''' <summary>
    ''' Reads one Team_Input and rebuilds a clsTeam with the same fields and array bounds that
    ''' StoreTeam writes, then appends it to TeamList. Team order in the list is the order in which
    ''' the teams were written.
    ''' </summary>
    Public Sub GetTeam()
        'Get Team Record

        Dim z As Short
        Dim y As Short
        Dim LocTeam As Team_Input
        Dim tTeam As New clsTeam

        LocTeam = Nothing
        FileGet(1, LocTeam)

        With tTeam
            .AffilID = LocTeam.AffilID
            .SetArena((LocTeam.Arena))
            .AvgAttend = LocTeam.AvgAttend
            .AwayWins = LocTeam.AwayWins
            .AwayLosses = LocTeam.AwayLosses
            .SetBannerPath((LocTeam.BannerPath))
            .Capacity = LocTeam.Capacity
            .CapStatus = LocTeam.CapStatus
            .Cash = LocTeam.Cash
            .CityID = LocTeam.CityID
            .SetCityName(LocTeam.CityName)
            For z = 1 To 4
                .SetCoachID((LocTeam.CoachID((z))), (z))
                .SetCoachOffering((LocTeam.CoachOffering((z))), (z))
                .SetCoachOfferSalary((LocTeam.CoachOfferSalary((z))), (z))
                .SetCoachOfferYears((LocTeam.CoachOfferYears((z))), (z))
            Next z
            .ConferenceID = LocTeam.ConferenceID
            .ConfWins = LocTeam.ConfWins
            .ConfLosses = LocTeam.ConfLosses
            .Country = LocTeam.Country
            .SetCourtPath((LocTeam.CourtPath))
            .DivisionID = LocTeam.DivisionID
            .DivWins = LocTeam.DivWins
            .DivLosses = LocTeam.DivLosses
            For z = 1 To 6
                .SetDraftPicks((LocTeam.DraftPicks((z))), (z))
            Next z
            .DraftRank = LocTeam.DraftRank
            .EuroComp = LocTeam.EuroComp
            .EuroGroup = LocTeam.EuroGroup
            .ExecutiveSeats = LocTeam.ExecutiveSeats
            .GamesPlayed = LocTeam.GamesPlayed
            .GMID = LocTeam.GMID
            .HomeWins = LocTeam.HomeWins
            .HomeLosses = LocTeam.HomeLosses
            .HumanOwned = LocTeam.HumanOwned
            .SetLogoPath((LocTeam.LogoPath))
            .Losses = LocTeam.Losses
            .NumInactive = LocTeam.NumInactive
            .NumPlayers = LocTeam.NumPlayers
            .OrigID = LocTeam.OrigID
            .Overall = LocTeam.Overall
            .OwnerPatience = LocTeam.OwnerPatience
            .OwnerSpend = LocTeam.OwnerSpend
            .OwnerWin = LocTeam.OwnerWin
            .YearsOwned = LocTeam.YearsOwned
            .SetOwnerName(LocTeam.OwnerName)
            .SetOwnerPhoto((LocTeam.OwnerPhoto))
            .PlanSpend = LocTeam.PlanSpend
            .PlanWin = LocTeam.PlanWin
            .PlayoffLosses = LocTeam.PlayoffLosses
            .PlayoffSeed = LocTeam.PlayoffSeed
            .PlayoffWins = LocTeam.PlayoffWins
            .PrimeColor = LocTeam.PrimeColor
            .SecondColor = LocTeam.SecondColor
            .HomeNoColor = LocTeam.HomeNoColor
            .AwayNoColor = LocTeam.AwayNoColor
            .AltNoColor = LocTeam.AltNoColor
            .StillInPlayoffs = LocTeam.StillInPlayoffs
            .SetTeamAbbrev((LocTeam.TeamAbbrev))
            .TeamChampionships = LocTeam.TeamChampionships
            .TeamFansPct = LocTeam.TeamFansPct
            .TeamID = LocTeam.TeamID
            .TeamLosses = LocTeam.TeamLosses
            .SetTeamName(LocTeam.TeamName)
            For z = 1 To 5
                .SetTC_Pos_Def((LocTeam.TC_Pos_Def((z))), (z))
                .SetTC_Pos_Hdl((LocTeam.TC_Pos_Hdl((z))), (z))
                .SetTC_Pos_Off((LocTeam.TC_Pos_Off((z))), (z))
                .SetTC_Pos_Pass((LocTeam.TC_Pos_Pass((z))), (z))
                .SetTC_Pos_Reb((LocTeam.TC_Pos_Reb((z))), (z))
            Next z
            .TC_Team_DefSet = LocTeam.TC_Team_DefSet
            .TC_Team_Film = LocTeam.TC_Team_Film
            .TC_Team_OffSet = LocTeam.TC_Team_OffSet
            .TC_Team_Running = LocTeam.TC_Team_Running
            .TC_Team_Scrimmage = LocTeam.TC_Team_Scrimmage
            .TC_Team_Strategy = LocTeam.TC_Team_Strategy
            .TeamPlayoffs = LocTeam.TeamPlayoffs
            .TeamSalary = LocTeam.TeamSalary
            .TeamWins = LocTeam.TeamWins
            .TotalAttend = LocTeam.TotalAttend
            .TotalCutSalary = LocTeam.TotalCutSalary
            .UseCoachSetting = LocTeam.UseCoachSetting
            .UsedLowException = LocTeam.UsedLowException
            .UsedMidException = LocTeam.UsedMidException
            .OfferedLowException = LocTeam.OfferedLowException
            .OfferedMidException = LocTeam.OfferedMidException
            .WinPct = LocTeam.WinPct
            .Wins = LocTeam.Wins
            .YearBuilt = LocTeam.YearBuilt


            .SetHomeJerseyPath((LocTeam.HomeJerseyPath))
            .SetAwayJerseyPath((LocTeam.AwayJerseyPath))
            .SetAltJerseyPath((LocTeam.AltJerseyPath))
            .SetRetiredJerseyPath((LocTeam.RetiredJerseyPath))
            .SetJerseyFont((LocTeam.JerseyFont))

            For z = 1 To 120
                .SetvsTeamW((LocTeam.vsTeamW((z))), (z))
                .SetvsTeamL((LocTeam.vsTeamL((z))), (z))
            Next z

            For z = 1 To 20
                .SetCurrentPlayers((LocTeam.CurrentPlayers((z))), (z))
            Next z

            For z = 1 To 15
                .SetDepthChart((LocTeam.DepthChart((z))), (z))
            Next z

            For z = 1 To 5
                For y = 1 To 26
                    .SetSubMatrix((LocTeam.SubMatrix((z), (y))), (z), (y))
                    .SetLockedMatrix((LocTeam.LockedMatrix((z), (y))), (z), (y))
                Next y
            Next z

            For z = 1 To 10
                .SetPlaybook((LocTeam.Playbook((z))), (z))
            Next z

            For z = 1 To 50
                .SetTargets((LocTeam.Targets((z))), (z))
            Next z

            For z = 1 To 7
                .SetCutSalary((LocTeam.CutSalary((z))), (z))
            Next z

        End With

        ' Teams are appended in saved order, and GetTeamRecord later relies on TeamList's count.
        TeamList.Add((tTeam))
    End Sub

    ''' <summary>
    ''' Mirrors GetTeam for SummerTeamList. Country, OrigID and Overall are not restored, matching
    ''' StoreSummerTeam.
    ''' </summary>
    Public Sub GetSummerTeam()
        'Get Summer Team Record

        Dim z As Short
        Dim y As Short
        Dim LocTeam As Team_Input
        Dim tTeam As New clsTeam

        LocTeam = Nothing
        FileGet(1, LocTeam)

        With tTeam
            .AffilID = LocTeam.AffilID
            .SetArena((LocTeam.Arena))
            .AvgAttend = LocTeam.AvgAttend
            .AwayWins = LocTeam.AwayWins
            .AwayLosses = LocTeam.AwayLosses
            .SetBannerPath((LocTeam.BannerPath))
            .Capacity = LocTeam.Capacity
            .CapStatus = LocTeam.CapStatus
            .Cash = LocTeam.Cash
            .CityID = LocTeam.CityID
            .SetCityName(LocTeam.CityName)
            For z = 1 To 4
                .SetCoachID((LocTeam.CoachID((z))), (z))
                .SetCoachOffering((LocTeam.CoachOffering((z))), (z))
                .SetCoachOfferSalary((LocTeam.CoachOfferSalary((z))), (z))
                .SetCoachOfferYears((LocTeam.CoachOfferYears((z))), (z))
            Next z
            ' No Country assignment here, matching StoreSummerTeam.
            .ConferenceID = LocTeam.ConferenceID
            .ConfWins = LocTeam.ConfWins
            .ConfLosses = LocTeam.ConfLosses
            .SetCourtPath((LocTeam.CourtPath))
            .DivisionID = LocTeam.DivisionID
            .DivWins = LocTeam.DivWins
            .DivLosses = LocTeam.DivLosses
            For z = 1 To 6
                .SetDraftPicks((LocTeam.DraftPicks((z))), (z))
            Next z
            .DraftRank = LocTeam.DraftRank
            .EuroComp = LocTeam.EuroComp
            .EuroGroup = LocTeam.EuroGroup
            .ExecutiveSeats = LocTeam.ExecutiveSeats
            .GamesPlayed = LocTeam.GamesPlayed
            .GMID = LocTeam.GMID
            .HomeWins = LocTeam.HomeWins
            .HomeLosses = LocTeam.HomeLosses
            .HumanOwned = LocTeam.HumanOwned
            .SetLogoPath((LocTeam.LogoPath))
            .Losses = LocTeam.Losses
            .NumInactive = LocTeam.NumInactive
            .NumPlayers = LocTeam.NumPlayers
            .OwnerPatience = LocTeam.OwnerPatience
            .OwnerSpend = LocTeam.OwnerSpend
            .OwnerWin = LocTeam.OwnerWin
            .YearsOwned = LocTeam.YearsOwned
            .SetOwnerName(LocTeam.OwnerName)
            .SetOwnerPhoto((LocTeam.OwnerPhoto))
            .PlanSpend = LocTeam.PlanSpend
            .PlanWin = LocTeam.PlanWin
            .PlayoffLosses = LocTeam.PlayoffLosses
            .PlayoffSeed = LocTeam.PlayoffSeed
            .PlayoffWins = LocTeam.PlayoffWins
            .PrimeColor = LocTeam.PrimeColor
            .SecondColor = LocTeam.SecondColor
            .HomeNoColor = LocTeam.HomeNoColor
            .AwayNoColor = LocTeam.AwayNoColor
            .AltNoColor = LocTeam.AltNoColor
            .StillInPlayoffs = LocTeam.StillInPlayoffs
            .SetTeamAbbrev((LocTeam.TeamAbbrev))
            .TeamChampionships = LocTeam.TeamChampionships
            .TeamFansPct = LocTeam.TeamFansPct
            .TeamID = LocTeam.TeamID
            .TeamLosses = LocTeam.TeamLosses
            .SetTeamName(LocTeam.TeamName)
            For z = 1 To 5
                .SetTC_Pos_Def((LocTeam.TC_Pos_Def((z))), (z))
                .SetTC_Pos_Hdl((LocTeam.TC_Pos_Hdl((z))), (z))
                .SetTC_Pos_Off((LocTeam.TC_Pos_Off((z))), (z))
                .SetTC_Pos_Pass((LocTeam.TC_Pos_Pass((z))), (z))
                .SetTC_Pos_Reb((LocTeam.TC_Pos_Reb((z))), (z))
            Next z
            .TC_Team_DefSet = LocTeam.TC_Team_DefSet
            .TC_Team_Film = LocTeam.TC_Team_Film
            .TC_Team_OffSet = LocTeam.TC_Team_OffSet
            .TC_Team_Running = LocTeam.TC_Team_Running
            .TC_Team_Scrimmage = LocTeam.TC_Team_Scrimmage
            .TC_Team_Strategy = LocTeam.TC_Team_Strategy
            .TeamPlayoffs = LocTeam.TeamPlayoffs
            .TeamSalary = LocTeam.TeamSalary
            .TeamWins = LocTeam.TeamWins
            .TotalAttend = LocTeam.TotalAttend
            .TotalCutSalary = LocTeam.TotalCutSalary
            .UseCoachSetting = LocTeam.UseCoachSetting
            .UsedLowException = LocTeam.UsedLowException
            .UsedMidException = LocTeam.UsedMidException
            .OfferedLowException = LocTeam.OfferedLowException
            .OfferedMidException = LocTeam.OfferedMidException
            .WinPct = LocTeam.WinPct
            .Wins = LocTeam.Wins
            .YearBuilt = LocTeam.YearBuilt


            .SetHomeJerseyPath((LocTeam.HomeJerseyPath))
            .SetAwayJerseyPath((LocTeam.AwayJerseyPath))
            .SetAltJerseyPath((LocTeam.AltJerseyPath))
            .SetRetiredJerseyPath((LocTeam.RetiredJerseyPath))
            .SetJerseyFont((LocTeam.JerseyFont))

            For z = 1 To 120
                .SetvsTeamW((LocTeam.vsTeamW((z))), (z))
                .SetvsTeamL((LocTeam.vsTeamL((z))), (z))
            Next z

            For z = 1 To 20
                .SetCurrentPlayers((LocTeam.CurrentPlayers((z))), (z))
            Next z

            For z = 1 To 15
                .SetDepthChart((LocTeam.DepthChart((z))), (z))
            Next z

            For z = 1 To 5
                For y = 1 To 26
                    .SetSubMatrix((LocTeam.SubMatrix((z), (y))), (z), (y))
                    .SetLockedMatrix((LocTeam.LockedMatrix((z), (y))), (z), (y))
                Next y
            Next z

            For z = 1 To 10
                .SetPlaybook((LocTeam.Playbook((z))), (z))
            Next z

            For z = 1 To 50
                .SetTargets((LocTeam.Targets((z))), (z))
            Next z

            For z = 1 To 7
                .SetCutSalary((LocTeam.CutSalary((z))), (z))
            Next z

        End With

        SummerTeamList.Add((tTeam))
    End Sub

    ''' <summary>
    ''' Reads the 90 records StoreTeamRecord wrote for one team and rebuilds three new clsTeamRecord
    ''' objects for game, season and career records. Each record fills in place the entry that
    ''' Item(z) returns, so a new clsTeamRecord has to supply entries 1 to 30. The three objects are
    ''' then appended to their lists, which gives the team the same position it has in TeamList.
    ''' </summary>
    Public Sub GetTeamRecord()
        'new clsTeamRecord routine

        Dim z As Short, y As Short
        Dim LocTeamRecord As TeamRecord_Input
        Dim tTRG As New clsTeamRecord
        Dim tTRGI As clsTeamRecordInd
        Dim tTRS As New clsTeamRecord
        Dim tTRSI As clsTeamRecordInd
        Dim tTRC As New clsTeamRecord
        Dim tTRCI As clsTeamRecordInd

        For z = 1 To 30
            ' The structure is reset before each read so no values carry over from the previous
            ' record.
            LocTeamRecord = Nothing
            FileGet(1, LocTeamRecord)

            ' TeamID is assigned from every record. All 30 records in a block carry the same ID,
            ' so the final value is the team's own ID.
            tTRG.TeamID = LocTeamRecord.ID
            tTRGI = tTRG.Item((z))
            For y = 1 To 17
                tTRGI.BinarySetFName((y), (LocTeamRecord.FirstName((y))))
                tTRGI.BinarySetLName((y), (LocTeamRecord.LastName((y))))
                tTRGI.BinarySetValue((y), (LocTeamRecord.dValue((y))))
                tTRGI.BinarySetHome((y), (LocTeamRecord.iHome((y))))
                tTRGI.BinarySetOpp((y), (LocTeamRecord.iOpp((y))))
                tTRGI.BinarySetTeam((y), (LocTeamRecord.iTeam((y))))
                tTRGI.BinarySetYear((y), (LocTeamRecord.iYear((y))))
            Next y
            tTRGI = Nothing
        Next z
        ' The game block is complete before the season block is read. The append order keeps the
        ' three lists aligned by team position.
        TeamGameRecordList.Add((tTRG))
        tTRG = Nothing

        tTRS = New clsTeamRecord
        For z = 1 To 30
            LocTeamRecord = Nothing
            FileGet(1, LocTeamRecord)

            tTRS.TeamID = LocTeamRecord.ID
            tTRSI = tTRS.Item((z))
            For y = 1 To 17
                tTRSI.BinarySetFName((y), (LocTeamRecord.FirstName((y))))
                tTRSI.BinarySetLName((y), (LocTeamRecord.LastName((y))))
                tTRSI.BinarySetValue((y), (LocTeamRecord.dValue((y))))
                tTRSI.BinarySetHome((y), (LocTeamRecord.iHome((y))))
                tTRSI.BinarySetOpp((y), (LocTeamRecord.iOpp((y))))
                tTRSI.BinarySetTeam((y), (LocTeamRecord.iTeam((y))))
                tTRSI.BinarySetYear((y), (LocTeamRecord.iYear((y))))
            Next y
            tTRSI = Nothing
        Next z
        TeamSeasonRecordList.Add((tTRS))
        tTRS = Nothing

        tTRC = New clsTeamRecord
        For z = 1 To 30
            LocTeamRecord = Nothing
            FileGet(1, LocTeamRecord)

            tTRC.TeamID = LocTeamRecord.ID
            tTRCI = tTRC.Item((z))
            For y = 1 To 17
                tTRCI.BinarySetFName((y), (LocTeamRecord.FirstName((y))))
                tTRCI.BinarySetLName((y), (LocTeamRecord.LastName((y))))
                tTRCI.BinarySetValue((y), (LocTeamRecord.dValue((y))))
                tTRCI.BinarySetHome((y), (LocTeamRecord.iHome((y))))
                tTRCI.BinarySetOpp((y), (LocTeamRecord.iOpp((y))))
                tTRCI.BinarySetTeam((y), (LocTeamRecord.iTeam((y))))
                tTRCI.BinarySetYear((y), (LocTeamRecord.iYear((y))))
            Next y
            tTRCI = Nothing
        Next z
        TeamCareerRecordList.Add((tTRC))
        tTRC = Nothing

    End Sub

    ''' <summary>
    ''' Performs the same read as GetTeamRecord but appends to the three league-wide lists.
    ''' GetBinary calls it three times, once for each position written by StoreLeagueRecord.
    ''' </summary>
    Public Sub GetLeagueRecord()
        'new clsTeamRecord routine for league records

        Dim z As Short, y As Short
        Dim LocTeamRecord As TeamRecord_Input
        Dim tTRG As New clsTeamRecord
        Dim tTRGI As clsTeamRecordInd
        Dim tTRS As New clsTeamRecord
        Dim tTRSI As clsTeamRecordInd
        Dim tTRC As New clsTeamRecord
        Dim tTRCI As clsTeamRecordInd

        For z = 1 To 30
            LocTeamRecord = Nothing
            FileGet(1, LocTeamRecord)

            tTRG.TeamID = LocTeamRecord.ID
            tTRGI = tTRG.Item((z))
            For y = 1 To 17
                tTRGI.BinarySetFName((y), (LocTeamRecord.FirstName((y))))
                tTRGI.BinarySetLName((y), (LocTeamRecord.LastName((y))))
                tTRGI.BinarySetValue((y), (LocTeamRecord.dValue((y))))
                tTRGI.BinarySetHome((y), (LocTeamRecord.iHome((y))))
                tTRGI.BinarySetOpp((y), (LocTeamRecord.iOpp((y))))
                tTRGI.BinarySetTeam((y), (LocTeamRecord.iTeam((y))))
                tTRGI.BinarySetYear((y), (LocTeamRecord.iYear((y))))
            Next y
            tTRGI = Nothing
        Next z
        ' Game records for this league position are added before its season and career records are
        ' read.
        LeagueGameRecordList.Add((tTRG))
        tTRG = Nothing

        tTRS = New clsTeamRecord
        For z = 1 To 30
            LocTeamRecord = Nothing
            FileGet(1, LocTeamRecord)

            tTRS.TeamID = LocTeamRecord.ID
            tTRSI = tTRS.Item((z))
            For y = 1 To 17
                tTRSI.BinarySetFName((y), (LocTeamRecord.FirstName((y))))
                tTRSI.BinarySetLName((y), (LocTeamRecord.LastName((y))))
                tTRSI.BinarySetValue((y), (LocTeamRecord.dValue((y))))
                tTRSI.BinarySetHome((y), (LocTeamRecord.iHome((y))))
                tTRSI.BinarySetOpp((y), (LocTeamRecord.iOpp((y))))
                tTRSI.BinarySetTeam((y), (LocTeamRecord.iTeam((y))))
                tTRSI.BinarySetYear((y), (LocTeamRecord.iYear((y))))
            Next y
            tTRSI = Nothing
        Next z
        LeagueSeasonRecordList.Add((tTRS))
        tTRS = Nothing

        tTRC = New clsTeamRecord
        For z = 1 To 30
            LocTeamRecord = Nothing
            FileGet(1, LocTeamRecord)

            tTRC.TeamID = LocTeamRecord.ID
            tTRCI = tTRC.Item((z))
            For y = 1 To 17
                tTRCI.BinarySetFName((y), (LocTeamRecord.FirstName((y))))
                tTRCI.BinarySetLName((y), (LocTeamRecord.LastName((y))))
                tTRCI.BinarySetValue((y), (LocTeamRecord.dValue((y))))
                tTRCI.BinarySetHome((y), (LocTeamRecord.iHome((y))))
                tTRCI.BinarySetOpp((y), (LocTeamRecord.iOpp((y))))
                tTRCI.BinarySetTeam((y), (LocTeamRecord.iTeam((y))))
                tTRCI.BinarySetYear((y), (LocTeamRecord.iYear((y))))
            Next y
            tTRCI = Nothing
        Next z
        LeagueCareerRecordList.Add((tTRC))
        tTRC = Nothing

    End Sub

    ''' <summary>
    ''' Reads one Stat_Input into a new clsStat and appends it to CurrentStatsList. GetPlayoffStats
    ''' and GetDLeagueStats do the same for their own lists. Which list an entry ends up in depends
    ''' only on which section of the file is being read.
    ''' </summary>
    Public Sub GetCurrentStats()
        'Get current stats record
        Dim LocStat As Stat_Input
        Dim tStat As New clsStat

        LocStat = Nothing
        FileGet(1, LocStat)

        With tStat
            .APG = LocStat.APG
            .Assists = LocStat.Assists
            .Blocks = LocStat.Blocks
            .BPG = LocStat.BPG
            .DoubleDoubles = LocStat.DoubleDoubles
            .DQ = LocStat.DQ
            .DRebs = LocStat.DRebs
            .dRPG = LocStat.DRPG
            .FG3PA = LocStat.FG3PA
            .FG3PM = LocStat.FG3PM
            .FG3PPct = LocStat.FG3PPct
            .FGA = LocStat.FGA
            .FGM = LocStat.FGM
            .FGPct = LocStat.FGPct
            .FTA = LocStat.FTA
            .FTM = LocStat.FTM
            .FTPct = LocStat.FTPct
            .G = LocStat.G
            .GS = LocStat.GS
            .Minutes = LocStat.Minutes
            .MPG = LocStat.MPG
            .ORebs = LocStat.ORebs
            .ORPG = LocStat.ORPG
            .PlayerID = LocStat.PlayerID
            .Points = LocStat.Points
            .PPG = LocStat.PPG
            .RPG = LocStat.RPG
            .SeasonID = LocStat.SeasonID
            .SPG = LocStat.SPG
            .Steals = LocStat.Steals
            .SetTeam((LocStat.Team))
            .TOPG = LocStat.TOPG
            .TripleDoubles = LocStat.TripleDoubles
            .Turnovers = LocStat.Turnovers
            .Ejections = LocStat.Ejections
            .Fouls = LocStat.Fouls
            .FGIA = LocStat.FGIA
            .FGIM = LocStat.FGIM
            .FGJA = LocStat.FGJA
            .FGJM = LocStat.FGJM
            .Touches = LocStat.Touches
            .OnFloor = LocStat.OnFloor
            .OffFloor = LocStat.OffFloor
            .DrivesFaced = LocStat.DrivesFaced
            .DrivesStopped = LocStat.DrivesStopped
            .ShotsFaced = LocStat.ShotsFaced
            .PointsAllowed = LocStat.PointsAllowed
            .TOForced = LocStat.TOForced
            .Charges = LocStat.Charges
            .Techs = LocStat.Techs
        End With

        ' The line is appended in file order, so positions in CurrentStatsList match those at save
        ' time.
        CurrentStatsList.Add((tStat))
    End Sub

    ''' <summary>
    ''' Reads one playoff stat line with the same 50-field copy and appends it to PlayoffStatsList.
    ''' </summary>
    Public Sub GetPlayoffStats()
        'Get playoffs stats record
        Dim LocStat As Stat_Input
        Dim tStat As New clsStat

        LocStat = Nothing
        FileGet(1, LocStat)

        With tStat
            .APG = LocStat.APG
            .Assists = LocStat.Assists
            .Blocks = LocStat.Blocks
            .BPG = LocStat.BPG
            .DoubleDoubles = LocStat.DoubleDoubles
            .DQ = LocStat.DQ
            .DRebs = LocStat.DRebs
            .dRPG = LocStat.DRPG
            .FG3PA = LocStat.FG3PA
            .FG3PM = LocStat.FG3PM
            .FG3PPct = LocStat.FG3PPct
            .FGA = LocStat.FGA
            .FGM = LocStat.FGM
            .FGPct = LocStat.FGPct
            .FTA = LocStat.FTA
            .FTM = LocStat.FTM
            .FTPct = LocStat.FTPct
            .G = LocStat.G
            .GS = LocStat.GS
            .Minutes = LocStat.Minutes
            .MPG = LocStat.MPG
            .ORebs = LocStat.ORebs
            .ORPG = LocStat.ORPG
            .PlayerID = LocStat.PlayerID
            .Points = LocStat.Points
            .PPG = LocStat.PPG
            .RPG = LocStat.RPG
            .SeasonID = LocStat.SeasonID
            .SPG = LocStat.SPG
            .Steals = LocStat.Steals
            .SetTeam((LocStat.Team))
            .TOPG = LocStat.TOPG
            .TripleDoubles = LocStat.TripleDoubles
            .Turnovers = LocStat.Turnovers
            .Ejections = LocStat.Ejections
            .Fouls = LocStat.Fouls
            .FGIA = LocStat.FGIA
            .FGIM = LocStat.FGIM
            .FGJA = LocStat.FGJA
            .FGJM = LocStat.FGJM
            .Touches = LocStat.Touches
            .OnFloor = LocStat.OnFloor
            .OffFloor = LocStat.OffFloor
            .DrivesFaced = LocStat.DrivesFaced
            .DrivesStopped = LocStat.DrivesStopped
            .ShotsFaced = LocStat.ShotsFaced
            .PointsAllowed = LocStat.PointsAllowed
            .TOForced = LocStat.TOForced
            .Charges = LocStat.Charges
            .Techs = LocStat.Techs
        End With

        PlayoffStatsList.Add((tStat))
    End Sub

    ''' <summary>
    ''' Reads one D-League stat line with the same 50-field copy and appends it to DLeagueStatsList.
    ''' </summary>
    Public Sub GetDLeagueStats()
        'Get DLeague record
        Dim LocStat As Stat_Input
        Dim tStat As New clsStat

        LocStat = Nothing
        FileGet(1, LocStat)

        With tStat
            .APG = LocStat.APG
            .Assists = LocStat.Assists
            .Blocks = LocStat.Blocks
            .BPG = LocStat.BPG
            .DoubleDoubles = LocStat.DoubleDoubles
            .DQ = LocStat.DQ
            .DRebs = LocStat.DRebs
            .dRPG = LocStat.DRPG
            .FG3PA = LocStat.FG3PA
            .FG3PM = LocStat.FG3PM
            .FG3PPct = LocStat.FG3PPct
            .FGA = LocStat.FGA
            .FGM = LocStat.FGM
            .FGPct = LocStat.FGPct
            .FTA = LocStat.FTA
            .FTM = LocStat.FTM
            .FTPct = LocStat.FTPct
            .G = LocStat.G
            .GS = LocStat.GS
            .Minutes = LocStat.Minutes
            .MPG = LocStat.MPG
            .ORebs = LocStat.ORebs
            .ORPG = LocStat.ORPG
            .PlayerID = LocStat.PlayerID
            .Points = LocStat.Points
            .PPG = LocStat.PPG
            .RPG = LocStat.RPG
            .SeasonID = LocStat.SeasonID
            .SPG = LocStat.SPG
            .Steals = LocStat.Steals
            .SetTeam((LocStat.Team))
            .TOPG = LocStat.TOPG
            .TripleDoubles = LocStat.TripleDoubles
            .Turnovers = LocStat.Turnovers
            .Ejections = LocStat.Ejections
            .Fouls = LocStat.Fouls
            .FGIA = LocStat.FGIA
            .FGIM = LocStat.FGIM
            .FGJA = LocStat.FGJA
            .FGJM = LocStat.FGJM
            .Touches = LocStat.Touches
            .OnFloor = LocStat.OnFloor
            .OffFloor = LocStat.OffFloor
            .DrivesFaced = LocStat.DrivesFaced
            .DrivesStopped = LocStat.DrivesStopped
            .ShotsFaced = LocStat.ShotsFaced
            .PointsAllowed = LocStat.PointsAllowed
            .TOForced = LocStat.TOForced
            .Charges = LocStat.Charges
            .Techs = LocStat.Techs
        End With

        DLeagueStatsList.Add((tStat))
    End Sub

    ''' <summary>
    ''' Reads one team's own and opponent totals and appends them to TeamStatsList. GetBinary calls
    ''' this Config.iTeams times.
    ''' </summary>
    Public Sub GetTeamStats()
        'Get Team Stat Record
        Dim LocTeamStat As TeamStat_Input
        Dim tTeamStat As New clsTeamStat

        LocTeamStat = Nothing
        FileGet(1, LocTeamStat)

        With tTeamStat
            .OpponentAssists = LocTeamStat.OpponentAssists
            .OpponentBlocks = LocTeamStat.OpponentBlocks
            .OpponentFG3PA = LocTeamStat.OpponentFG3PA
            .OpponentFG3PM = LocTeamStat.OpponentFG3PM
            .OpponentFGA = LocTeamStat.OpponentFGA
            .OpponentFGM = LocTeamStat.OpponentFGM
            .OpponentFTA = LocTeamStat.OpponentFTA
            .OpponentFTM = LocTeamStat.OpponentFTM
            .OpponentPoints = LocTeamStat.OpponentPoints
            .OpponentRebounds = LocTeamStat.OpponentRebounds
            .OpponentSteals = LocTeamStat.OpponentSteals
            .OpponentTurnovers = LocTeamStat.OpponentTurnovers
            .TeamAssists = LocTeamStat.TeamAssists
            .TeamBlocks = LocTeamStat.TeamBlocks
            .TeamFG3PA = LocTeamStat.TeamFG3PA
            .TeamFG3PM = LocTeamStat.TeamFG3PM
            .TeamFGA = LocTeamStat.TeamFGA
            .TeamFGM = LocTeamStat.TeamFGM
            .TeamFTA = LocTeamStat.TeamFTA
            .TeamFTM = LocTeamStat.TeamFTM
            .TeamG = LocTeamStat.TeamG
            ' TeamID and the name restored here are the only link from this entry to its team
            ' besides its position in the list.
            .TeamID = LocTeamStat.TeamID
            .SetTeamName(LocTeamStat.TeamName)
            .TeamPoints = LocTeamStat.TeamPoints
            .TeamRebounds = LocTeamStat.TeamRebounds
            .TeamSteals = LocTeamStat.TeamSteals
            .TeamTurnovers = LocTeamStat.TeamTurnovers
        End With

        TeamStatsList.Add((tTeamStat))
    End Sub

    ''' <summary>
    ''' Reads one injury definition with its nine effect values and appends it to InjuryList.
    ''' </summary>
    Public Sub GetInjuryList()
        'Get Injury Record
        Dim LocInjury As Injury_Input
        Dim tInjury As New clsInjury

        LocInjury = Nothing
        FileGet(1, LocInjury)

        With tInjury
            .InjuryID = LocInjury.InjuryID
            .SetInjuryName(LocInjury.InjuryName)
            .InjuryCode = LocInjury.InjuryCode
            .MaxTime = LocInjury.MaxTime
            .EffBlocking = LocInjury.EffBlocking
            .EffDefense = LocInjury.EffDefense
            .EffEndurance = LocInjury.EffEndurance
            .EffHandling = LocInjury.EffHandling
            .EffPassing = LocInjury.EffPassing
            .EffRebounding = LocInjury.EffRebounding
            .EffScoring = LocInjury.EffScoring
            .EffShooting = LocInjury.EffShooting
            .EffStealing = LocInjury.EffStealing
        End With

        InjuryList.Add((tInjury))
    End Sub

    ''' <summary>
    ''' Reads one Schedule_Input and appends the rebuilt game to ScheduleList(i), where i is the day
    ''' slot GetBinary is reading. The caller has already read the slot's game count and calls this
    ''' routine that many times.
    ''' </summary>
    Public Sub GetSchedule(ByVal i As Short)
        'Get Schedule Record
        Dim LocSchedule As Schedule_Input
        Dim tSchedule As New clsSchedule
        Dim z As Short

        LocSchedule = Nothing
        FileGet(1, LocSchedule)

        With tSchedule
            .Attendance = LocSchedule.Attendance
            .GameDate = LocSchedule.GameDate
            .GameNo = LocSchedule.GameNo
            .Home = LocSchedule.Home
            .HomeHighAssists = LocSchedule.HomeHighAssists
            .HomeHighAssistsPlayer = LocSchedule.HomeHighAssistsPlayer
            .HomeHighPoints = LocSchedule.HomeHighPoints
            .HomeHighPointsPlayer = LocSchedule.HomeHighPointsPlayer
            .HomeHighRebounds = LocSchedule.HomeHighRebounds
            .HomeHighReboundsPlayer = LocSchedule.HomeHighReboundsPlayer
            For z = 1 To 16
                .SetHomeInc((LocSchedule.HomeInc((z))), (z))
            Next z
            .HomeQ1 = LocSchedule.HomeQ1
            .HomeQ2 = LocSchedule.HomeQ2
            .HomeQ3 = LocSchedule.HomeQ3
            .HomeQ4 = LocSchedule.HomeQ4
            .HomeQOT = LocSchedule.HomeQOT
            .HomeScore = LocSchedule.HomeScore
            .POTG = LocSchedule.POTG
            .PlayWatch = LocSchedule.PlayWatch
            .Promotion = LocSchedule.Promotion
            .Visitor = LocSchedule.Visitor
            .VisitorHighAssists = LocSchedule.VisitorHighAssists
            .VisitorHighAssistsPlayer = LocSchedule.VisitorHighAssistsPlayer
            .VisitorHighPoints = LocSchedule.VisitorHighPoints
            .VisitorHighPointsPlayer = LocSchedule.VisitorHighPointsPlayer
            .VisitorHighRebounds = LocSchedule.VisitorHighRebounds
            .VisitorHighReboundsPlayer = LocSchedule.VisitorHighReboundsPlayer
            For z = 1 To 16
                .SetVisitorInc((LocSchedule.VisitorInc((z))), (z))
            Next z
            .VisitorQ1 = LocSchedule.VisitorQ1
            .VisitorQ2 = LocSchedule.VisitorQ2
            .VisitorQ3 = LocSchedule.VisitorQ3
            .VisitorQ4 = LocSchedule.VisitorQ4
            .VisitorQOT = LocSchedule.VisitorQOT
            .VisitorScore = LocSchedule.VisitorScore
            .LeadChanges = LocSchedule.LeadChanges
            .Ties = LocSchedule.Ties
            'Four Factor related items for boxscore.pbd
            .HomePointsInPaint = LocSchedule.HomePointsInPaint
            .HomeSecondChancePoints = LocSchedule.HomeSecondChancePoints
            .HomeFastBreakPoints = LocSchedule.HomeFastBreakPoints
            .HomeBiggestLead = LocSchedule.HomeBiggestLead
            .VisitorPointsInPaint = LocSchedule.VisitorPointsInPaint
            .VisitorSecondChancePoints = LocSchedule.VisitorSecondChancePoints
            .VisitorFastBreakPoints = LocSchedule.VisitorFastBreakPoints
            .VisitorBiggestLead = LocSchedule.VisitorBiggestLead
        End With

        ' ScheduleList(i) has to exist already, which CleanStructure arranges for slots 1 to 365.
        ScheduleList((i)).Add((tSchedule))
    End Sub


    ''' <summary>
    ''' Reads one transaction and appends it to TransactionList, restoring its action text through
    ''' SetAction.
    ''' </summary>
    Public Sub GetTransaction()
        'Get Transaction Record
        Dim LocTransaction As Transaction_Input
        Dim tTransaction As New clsTransaction

        LocTransaction = Nothing
        FileGet(1, LocTransaction)

        With tTransaction
            .SetAction(LocTransaction.Action)
            .GameDate = LocTransaction.GameDate
            .Season = LocTransaction.Season
            .TeamID = LocTransaction.TeamID
        End With

        TransactionList.Add((tTransaction))
    End Sub

    ''' <summary>
    ''' Reads one suggestion with its seven fields and appends it to SuggestionList.
    ''' </summary>
    Public Sub GetSuggestions()
        'Get Suggestions record
        Dim LocSuggestion As Suggestion_Input
        Dim tSuggestion As New clsSuggestion

        LocSuggestion = Nothing
        FileGet(1, LocSuggestion)

        With tSuggestion
            .Length = LocSuggestion.Length
            .Player = LocSuggestion.Player
            .SuggestedBy = LocSuggestion.SuggestedBy
            .SuggestedTo = LocSuggestion.SuggestedTo
            .SuggestionID = LocSuggestion.SuggestionID
            .TeamID = LocSuggestion.TeamID
            .TimeExpired = LocSuggestion.TimeExpired
        End With

        SuggestionList.Add((tSuggestion))
    End Sub

    ''' <summary>
    ''' Reads one play and restores all ten stages with five locations each, whatever TotalStages
    ''' holds.
    ''' </summary>
    Public Sub GetPlay()
        'Get Plays record

        Dim y As Short, z As Short
        Dim LocPlay As Play_Input
        Dim tPlay As New clsPlay

        LocPlay = Nothing
        FileGet(1, LocPlay)

        With tPlay
            .PlayID = LocPlay.PlayID
            .SetPlayName(LocPlay.PlayName)
            .TotalStages = LocPlay.TotalStages
            For z = 1 To 10
                .SetAction((LocPlay.Action((z))), (z))
                .SetTarget((LocPlay.Target((z))), (z))
                For y = 1 To 5
                    ' The setter takes the value first, then the same two indices in the order
                    ' GetLocation used when saving.
                    .SetLocation((LocPlay.Location((y), (z))), (y), (z))
                Next y
            Next z
        End With

        PlayList.Add((tPlay))
    End Sub

    ''' <summary>
    ''' Reads one city and appends it to CityList, keeping its saved CityID.
    ''' </summary>
    Public Sub GetCity()
        'Get City record
        Dim LocCity As City_Input
        Dim tCity As New clsCity

        LocCity = Nothing
        FileGet(1, LocCity)

        With tCity
            .CityID = LocCity.CityID
            .SetCityName(LocCity.CityName)
            .CityPop = LocCity.CityPop
        End With

        CityList.Add((tCity))
    End Sub

    ''' <summary>
    ''' Reads one college and appends it to CollegeList. Its string fields are restored through
    ''' setters.
    ''' </summary>
    Public Sub GetCollege()
        'Get College record
        Dim LocCollege As College_Input
        Dim tCollege As New clsCollege

        LocCollege = Nothing
        FileGet(1, LocCollege)

        With tCollege
            .SetAbbrev(LocCollege.Abbrev)
            .CollegeID = LocCollege.CollegeID
            .SetCollegeLogo(LocCollege.CollegeLogo)
            .SetCollegeName(LocCollege.CollegeName)
            .SetNickName(LocCollege.NickName)
            .Prestige = LocCollege.Prestige
            .NumDrafted = LocCollege.NumDrafted
            .HighestDrafted = LocCollege.HighestDrafted
            .NumFirstPicks = LocCollege.NumFirstPicks
            .NumTopFivePicks = LocCollege.NumTopFivePicks
        End With

        CollegeList.Add((tCollege))
    End Sub

    ''' <summary>
    ''' Reads one country in the college layout and appends it to CountryList as a clsCollege.
    ''' </summary>
    Public Sub GetCountry()
        'Get Country record
        Dim LocCollege As College_Input
        Dim tCollege As New clsCollege

        LocCollege = Nothing
        FileGet(1, LocCollege)

        With tCollege
            .SetAbbrev(LocCollege.Abbrev)
            .CollegeID = LocCollege.CollegeID
            .SetCollegeLogo(LocCollege.CollegeLogo)
            .SetCollegeName(LocCollege.CollegeName)
            .SetNickName(LocCollege.NickName)
            .Prestige = LocCollege.Prestige
            .NumDrafted = LocCollege.NumDrafted
            .HighestDrafted = LocCollege.HighestDrafted
            .NumFirstPicks = LocCollege.NumFirstPicks
            .NumTopFivePicks = LocCollege.NumTopFivePicks
        End With

        CountryList.Add((tCollege))
    End Sub

    ''' <summary>
    ''' Reads one award entry and appends it to AwardList, restoring its three strings through
    ''' setters.
    ''' </summary>
    Public Sub GetAward()
        'Get Award record
        Dim LocAward As Award_Input
        Dim tAward As New clsAward

        LocAward = Nothing
        FileGet(1, LocAward)

        With tAward
            .SetAward(LocAward.Award)
            .Month = LocAward.Month
            .PlayerID = LocAward.PlayerID
            .SetPlayerName(LocAward.PlayerName)
            .Season = LocAward.Season
            .SetTeamName(LocAward.TeamName)
            .Week = LocAward.Week
        End With

        AwardList.Add((tAward))
    End Sub

    ''' <summary>
    ''' Reads the single league record into the existing global League object rather than a new one,
    ''' so League has to exist beforehand. It runs after all the list sections and before the record
    ''' blocks. It also sets save name 0, which LeagueSaveDir uses when GetBinary copies the
    ''' league's files afterwards.
    ''' </summary>
    Public Sub GetLeague()
        'Get league record

        Dim z As Short
        Dim LocLeague As League_Input
        Dim tLeague As clsLeague

        LocLeague = Nothing
        FileGet(1, LocLeague)

        ' tLeague refers to the global object itself, so every assignment below changes League
        ' directly.
        tLeague = League
        With tLeague
            .TotalOIDs = LocLeague.TotalOIDs
            .TotalPIDs = LocLeague.TotalPIDs
            .TotalGames = LocLeague.TotalGames
            .ConsecutivePicksRule = LocLeague.ConsecutivePicksRule
            .GameDate = LocLeague.GameDate
            .TeamLoaded = LocLeague.TeamLoaded
            .LeagueLoaded = LocLeague.LeagueLoaded
            .LocalMode = LocLeague.LocalMode
            .IgnoreForeign = LocLeague.IgnoreForeign
            .InitialDraft = LocLeague.InitialDraft
            .LuxuryCap = LocLeague.LuxuryCap
            .NinetyDayRule = LocLeague.NinetyDayRule
            .NumDivisions = LocLeague.NumDivisions
            .NumTeams = LocLeague.NumTeams
            .FinanceModel = LocLeague.FinanceModel
            .SetPlayoffType((LocLeague.PlayoffType))
            .SalaryCap = LocLeague.SalaryCap
            .SeasonID = LocLeague.SeasonID
            .SixtyDayRule = LocLeague.SixtyDayRule
            .ThirtyDayRule = LocLeague.ThirtyDayRule
            .UseOutsideRookies = LocLeague.UseOutsideRookies
            .SimReminder = LocLeague.SimReminder
            .StopOnInjury = LocLeague.StopOnInjury
            .StopOnEmail = LocLeague.StopOnEmail
            .AutoSave = LocLeague.AutoSave
            .OutputPBP = LocLeague.OutputPBP
            .AutoDepth = LocLeague.AutoDepth
            .AutoManage = LocLeague.AutoManage
            .AutoOffseason = LocLeague.AutoOffseason
            .UseForeign = LocLeague.UseForeign
            .UseHighSchool = LocLeague.UseHighSchool
            .IsMPLeague = LocLeague.IsMPLeague
            .ThreePointDone = LocLeague.ThreePointDone
            .DunkDone = LocLeague.DunkDone
            .RookieGameDone = LocLeague.RookieGameDone
            .ASGDone = LocLeague.ASGDone
            .DisplayMode = LocLeague.DisplayMode
            .LastHTML = LocLeague.LastHTML
            .CanBeFired = LocLeague.CanBeFired
            .NoRatings = LocLeague.NoRatings
            .SetFTPPassword((LocLeague.FTPPassword))
            .SetFTPSite((LocLeague.FTPSite))
            .SetFTPUser((LocLeague.FTPUser))
            .SetBannerPath((LocLeague.BannerPath))
            .SetCourtPath((LocLeague.CourtPath))
            .SetLogoPath((LocLeague.LogoPath))
            .SetPhotoPath((LocLeague.PhotoPath))
            .SetNonPlayerPhotoPath((LocLeague.NonPlayerPhotoPath))
            .SetOwnerPhotoPath((LocLeague.OwnerPhotoPath))
            .SetJerseyPath((LocLeague.JerseyPath))
            .SetLeaguePassword(LocLeague.LeaguePassword)


            For z = 1 To 11
                .SetConfName((LocLeague.ConfName((z))), (z))
            Next z
            ' Save name 0, the league folder name, is restored before names 1 to 3, matching the
            ' write order.
            .SetSaveName(LocLeague.SaveName((0)), (0))

            For z = 1 To 3
                .SetLeagueName((LocLeague.LeagueName((z))), (z))
                .SetSaveName((LocLeague.SaveName((z))), (z))
                .SetLeagueLogoPath((LocLeague.LeagueLogoPath((z))), (z))
            Next z

            For z = 1 To 11
                .SetDivName((LocLeague.DivName((z))), (z))
            Next z
            For z = 1 To 4
                .SetChampName((LocLeague.ChampName((z))), (z))
            Next z
            .SetDDSCBPath((LocLeague.DDSCBPath))

            ' These ranges start at 0, matching StoreLeague. Starting them at 1 would leave slot 0
            ' at whatever value League already held.
            For z = 0 To 10
                .SetLeagueMin((LocLeague.LeagueMin((z))), (z))
                .SetLeagueMax((LocLeague.LeagueMax((z))), (z))
            Next z

            ' The 33 Rookie values, indices 0 to 32, are restored in the same range StoreLeague
            ' writes.
            For z = 0 To 32
                .SetRookie((LocLeague.Rookie((z))), (z))
            Next z


        End With
    End Sub

    ''' <summary>
    ''' Builds the current league's folder path from the saves folder and save name 0. GetFullPath
    ''' turns both into absolute paths, so segments such as .. are resolved before the comparison.
    ''' The result has to start with the saves folder path, compared without regard to case, or an
    ''' IOException is raised. For example, a save name of ..\other resolves to a folder named other
    ''' beside saves, which fails the check and throws.
    ''' </summary>
    Private Function LeagueSaveDir() As String
        'Folder of the current league inside the saves folder, ending with a separator
        Dim sBase As String = System.IO.Path.GetFullPath(My.Application.Info.DirectoryPath & "\saves\")
        ' The trailing separator keeps the returned path ready for file names to be appended
        ' directly, as StoreBinary and GetBinary do.
        Dim sDir As String = System.IO.Path.GetFullPath(sBase & League.GetSaveName(0) & "\")
        ' sBase ends in a separator, so a sibling folder whose name merely begins with saves does
        ' not pass this prefix test.
        If Not sDir.StartsWith(sBase, StringComparison.OrdinalIgnoreCase) Then
            Throw New System.IO.IOException("The save name does not name a folder inside the saves folder.")
        End If
        Return sDir
    End Function

End Module
