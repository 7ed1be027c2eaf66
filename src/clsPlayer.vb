''' <summary>
''' Holds one player's identity, ratings, contract, award and training data, mostly as public
''' fields. Names, photo, height text and college, along with the indexed rating, preference,
''' scouting and contract arrays, are private and reached through Get/Set pairs. Each indexed pair
''' reads or writes one array slot directly, with no checks beyond the array bounds. GetPhoto works
''' out an image file name by probing the application's graphics folder with the stored names. The
''' game-stats property creates its stats object the first time it is read.
''' </summary>
Public Class clsPlayer
    Public PlayerID As Short
    Public UniqueID As Integer
    Public TeamID As Short
    Public Destiny As Short
    Public Country As Short
    Private mFirstName As String
    Private mLastName As String
    Private mPhoto As String
    Public DepthPG As Boolean
    Public DepthSG As Boolean
    Public DepthSF As Boolean
    Public DepthPF As Boolean
    Public DepthC As Boolean
    Public Inactive As Boolean
    Public Position As Short
    Public Age As Short
    Public JerseyNum As Short
    Public Height As Short
    Public Weight As Short
    ''' <summary>
    ''' Three slots, indices 0 to 2. GetExperience and SetExperience index straight into it, so any
    ''' other index throws IndexOutOfRangeException.
    ''' </summary>
    Private miExperience(2) As Short
    Private mDisplayHeight As String
    Private mCollege As String
    Public DraftRound As Short
    Public DraftPick As Short
    Public DraftYear As Short
    Public AttitudeC As Double
    Public AttitudeT As Double
    Public AttitudeO As Double
    Public Motivation As Double
    Public Consistency As Short
    Public Rhythm As Short
    Public Greed As Short
    Public Loyalty As Short
    Public PlayForWinner As Short
    Public PlayingTime As Short
    Public Personality As Short
    Public Durability As Short
    Public WorkEthic As Short
    Public Popularity As Short
    ''' <summary>
    ''' The two scouted arrays, and every rating array from miFGD down to miBballIQ, have five slots
    ''' each, indices 0 to 4.
    ''' </summary>
    Private mScoutedCredits(4) As Short
    Private mScoutedPotential(4) As Short
    ''' <summary>
    ''' The five shot-preference arrays have three slots each, indices 0 to 2, so their Get/Set
    ''' index must stay in that range.
    ''' </summary>
    Private miPrefDunk(2) As Short
    Private miPrefPost(2) As Short
    Private miPrefDrive(2) As Short
    Private miPrefJumper(2) As Short
    Private miPrefPerim(2) As Short
    Private miFGD(4) As Short
    Private miFGI(4) As Short
    Private miFGJ(4) As Short
    Private miFT(4) As Short
    Private miFG3(4) As Short
    Private miScoring(4) As Short
    Private miPassing(4) As Short
    Private miHandling(4) As Short
    Private miOReb(4) As Short
    Private miDReb(4) As Short
    Private miBlock(4) As Short
    Private miSteal(4) As Short
    Private miDefender(4) As Short
    Private miDiscipline(4) As Short
    Private miDrawFoul(4) As Short
    Private miBballIQ(4) As Short
    Public Endurance As Short
    Public EnduranceMax As Short
    Public TimeInjured As Short
    Public InjuryLength As Short
    Public DayInjured As Short
    Public InjuryID As Short
    Public SubOut As Short
    Public Credits As Integer
    Public ContractYears As Short
    Public ContractYearsLeft As Short
    Public ContractValue As Integer
    ''' <summary>
    ''' Both contract arrays have eight slots, indices 0 to 7, and are reached one index at a time
    ''' through their Get/Set pairs.
    ''' </summary>
    Private miContractYear(7) As Integer
    Private miOptionType(7) As Short
    Public Exception As Boolean
    Public BirdYears As Short
    Public LastTeamID As Short
    Public CanBeExtended As Boolean
    Public RookieOptionAvailable As Boolean
    Public RookieOptionTaken As Boolean
    Public IsRFA As Boolean
    Public NinetyDayNoTrade As Boolean
    Public SixtyDayNoTrade As Boolean
    Public ThirtyDayNoTrade As Boolean
    Public DaysLeftUntilTradeable As Short
    Public NotTradeable As Boolean
    Public TradeBlock As Boolean
    Public OwnedBy As Short
    Public RightsHeld As Short
    Public CurrentDemand As Integer
    Public MinimumAccepting As Integer
    Public YearsDemand As Short
    Public MinimumYears As Short
    Public RaiseDemand As Short
    Public MinimumRaise As Short
    Public ChancesLeft As Short
    Public AllStarStarter As Boolean
    Public AllStarReserve As Boolean
    Public RookieStarter As Boolean
    Public RookieReserve As Boolean
    Public SophStarter As Boolean
    Public SophReserve As Boolean
    Public ThreeContestant As Boolean
    Public DunkContestant As Boolean
    Public ThreeScore1 As Short
    Public ThreeScore2 As Short
    Public DunkScore1 As Short
    Public DunkScore2 As Short
    Public BoomYear As Short
    Public BustYear As Short
    Public BreakdownAge As Short
    Public HighPoints As Short
    Public HighRebounds As Short
    Public HighAssists As Short
    Public HighBlocks As Short
    Public HighSteals As Short
    Public HallOfFame As Boolean
    Public PlayerOfGame As Short
    Public PlayerOfWeek As Short
    Public PlayerOfMonth As Short
    Public RookieOfMonth As Short
    Public TitlesWon As Short
    Public DoubleDoubles As Integer
    Public TripleDoubles As Integer
    Public WeekScore As Integer
    Public WeekG As Short
    Public MonthScore As Integer
    Public MonthG As Short
    Public TC_FT As Short
    Public TC_FGD As Short
    Public TC_FGI As Short
    Public TC_FGJ As Short
    Public TC_3PT As Short
    Public TC_Agility As Short
    Public TC_WeightTrain As Short
    Public TC_FreeTime As Short
    ''' <summary>
    ''' Backing field for clsGameStatsList. It stays Nothing until that property is first read or
    ''' assigned.
    ''' </summary>
    Private mclsStats As clsPlayerGameStats

    Public Function GetFirstName() As String
        GetFirstName = mFirstName
    End Function

    ''' <summary>
    ''' The first and last names set here also build the name-based file that GetPhoto looks for, so
    ''' changing either name can change which image is returned.
    ''' </summary>
    Public Sub SetFirstName(sFirstName As String)
        mFirstName = sFirstName
    End Sub

    Public Function GetLastName() As String
        GetLastName = mLastName
    End Function

    Public Sub SetLastName(sLastName As String)
        mLastName = sLastName
    End Sub

    ''' <summary>
    ''' Returns a file name relative to the graphics/players folder, trying three sources in turn.
    ''' Each test relies on Dir returning an empty string when no file matches.
    ''' </summary>
    Public Function GetPhoto() As String
        ' First choice is a file named after the player. Both names are lower-cased and trimmed,
        ' then joined with an underscore, so "John " and "Smith" look for "john_smith.jpg"
        ' directly under graphics/players.
        If Dir(My.Application.Info.DirectoryPath & "/graphics/players/" & Trim(LCase(mFirstName)) & "_" & Trim(LCase(mLastName)) & ".jpg") = "" Then
            ' OrElse skips the Dir call when the stored photo is blank, so an empty photo goes
            ' straight to default.jpg and the fac folder itself is never probed.
            If Trim(mPhoto) = "" OrElse Dir(My.Application.Info.DirectoryPath & "/graphics/players/fac/" & Trim(mPhoto)) = "" Then
                GetPhoto = "default.jpg"
            Else
                ' The stored photo name is trimmed and prefixed with its subfolder, so callers can
                ' still join the result to graphics/players just like the other two outcomes.
                GetPhoto = "fac/" & Trim(mPhoto)
            End If
        Else
            ' The same lower-cased, trimmed name that was tested above is returned, so the result
            ' matches the file that was actually found.
            GetPhoto = Trim(LCase(mFirstName)) & "_" & Trim(LCase(mLastName)) & ".jpg"
        End If
    End Function

    ''' <summary>
    ''' Returns the stored photo value exactly as set, with no trimming, subfolder prefix or
    ''' existence check. The result can therefore differ from what GetPhoto gives.
    ''' </summary>
    Public Function GetPhotoPath() As String
        GetPhotoPath = mPhoto
    End Function

    Public Sub SetPhoto(sPhoto As String)
        mPhoto = sPhoto
    End Sub

    Public Function GetDisplayHeight() As String
        GetDisplayHeight = mDisplayHeight
    End Function

    Public Sub SetDisplayHeight(sDisplayHeight As String)
        mDisplayHeight = sDisplayHeight
    End Sub

    Public Function GetCollege() As String
        GetCollege = mCollege
    End Function

    Public Sub SetCollege(sCollege As String)
        mCollege = sCollege
    End Sub

    ''' <summary>
    ''' The stored Short widens to Integer on return. As in every setter in this class,
    ''' SetExperience takes the value first and the index second.
    ''' </summary>
    Public Function GetExperience(iIndex As Short) As Integer
        GetExperience = miExperience(iIndex)
    End Function

    Public Sub SetExperience(iExperience As Short, iIndex As Short)
        miExperience(iIndex) = iExperience
    End Sub

    Public Function GetContractYear(iIndex As Short) As Integer
        GetContractYear = miContractYear(iIndex)
    End Function

    ''' <summary>
    ''' Contract year values are stored as Integer, unlike the Short rating arrays. Option types use
    ''' the same eight-slot indexing through SetOptionType and GetOptionType.
    ''' </summary>
    Public Sub SetContractYear(iContractYear As Integer, iIndex As Short)
        miContractYear(iIndex) = iContractYear
    End Sub

    Public Function GetOptionType(iIndex As Short) As Short
        GetOptionType = miOptionType(iIndex)
    End Function

    Public Sub SetOptionType(iOptionType As Short, iIndex As Short)
        miOptionType(iIndex) = iOptionType
    End Sub

    ''' <summary>
    ''' Scouted credits and scouted potential each use their own five-slot array, so the same index
    ''' can be read from both.
    ''' </summary>
    Public Function GetScoutedCredits(iIndex As Short) As Short
        GetScoutedCredits = mScoutedCredits(iIndex)
    End Function

    Public Sub SetScoutedCredits(iScoutedCredits As Short, iIndex As Short)
        mScoutedCredits(iIndex) = iScoutedCredits
    End Sub

    Public Function GetScoutedPotential(iIndex As Short) As Short
        GetScoutedPotential = mScoutedPotential(iIndex)
    End Function

    Public Sub SetScoutedPotential(iScoutedPotential As Short, iIndex As Short)
        mScoutedPotential(iIndex) = iScoutedPotential
    End Sub

    ''' <summary>
    ''' Each preference pair below touches one slot of its three-slot array. The value comes before
    ''' the index in every Set call.
    ''' </summary>
    Public Function GetPrefDunk(iIndex As Short) As Short
        GetPrefDunk = miPrefDunk(iIndex)
    End Function

    Public Sub SetPrefDunk(iPrefDunk As Short, iIndex As Short)
        miPrefDunk(iIndex) = iPrefDunk
    End Sub

    Public Function GetPrefPost(iIndex As Short) As Short
        GetPrefPost = miPrefPost(iIndex)
    End Function

    Public Sub SetPrefPost(iPrefPost As Short, iIndex As Short)
        miPrefPost(iIndex) = iPrefPost
    End Sub

    Public Function GetPrefDrive(iIndex As Short) As Short
        GetPrefDrive = miPrefDrive(iIndex)
    End Function

    Public Sub SetPrefDrive(iPrefDrive As Short, iIndex As Short)
        miPrefDrive(iIndex) = iPrefDrive
    End Sub

    Public Function GetPrefJumper(iIndex As Short) As Short
        GetPrefJumper = miPrefJumper(iIndex)
    End Function

    Public Sub SetPrefJumper(iPrefJumper As Short, iIndex As Short)
        miPrefJumper(iIndex) = iPrefJumper
    End Sub

    Public Function GetPrefPerim(iIndex As Short) As Short
        GetPrefPerim = miPrefPerim(iIndex)
    End Function

    Public Sub SetPrefPerim(iPrefPerim As Short, iIndex As Short)
        miPrefPerim(iIndex) = iPrefPerim
    End Sub

    ''' <summary>
    ''' Every rating pair from here down reads or writes one slot of its five-slot array, so the
    ''' index must be 0 to 4. Values are Short, so converting a larger number such as 40000 into the
    ''' parameter raises an overflow error before anything is stored.
    ''' </summary>
    Public Function GetFGD(iIndex As Short) As Short
        GetFGD = miFGD(iIndex)
    End Function

    Public Sub SetFGD(iFGD As Short, iIndex As Short)
        miFGD(iIndex) = iFGD
    End Sub

    Public Function GetFGI(iIndex As Short) As Short
        GetFGI = miFGI(iIndex)
    End Function

    Public Sub SetFGI(iFGI As Short, iIndex As Short)
        miFGI(iIndex) = iFGI
    End Sub

    Public Function GetFGJ(iIndex As Short) As Short
        GetFGJ = miFGJ(iIndex)
    End Function

    Public Sub SetFGJ(iFGJ As Short, iIndex As Short)
        miFGJ(iIndex) = iFGJ
    End Sub

    Public Function GetFT(iIndex As Short) As Short
        GetFT = miFT(iIndex)
    End Function

    Public Sub SetFT(iFT As Short, iIndex As Short)
        miFT(iIndex) = iFT
    End Sub

    Public Function GetFG3(iIndex As Short) As Short
        GetFG3 = miFG3(iIndex)
    End Function

    Public Sub SetFG3(iFG3 As Short, iIndex As Short)
        miFG3(iIndex) = iFG3
    End Sub

    Public Function GetScoring(iIndex As Short) As Short
        GetScoring = miScoring(iIndex)
    End Function

    Public Sub SetScoring(iScoring As Short, iIndex As Short)
        miScoring(iIndex) = iScoring
    End Sub

    Public Function GetPassing(iIndex As Short) As Short
        GetPassing = miPassing(iIndex)
    End Function

    Public Sub SetPassing(iPassing As Short, iIndex As Short)
        miPassing(iIndex) = iPassing
    End Sub

    Public Function GetHandling(iIndex As Short) As Short
        GetHandling = miHandling(iIndex)
    End Function

    Public Sub SetHandling(iHandling As Short, iIndex As Short)
        miHandling(iIndex) = iHandling
    End Sub

    Public Function GetOReb(iIndex As Short) As Short
        GetOReb = miOReb(iIndex)
    End Function

    Public Sub SetOReb(iOReb As Short, iIndex As Short)
        miOReb(iIndex) = iOReb
    End Sub

    Public Function GetDReb(iIndex As Short) As Short
        GetDReb = miDReb(iIndex)
    End Function

    Public Sub SetDReb(iDReb As Short, iIndex As Short)
        miDReb(iIndex) = iDReb
    End Sub

    Public Function GetBlock(iIndex As Short) As Short
        GetBlock = miBlock(iIndex)
    End Function

    Public Sub SetBlock(iBlock As Short, iIndex As Short)
        miBlock(iIndex) = iBlock
    End Sub

    Public Function GetSteal(iIndex As Short) As Short
        GetSteal = miSteal(iIndex)
    End Function

    Public Sub SetSteal(iSteal As Short, iIndex As Short)
        miSteal(iIndex) = iSteal
    End Sub

    Public Function GetDefender(iIndex As Short) As Short
        GetDefender = miDefender(iIndex)
    End Function

    Public Sub SetDefender(iDefender As Short, iIndex As Short)
        miDefender(iIndex) = iDefender
    End Sub

    Public Function GetDiscipline(iIndex As Short) As Short
        GetDiscipline = miDiscipline(iIndex)
    End Function

    Public Sub SetDiscipline(iDiscipline As Short, iIndex As Short)
        miDiscipline(iIndex) = iDiscipline
    End Sub

    Public Function GetDrawFoul(iIndex As Short) As Short
        GetDrawFoul = miDrawFoul(iIndex)
    End Function

    Public Sub SetDrawFoul(iDrawFoul As Short, iIndex As Short)
        miDrawFoul(iIndex) = iDrawFoul
    End Sub

    Public Function GetBballIQ(iIndex As Short) As Short
        GetBballIQ = miBballIQ(iIndex)
    End Function

    Public Sub SetBballIQ(iBballIQ As Short, iIndex As Short)
        miBballIQ(iIndex) = iBballIQ
    End Sub

    ''' <summary>
    ''' The Get side creates an empty clsPlayerGameStats on first read, so a read never yields
    ''' Nothing. Assigning Nothing through Set drops the current stats object, and the next read
    ''' then builds a fresh empty one.
    ''' </summary>
    Public Property clsGameStatsList As clsPlayerGameStats
        Get
            If mclsStats Is Nothing Then mclsStats = New clsPlayerGameStats
            clsGameStatsList = mclsStats
        End Get
        Set(value As clsPlayerGameStats)
            mclsStats = value
        End Set
    End Property


End Class
