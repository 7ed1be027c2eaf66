' Turns each RookieList entry into a league player. Then, unless foreign players are ignored, it
' randomly releases young undrafted foreign players from their teams. Each rookie either
' overwrites the first PlayerList entry whose first name is the placeholder "rookie", or is
' appended as a new clsPlayer with new entries in CurrentStatsList, DLeagueStatsList and
' PlayoffStatsList. The stats lists are then addressed by the player's PlayerID, so they must stay
' aligned with PlayerList. Rookies and released players both get TeamID 500, and the release pass
' skips anyone already on 500. For a released player on a human-owned team, an email row is
' written into that GM's save database, and the player is removed from the team's depth chart,
' roster and substitution matrix before his contract and season fields are reset.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class CEndSeason
    ''' <summary>
    ''' Takes no arguments and works entirely on class-level state: RookieList, PlayerList, the
    ''' three stats lists, TeamList, NonPlayerList and League. Every random roll uses Rnd, so
    ''' results depend on the current random seed.
    ''' </summary>
    Private Sub ProcessRookies()
        'Adjust rookies
        Dim wsDraft As DAO.Database
        Dim rsEmails As DAO.Recordset
        Dim SaveName As String
        Dim RookChk As Short
        Dim MaxTeamNumber As Short
        Dim j As Short
        Dim k As Short
        Dim RookNum As Short
        ' The initial instance is replaced before it is ever read; each appended rookie gets three
        ' fresh clsStat objects assigned through this variable.
        Dim Temp As New clsStat
        ' In the rookie loop this flags that a placeholder slot was found and overwritten; in the
        ' release pass it is reused to flag that a player is released.
        Dim except As Boolean
        ' Index of the stats rows to fill for the current rookie: the reused slot's PlayerID, or
        ' PlayerList.Count + 1 for an appended player.
        Dim Thepp As Short
        ' Intermediate terms of the endurance formula, shared by all three endurance calculations;
        ' see the worked example at the first calculation.
        Dim SixStart As Double
        Dim SixEnd As Double
        Dim SixIncrease As Double
        Dim CalcSix As Double
        Dim WeightP As Double
        Dim YearsOfPlay As Double
        ' Order matters: each iteration can consume one placeholder slot, so earlier rookies take
        ' earlier placeholders and only later ones are appended.
        For RookNum = 1 To RookieList.Count
            ' Age is incremented on the RookieList entry itself before being copied, so the player
            ' record and the endurance formula both use the new age.
            RookieList.Item(RookNum).Age = RookieList.Item(RookNum).Age + 1
            ' TotalPIDs grows once per rookie on either path and becomes the rookie's UniqueID, so
            ' a reused slot gets a fresh unique id while keeping its old PlayerID.
            League.TotalPIDs = League.TotalPIDs + 1
            except = False
            ' Linear scan for the first placeholder. Once a slot is overwritten its first name
            ' becomes the rookie's own name, so it no longer matches and the next rookie finds the
            ' next placeholder.
            For RookChk = 1 To PlayerList.Count
                If PlayerList.Item(RookChk).GetFirstName = "rookie" Then
                    except = True
                    ' The reused slot keeps its existing PlayerID, and the stats rows for this
                    ' rookie are looked up by it, so that PlayerID must be a valid index into all
                    ' three stats lists.
                    Thepp = PlayerList.Item(RookChk).PlayerID
                    With PlayerList.Item(RookChk)
                        .Age = RookieList.Item(RookNum).Age
                        .AllStarReserve = False
                        .AllStarStarter = False
                        ' The three attitudes and Motivation start at 100 and SubOut at 85, the
                        ' same values the appended path and the release pass use.
                        .AttitudeC = 100
                        .AttitudeO = 100
                        .AttitudeT = 100
                        .BirdYears = 0
                        .BreakdownAge = 0
                        .CanBeExtended = False
                        Dim Esoteric As Short
                        ' Esoteric is an integer from 1 to 100. Values 1-20 set BoomYear (20%
                        ' chance), 81-100 set BustYear (20%), and 21-80 leave both at 0 (60%). The
                        ' two flags are never both 1.
                        Esoteric = Int(Rnd() * 100) + 1
                        If Esoteric <= 20 Then
                            .BoomYear = 1
                            .BustYear = 0
                        ElseIf Esoteric > 80 Then
                            .BoomYear = 0
                            .BustYear = 1
                        Else
                            .BoomYear = 0
                            .BustYear = 0
                        End If
                        .ChancesLeft = 0
                        ' Setting clsGameStatsList to Nothing drops any per-game history the
                        ' placeholder still held.
                        .clsGameStatsList = Nothing
                        .Consistency = RookieList.Item(RookNum).Consistency
                        .ContractValue = 0
                        .ContractYears = 0
                        .ContractYearsLeft = 0
                        .Country = RookieList.Item(RookNum).Country
                        .Credits = RookieList.Item(RookNum).Credits
                        .CurrentDemand = 0
                        .DayInjured = 0
                        .DaysLeftUntilTradeable = 0
                        .DepthC = RookieList.Item(RookNum).DepthC
                        .DepthPF = RookieList.Item(RookNum).DepthPF
                        .DepthPG = RookieList.Item(RookNum).DepthPG
                        .DepthSF = RookieList.Item(RookNum).DepthSF
                        .DepthSG = RookieList.Item(RookNum).DepthSG
                        ' Destiny is a uniform random integer from 1 to 100.
                        .Destiny = Int(Rnd() * 100) + 1
                        .DraftPick = 0
                        .DraftRound = 0
                        .DraftYear = 0
                        .DunkContestant = False
                        .DunkScore1 = 0
                        .DunkScore2 = 0
                        .Durability = RookieList.Item(RookNum).Durability
                        .Exception = False
                        .Greed = RookieList.Item(RookNum).Greed
                        .HallOfFame = False
                        .Height = RookieList.Item(RookNum).Height
                        .HighAssists = 0
                        .HighBlocks = 0
                        .HighPoints = 0
                        .HighRebounds = 0
                        .HighSteals = 0
                        .Inactive = False
                        .InjuryID = 0
                        .IsRFA = False
                        .JerseyNum = 0
                        .LastTeamID = 0
                        .Loyalty = RookieList.Item(RookNum).Loyalty
                        .MinimumAccepting = 0
                        .MinimumRaise = 0
                        .MinimumYears = 0
                        .MonthG = 0
                        .MonthScore = 0
                        .Motivation = 100
                        .NinetyDayNoTrade = False
                        .NotTradeable = False
                        .OwnedBy = 0
                        .Personality = RookieList.Item(RookNum).Personality
                        .PlayerOfGame = 0
                        .PlayerOfMonth = 0
                        .PlayerOfWeek = 0
                        .PlayForWinner = RookieList.Item(RookNum).PlayForWinner
                        .PlayingTime = RookieList.Item(RookNum).PlayingTime
                        .Popularity = RookieList.Item(RookNum).Popularity
                        .Position = RookieList.Item(RookNum).Position
                        .RaiseDemand = 0
                        .Rhythm = 0
                        .RightsHeld = 0
                        .RookieOfMonth = 0
                        .RookieOptionAvailable = False
                        .RookieOptionTaken = False
                        .RookieReserve = False
                        .RookieStarter = False
                        .SetCollege(RookieList.Item(RookNum).GetCollege)
                        ' Contract and option entries 1 to 7 are all cleared, so no contract data
                        ' carries over into the slot.
                        For j = 1 To 7
                            .SetContractYear(0, j)
                            .SetOptionType(0, j)
                        Next
                        .SetDisplayHeight(RookieList.Item(RookNum).GetDisplayHeight)
                        For j = 1 To 2
                            .SetExperience(0, j)
                        Next
                        .SetFirstName(RookieList.Item(RookNum).GetFirstName)
                        .SetLastName(RookieList.Item(RookNum).GetLastName)
                        .SetPhoto(RookieList.Item(RookNum).GetEndPhoto)
                        ' Each rating is copied for both indexes 1 and 2 of its getter, pairing
                        ' the same index on the getter and the setter.
                        For j = 1 To 2
                            .SetBballIQ(RookieList.Item(RookNum).GetBballIQ(j), j)
                            .SetBlock(RookieList.Item(RookNum).GetBlock(j), j)
                            .SetDefender(RookieList.Item(RookNum).GetDefender(j), j)
                            .SetDiscipline(RookieList.Item(RookNum).GetDiscipline(j), j)
                            .SetDrawFoul(RookieList.Item(RookNum).GetDrawFoul(j), j)
                            .SetDReb(RookieList.Item(RookNum).GetDReb(j), j)
                            .SetFG3(RookieList.Item(RookNum).GetFG3(j), j)
                            .SetFGD(RookieList.Item(RookNum).GetFGD(j), j)
                            .SetFGI(RookieList.Item(RookNum).GetFGI(j), j)
                            .SetFGJ(RookieList.Item(RookNum).GetFGJ(j), j)
                            .SetFT(RookieList.Item(RookNum).GetFT(j), j)
                            .SetHandling(RookieList.Item(RookNum).GetHandling(j), j)
                            .SetOReb(RookieList.Item(RookNum).GetOReb(j), j)
                            .SetPassing(RookieList.Item(RookNum).GetPassing(j), j)
                            .SetPrefDrive(RookieList.Item(RookNum).GetPrefDrive(j), j)
                            .SetPrefDunk(RookieList.Item(RookNum).GetPrefDunk(j), j)
                            .SetPrefJumper(RookieList.Item(RookNum).GetPrefJumper(j), j)
                            .SetPrefPerim(RookieList.Item(RookNum).GetPrefPerim(j), j)
                            .SetPrefPost(RookieList.Item(RookNum).GetPrefPost(j), j)
                            .SetScoring(RookieList.Item(RookNum).GetScoring(j), j)
                            .SetSteal(RookieList.Item(RookNum).GetSteal(j), j)
                        Next
                        ' Scouted credits and potential at indexes 1 to 4 are cleared, so earlier
                        ' scouting of the slot does not carry over to the new rookie.
                        For j = 1 To 4
                            .SetScoutedCredits(0, j)
                            .SetScoutedPotential(0, j)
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
                        ' 500 is the same TeamID that the release pass below excludes from its
                        ' filter and assigns to every released player.
                        .TeamID = 500
                        .ThirtyDayNoTrade = False
                        .ThreeContestant = False
                        .ThreeScore1 = 0
                        .ThreeScore2 = 0
                        .TimeInjured = 0
                        .TitlesWon = 0
                        .TradeBlock = False
                        .UniqueID = League.TotalPIDs
                        .WeekG = 0
                        .WeekScore = 0
                        .Weight = RookieList.Item(RookNum).Weight
                        .WorkEthic = RookieList.Item(RookNum).WorkEthic
                        .YearsDemand = 0
                        .DoubleDoubles = 0
                        .TripleDoubles = 0
                        ' Endurance is 100 minus an age-based penalty, adjusted for weight.
                        ' Example with Age 22 and Weight 220: SixStart = 4/18*22/29*11 ≈ 1.854,
                        ' SixEnd = 18/18*26/22*3.5 ≈ 4.136, SixIncrease = 3.136*21/22*2 ≈ 5.988,
                        ' CalcSix ≈ 0.506, WeightP = -45/265*10 ≈ -1.698, YearsOfPlay ≈ 0.169 +
                        ' 1.182 ≈ 1.350. That gives 100 - 5.991*1.350 - 5.988 + 0.506 + 1.698 ≈
                        ' 88.13, and Int gives 88.
                        SixStart = (.Age - 18) / 18 * (.Age / 29) * 11
                        ' Age appears as a divisor in several terms, so the formula assumes a
                        ' positive Age. At Age 18, SixStart and CalcSix are both 0.
                        SixEnd = (40 - .Age) / 18 * (26 / .Age) * 3.5
                        SixIncrease = (SixEnd - 1) * (21 / .Age) * 2
                        CalcSix = 3 * (SixStart / 11)
                        ' Each pound above 265 lowers endurance and each pound below raises it, by
                        ' 10/265 of a point per pound.
                        WeightP = (.Weight - 265) / 265 * 10
                        YearsOfPlay = SixStart / 11 + SixEnd / 3.5
                        ' Int rounds down, and its Double result is narrowed into Endurance
                        ' implicitly under Option Strict Off. EnduranceMax is always set to 100,
                        ' whatever Endurance comes out as.
                        .Endurance = Int(100 - (SixStart + SixEnd) * (YearsOfPlay) - SixIncrease + CalcSix - WeightP)
                        .EnduranceMax = 100
                    End With
                End If
                ' Forcing the loop variable to Count makes Next step past the end, so the scan
                ' stops right after the first placeholder is overwritten.
                If except Then
                    RookChk = PlayerList.Count
                End If
            Next RookChk
            ' With no placeholder found, a new player is appended. Thepp and the new PlayerID both
            ' equal the list size plus one, computed before Add so they point at the position Add
            ' creates.
            If Not except Then
                Thepp = PlayerList.Count + 1
                Dim addPlayer As New clsPlayer 'Local Variable
                With addPlayer
                    .Age = RookieList.Item(RookNum).Age
                    .AllStarReserve = False
                    .AllStarStarter = False
                    .AttitudeC = 100
                    .AttitudeO = 100
                    .AttitudeT = 100
                    .BirdYears = 0
                    .BreakdownAge = 0
                    .CanBeExtended = False
                    Dim Esoteric As Short
                    Esoteric = Int(Rnd() * 100) + 1
                    If Esoteric <= 20 Then
                        .BoomYear = 1
                        .BustYear = 0
                    ElseIf Esoteric > 80 Then
                        .BoomYear = 0
                        .BustYear = 1
                    Else
                        .BoomYear = 0
                        .BustYear = 0
                    End If
                    .ChancesLeft = 0
                    .clsGameStatsList = Nothing
                    .Consistency = RookieList.Item(RookNum).Consistency
                    .ContractValue = 0
                    .ContractYears = 0
                    .ContractYearsLeft = 0
                    .Country = RookieList.Item(RookNum).Country
                    .Credits = RookieList.Item(RookNum).Credits
                    .CurrentDemand = 0
                    .DayInjured = 0
                    .DaysLeftUntilTradeable = 0
                    .DepthC = RookieList.Item(RookNum).DepthC
                    .DepthPF = RookieList.Item(RookNum).DepthPF
                    .DepthPG = RookieList.Item(RookNum).DepthPG
                    .DepthSF = RookieList.Item(RookNum).DepthSF
                    .DepthSG = RookieList.Item(RookNum).DepthSG
                    .Destiny = Int(Rnd() * 100) + 1
                    .DraftPick = 0
                    .DraftRound = 0
                    .DraftYear = 0
                    .DunkContestant = False
                    .DunkScore1 = 0
                    .DunkScore2 = 0
                    .Durability = RookieList.Item(RookNum).Durability
                    .Exception = False
                    .Greed = RookieList.Item(RookNum).Greed
                    .HallOfFame = False
                    .Height = RookieList.Item(RookNum).Height
                    .HighAssists = 0
                    .HighBlocks = 0
                    .HighPoints = 0
                    .HighRebounds = 0
                    .HighSteals = 0
                    .Inactive = False
                    .InjuryID = 0
                    .IsRFA = False
                    .JerseyNum = 0
                    .LastTeamID = 0
                    .Loyalty = RookieList.Item(RookNum).Loyalty
                    .MinimumAccepting = 0
                    .MinimumRaise = 0
                    .MinimumYears = 0
                    .MonthG = 0
                    .MonthScore = 0
                    .Motivation = 100
                    .NinetyDayNoTrade = False
                    .NotTradeable = False
                    .OwnedBy = 0
                    .Personality = RookieList.Item(RookNum).Personality
                    ' Set before PlayerList.Add, while Count still excludes this player.
                    .PlayerID = PlayerList.Count + 1
                    .PlayerOfGame = 0
                    .PlayerOfMonth = 0
                    .PlayerOfWeek = 0
                    .PlayForWinner = RookieList.Item(RookNum).PlayForWinner
                    .PlayingTime = RookieList.Item(RookNum).PlayingTime
                    .Popularity = RookieList.Item(RookNum).Popularity
                    .Position = RookieList.Item(RookNum).Position
                    .RaiseDemand = 0
                    .Rhythm = 0
                    .RookieOfMonth = 0
                    .RookieOptionAvailable = False
                    .RookieOptionTaken = False
                    .RookieReserve = False
                    .RookieStarter = False
                    .SetCollege(RookieList.Item(RookNum).GetCollege)
                    For j = 1 To 7
                        .SetContractYear(0, j)
                        .SetOptionType(0, j)
                    Next
                    .SetDisplayHeight(RookieList.Item(RookNum).GetDisplayHeight)
                    For j = 1 To 2
                        .SetExperience(0, j)
                    Next
                    .SetFirstName(RookieList.Item(RookNum).GetFirstName)
                    .SetLastName(RookieList.Item(RookNum).GetLastName)
                    .SetPhoto(RookieList.Item(RookNum).GetEndPhoto)
                    For j = 1 To 2
                        .SetBballIQ(RookieList.Item(RookNum).GetBballIQ(j), j)
                        .SetBlock(RookieList.Item(RookNum).GetBlock(j), j)
                        .SetDefender(RookieList.Item(RookNum).GetDefender(j), j)
                        .SetDiscipline(RookieList.Item(RookNum).GetDiscipline(j), j)
                        .SetDrawFoul(RookieList.Item(RookNum).GetDrawFoul(j), j)
                        .SetDReb(RookieList.Item(RookNum).GetDReb(j), j)
                        .SetFG3(RookieList.Item(RookNum).GetFG3(j), j)
                        .SetFGD(RookieList.Item(RookNum).GetFGD(j), j)
                        .SetFGI(RookieList.Item(RookNum).GetFGI(j), j)
                        .SetFGJ(RookieList.Item(RookNum).GetFGJ(j), j)
                        .SetFT(RookieList.Item(RookNum).GetFT(j), j)
                        .SetHandling(RookieList.Item(RookNum).GetHandling(j), j)
                        .SetOReb(RookieList.Item(RookNum).GetOReb(j), j)
                        .SetPassing(RookieList.Item(RookNum).GetPassing(j), j)
                        .SetPrefDrive(RookieList.Item(RookNum).GetPrefDrive(j), j)
                        .SetPrefDunk(RookieList.Item(RookNum).GetPrefDunk(j), j)
                        .SetPrefJumper(RookieList.Item(RookNum).GetPrefJumper(j), j)
                        .SetPrefPerim(RookieList.Item(RookNum).GetPrefPerim(j), j)
                        .SetPrefPost(RookieList.Item(RookNum).GetPrefPost(j), j)
                        .SetScoring(RookieList.Item(RookNum).GetScoring(j), j)
                        .SetSteal(RookieList.Item(RookNum).GetSteal(j), j)
                    Next
                    For j = 1 To 4
                        .SetScoutedCredits(0, j)
                        .SetScoutedPotential(0, j)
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
                    .TeamID = 500
                    .ThirtyDayNoTrade = False
                    .ThreeContestant = False
                    .ThreeScore1 = 0
                    .ThreeScore2 = 0
                    .TimeInjured = 0
                    .TitlesWon = 0
                    .TradeBlock = False
                    .UniqueID = League.TotalPIDs
                    .WeekG = 0
                    .WeekScore = 0
                    .Weight = RookieList.Item(RookNum).Weight
                    .WorkEthic = RookieList.Item(RookNum).WorkEthic
                    .YearsDemand = 0
                    .DoubleDoubles = 0
                    .TripleDoubles = 0
                    'Adjust Endurance
                    SixStart = (.Age - 18) / 18 * (.Age / 29) * 11
                    ' Same endurance formula as for reused slots and released players; the three
                    ' copies have to be changed together.
                    SixEnd = (40 - .Age) / 18 * (26 / .Age) * 3.5
                    SixIncrease = (SixEnd - 1) * (21 / .Age) * 2
                    CalcSix = 3 * (SixStart / 11)
                    WeightP = (.Weight - 265) / 265 * 10
                    YearsOfPlay = SixStart / 11 + SixEnd / 3.5
                    .Endurance = Int(100 - (SixStart + SixEnd) * (YearsOfPlay) - SixIncrease + CalcSix - WeightP)
                    .EnduranceMax = 100
                End With
                ' One stats object per list is appended, each with the same PlayerID. Item(Thepp)
                ' further down reaches these new objects only if each stats list held as many
                ' items as PlayerList did before this Add.
                PlayerList.Add(addPlayer)
                Temp = New clsStat
                Temp.PlayerID = Thepp
                CurrentStatsList.Add(Temp)
                Temp = New clsStat
                Temp.PlayerID = Thepp
                DLeagueStatsList.Add(Temp)
                Temp = New clsStat
                Temp.PlayerID = Thepp
                PlayoffStatsList.Add(Temp)
            End If
            ' Current-season stats keep the rookie's per-game averages and shooting percentages
            ' from RookieList, while every counting total and game count is zeroed. This applies
            ' to reused slots as well as appended players.
            With CurrentStatsList.Item(Thepp)
                .APG = RookieList.Item(RookNum).APG
                .Assists = 0
                .Blocks = 0
                .BPG = RookieList.Item(RookNum).BPG
                .DoubleDoubles = 0
                .DQ = 0
                .DRebs = 0
                .DrivesFaced = 0
                .DrivesStopped = 0
                .dRPG = 0
                .Ejections = 0
                .FG3PA = 0
                .FG3PM = 0
                .FG3PPct = RookieList.Item(RookNum).FG3Percent
                .FGA = 0
                .FGIA = 0
                .FGIM = 0
                .FGJA = 0
                .FGJM = 0
                .FGM = 0
                .FGPct = RookieList.Item(RookNum).FGPercent
                .Fouls = 0
                .FTA = 0
                .FTM = 0
                .FTPct = RookieList.Item(RookNum).FTPercent
                .G = 0
                .GS = 0
                .Minutes = 0
                .MPG = RookieList.Item(RookNum).MPG
                .OffFloor = 0
                .OnFloor = 0
                .ORebs = 0
                .ORPG = 0
                .PlayerID = Thepp
                .Points = 0
                .PointsAllowed = 0
                .PPG = RookieList.Item(RookNum).PPG
                .RPG = RookieList.Item(RookNum).RPG
                .SeasonID = 0
                .ShotsFaced = 0
                .SPG = RookieList.Item(RookNum).SPG
                .Steals = 0
                ' The team is stored as the string "0" rather than a number.
                .SetTeam(CStr(0))
                .Techs = 0
                .TOForced = 0
                .TOPG = RookieList.Item(RookNum).TOPG
                .Touches = 0
                .TripleDoubles = 0
                .Turnovers = 0
            End With
            ' D-league and playoff rows are zeroed completely, averages included, on both the
            ' reused and the appended path.
            With DLeagueStatsList.Item(Thepp)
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
                .PlayerID = Thepp
                .Points = 0
                .PointsAllowed = 0
                .PPG = 0
                .RPG = 0
                .SeasonID = 0
                .ShotsFaced = 0
                .SPG = 0
                .Steals = 0
                .SetTeam(CStr(0))
                .Techs = 0
                .TOForced = 0
                .TOPG = 0
                .Touches = 0
                .TripleDoubles = 0
                .Turnovers = 0
            End With
            With PlayoffStatsList.Item(Thepp)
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
                .PlayerID = Thepp
                .Points = 0
                .PointsAllowed = 0
                .PPG = 0
                .RPG = 0
                .SeasonID = 0
                .ShotsFaced = 0
                .SPG = 0
                .Steals = 0
                .SetTeam(CStr(0))
                .Techs = 0
                .TOForced = 0
                .TOPG = 0
                .Touches = 0
                .TripleDoubles = 0
                .Turnovers = 0
            End With
        Next RookNum
        'Release Euros
        If League.IgnoreForeign = False Then
            ' The release pass runs only when League.IgnoreForeign is False. It walks every
            ' player, including the rookies just placed, but those have TeamID 500 and fail the
            ' filter.
            For j = 1 To PlayerList.Count
                except = False
                With PlayerList.Item(j)
                    ' A candidate must be 24 or younger, have DraftYear 0, a Country above 1, and
                    ' a TeamID above 48 other than 500. Age here is the player's current age,
                    ' which this pass does not increment.
                    If (.Age <= 24 And .DraftYear = 0 And .TeamID > 48 And .TeamID <> 500 And .Country > 1) Then
                        MaxTeamNumber = 0
                        ' Higher Credits give a higher percent chance of release. Example: Credits
                        ' 1000 falls in the 930 tier, so MaxTeamNumber is 55; a roll of 40
                        ' releases the player and a roll of 56 does not. Below 370 the chance is
                        ' 0, because the roll is at least 1.
                        If .Credits >= 1950 Then
                            MaxTeamNumber = 95
                        ElseIf .Credits >= 1600 Then
                            MaxTeamNumber = 85
                        ElseIf .Credits >= 1250 Then
                            MaxTeamNumber = 70
                        ElseIf .Credits >= 930 Then
                            MaxTeamNumber = 55
                        ElseIf .Credits >= 630 Then
                            MaxTeamNumber = 35
                        ElseIf .Credits >= 370 Then
                            MaxTeamNumber = 20
                        Else
                            MaxTeamNumber = 0
                        End If
                        ' k holds a random integer from 1 to 100 here; after the decision it is
                        ' reused as a loop counter below.
                        k = Int(Rnd() * 100) + 1
                        If k <= MaxTeamNumber Then
                            except = True
                        End If
                    End If
                End With
                ' All team cleanup below reads TeamList.Item(.TeamID), which must still be the old
                ' team. TeamID is therefore changed to 500 only after that cleanup.
                If except = True Then
                    'Send Email
                    With PlayerList.Item(j)
                        ' Only human-owned teams are notified. The save file is found in the
                        ' application's saves folder by the GM's first and last name with the .coa
                        ' extension, using the team's GMID to look up NonPlayerList.
                        If TeamList.Item(.TeamID).HumanOwned Then
                            'This is a human team
                            SaveName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(.TeamID).GMID).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(.TeamID).GMID).GetLastName & ".coa"
                            ' An engine option is set before opening. The database is opened with
                            ' the read-only argument False so the new email row can be written.
                            DAODBEngine_definst.SetOption(62, 15000)
                            wsDraft = DAODBEngine_definst.OpenDatabase(SaveName, True, False, ";pwd=YOUR_PASSWORD")
                            ' One row is added to the Emails table per released player. UserID
                            ' ties it to the GM, TeamID to the old team, and Type marks it as a
                            ' draft-declaration notice.
                            rsEmails = wsDraft.OpenRecordset("Emails")
                            rsEmails.AddNew()
                            rsEmails.Fields("From").Value = League.GetSaveName(1) & " League Commissioner"
                            rsEmails.Fields("Subject").Value = .GetFirstName & " " & .GetLastName & " declares for draft"
                            rsEmails.Fields("Message").Value = "I am writing to inform you that " & .GetFirstName & " " & .GetLastName & " has declared himself eligible for our draft. He will immediately be leaving your team and preparing for the draft. If he should go undrafted he will become a free agent to be signed by any team in any league."
                            ' Day is the league's current GameDate; ActionNeeded, ActionTaken and
                            ' Read all start at 0.
                            rsEmails.Fields("Day").Value = League.GameDate
                            rsEmails.Fields("UserID").Value = TeamList.Item(.TeamID).GMID
                            rsEmails.Fields("ActionNeeded").Value = 0
                            rsEmails.Fields("ActionTaken").Value = 0
                            rsEmails.Fields("Read").Value = 0
                            rsEmails.Fields("Player").Value = .PlayerID
                            rsEmails.Fields("TeamID").Value = .TeamID
                            rsEmails.Fields("Type").Value = "eurodraftnotify"
                            ' Update commits the new row before the recordset is closed.
                            rsEmails.Update(1, False)
                            rsEmails.Close()
                            ' The recordset is closed and released before its database. Both COM
                            ' references are released explicitly so the save file is not held open
                            ' between players.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(rsEmails)
                            wsDraft.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(wsDraft)
                        End If
                        ' Every depth-chart slot from 1 to 15 that holds the player is set to 0;
                        ' the chart is not compacted.
                        For k = 1 To 15
                            If TeamList.Item(.TeamID).GetDepthChart(k) = .PlayerID Then
                                TeamList.Item(.TeamID).SetDepthChart(0, k)
                            End If
                        Next
                        ' Roster removal deletes the player's slot by shifting slots k+1 to 20
                        ' down one and zeroing slot 20. Example: slots [7, 9, 12, 4, 0, ...] with
                        ' 12 at k = 3 become [7, 9, 4, 0, ...].
                        For k = 1 To 20
                            If TeamList.Item(.TeamID).GetCurrentPlayers(k) = .PlayerID Then
                                For RookChk = k To 19
                                    TeamList.Item(.TeamID).SetCurrentPlayers(TeamList.Item(.TeamID).GetCurrentPlayers(RookChk + 1), RookChk)
                                Next
                                TeamList.Item(.TeamID).SetCurrentPlayers(0, 20)
                                ' Setting k to 20 ends the search after the first match, so only
                                ' the first occurrence is removed.
                                k = 20
                            End If
                        Next
                        ' NumPlayers on the old team drops by one for each released player.
                        TeamList.Item(.TeamID).NumPlayers = TeamList.Item(.TeamID).NumPlayers - 1
                        ' NumInactive has to be adjusted here, before .Inactive is reset to False
                        ' further down; afterwards the flag would no longer show that he counted
                        ' as inactive.
                        If .Inactive Then
                            TeamList.Item(.TeamID).NumInactive = TeamList.Item(.TeamID).NumInactive - 1
                        End If
                        ' The substitution matrix is 5 by 26, and every cell holding the player is
                        ' cleared to 0.
                        For k = 1 To 5
                            For RookChk = 1 To 26
                                If TeamList.Item(.TeamID).GetSubMatrix(k, RookChk) = .PlayerID Then
                                    TeamList.Item(.TeamID).SetSubMatrix(0, k, RookChk)
                                End If
                            Next
                        Next
                        ' The reset mirrors the rookie setup, but the player keeps his ratings,
                        ' name, age, physical and personality attributes, Destiny, scouting
                        ' values, PlayerID, UniqueID and stats rows. He enters the pool with his
                        ' existing profile.
                        .AllStarReserve = False
                        .AllStarStarter = False
                        .AttitudeC = 100
                        .AttitudeO = 100
                        .AttitudeT = 100
                        .BirdYears = 0
                        .BreakdownAge = 0
                        .CanBeExtended = False
                        Dim Esoteric As Short
                        ' Boom and bust are re-rolled with the same 20/60/20 split used for
                        ' rookies.
                        Esoteric = Int(Rnd() * 100) + 1
                        If Esoteric <= 20 Then
                            .BoomYear = 1
                            .BustYear = 0
                        ElseIf Esoteric > 80 Then
                            .BoomYear = 0
                            .BustYear = 1
                        Else
                            .BoomYear = 0
                            .BustYear = 0
                        End If
                        .ChancesLeft = 0
                        .clsGameStatsList = Nothing
                        .ContractValue = 0
                        .ContractYears = 0
                        .ContractYearsLeft = 0
                        .CurrentDemand = 0
                        .DayInjured = 0
                        .DaysLeftUntilTradeable = 0
                        .DraftPick = 0
                        .DraftRound = 0
                        .DraftYear = 0
                        .DunkContestant = False
                        .DunkScore1 = 0
                        .DunkScore2 = 0
                        .Exception = False
                        .HallOfFame = False
                        .HighAssists = 0
                        .HighBlocks = 0
                        .HighPoints = 0
                        .HighRebounds = 0
                        .HighSteals = 0
                        .Inactive = False
                        .InjuryID = 0
                        .IsRFA = False
                        .JerseyNum = 0
                        .LastTeamID = 0
                        .MinimumAccepting = 0
                        .MinimumRaise = 0
                        .MinimumYears = 0
                        .MonthG = 0
                        .MonthScore = 0
                        .Motivation = 100
                        .NinetyDayNoTrade = False
                        .NotTradeable = False
                        .OwnedBy = 0
                        .RaiseDemand = 0
                        .Rhythm = 0
                        .RookieOptionAvailable = False
                        .RookieOptionTaken = False
                        .RookieReserve = False
                        .RookieStarter = False
                        For k = 1 To 7
                            .SetContractYear(0, k)
                            .SetOptionType(0, k)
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
                        ' From here on the player fails the TeamID <> 500 filter, like the rookies
                        ' placed above.
                        .TeamID = 500
                        .ThirtyDayNoTrade = False
                        .ThreeContestant = False
                        .ThreeScore1 = 0
                        .ThreeScore2 = 0
                        .TimeInjured = 0
                        .TitlesWon = 0
                        .TradeBlock = False
                        .WeekG = 0
                        .WeekScore = 0
                        .YearsDemand = 0
                        .DoubleDoubles = 0
                        .TripleDoubles = 0
                        'Adjust Endurance
                        SixStart = (.Age - 18) / 18 * (.Age / 29) * 11
                        ' Endurance is recomputed from his current Age and Weight with the same
                        ' formula, replacing whatever endurance he had before release.
                        SixEnd = (40 - .Age) / 18 * (26 / .Age) * 3.5
                        SixIncrease = (SixEnd - 1) * (21 / .Age) * 2
                        CalcSix = 3 * (SixStart / 11)
                        WeightP = (.Weight - 265) / 265 * 10
                        YearsOfPlay = SixStart / 11 + SixEnd / 3.5
                        .Endurance = Int(100 - (SixStart + SixEnd) * (YearsOfPlay) - SixIncrease + CalcSix - WeightP)
                        .EnduranceMax = 100
                    End With
                End If
            Next j
        End If
    End Sub
End Class
