''' <summary>
''' Plain data holder for league-wide settings. As in clsTeam, each array has one slot more than its
''' declared upper bound, starting at 0, and setters take the value first and the index last.
''' </summary>
Public Class clsLeague
    ''' <summary>
    ''' Public fields are read and written directly, with no checks. Numeric fields start at 0 and
    ''' Boolean fields start at False until a caller assigns them.
    ''' </summary>
    Public TotalPIDs As Integer
	Public TotalOIDs As Integer
	Public TotalGames As Integer
    ''' <summary>
    ''' Short fields hold -32768 to 32767. Converting a larger Integer into one raises an overflow
    ''' error instead of storing a wrapped value.
    ''' </summary>
    Public SeasonID As Short
    Public GameDate As Short
    Public TeamLoaded As Short
    Public LeagueLoaded As Short
    Public NumDivisions As Short
    Public NumTeams As Short
    Public FinanceModel As Short
    Public SalaryCap As Integer
	Public LuxuryCap As Integer
	''' <summary>
	''' These Boolean flags are separate fields, and the class keeps no relation between them, such
	''' as between NinetyDayRule, SixtyDayRule and ThirtyDayRule.
	''' </summary>
	Public LocalMode As Boolean
	Public InitialDraft As Boolean
	Public NinetyDayRule As Boolean
	Public SixtyDayRule As Boolean
	Public ThirtyDayRule As Boolean
	Public ConsecutivePicksRule As Boolean
	Public UseOutsideRookies As Boolean
	Public SimReminder As Boolean
	Public StopOnInjury As Boolean
	Public StopOnEmail As Boolean
	Public AutoSave As Boolean
	Public OutputPBP As Boolean
    Public AutoDepth As Boolean
    Public AutoManage As Boolean
	Public AutoOffseason As Boolean
    Public UseForeign As Boolean
    Public UseHighSchool As Boolean
    Public IsMPLeague As Boolean
    Public ThreePointDone As Boolean
	Public DunkDone As Boolean
	Public RookieGameDone As Boolean
	Public ASGDone As Boolean
    Public DisplayMode As Short
    Public LastHTML As Short
    Public CanBeFired As Boolean
    Public NoRatings As Boolean
    Public IgnoreForeign As Boolean

	''' <summary>
	''' Each String array element starts as Nothing, so a getter returns Nothing for any slot that
	''' was never set. msLeagueName and msSaveName take indices 0 to 3. An index outside an array's
	''' range throws IndexOutOfRangeException in both the getter and the setter.
	''' </summary>
	Private msLeagueName(3) As String
	Private msSaveName(3) As String
	''' <summary>
	''' msConfName and msDivName have 12 slots, 0 to 11, while msChampNames has 5 slots, 0 to 4.
	''' </summary>
	Private msConfName(11) As String
	Private msDivName(11) As String
	Private msChampNames(4) As String
	Private msSeries(3) As String
	''' <summary>
	''' mlLeagueMin and mlLeagueMax hold 11 values each, indices 0 to 10.
	''' </summary>
	Private mlLeagueMin(10) As Integer
	''' <summary>
	''' Both tier arrays start filled with 0. GetLeagueMin or GetLeagueMax therefore returns 0 for
	''' any tier that was never set, including clamped reads above 10 when slot 10 is unset.
	''' </summary>
	Private mlLeagueMax(10) As Integer
	Private mlRookie(32) As Integer
	''' <summary>
	''' The single-value strings below start as Nothing and are stored and returned exactly as
	''' passed. No getter substitutes a default.
	''' </summary>
	Private msFTPSite As String
	Private msFTPUser As String
	Private msFTPPassword As String
	Private msPlayoffType As String
	Private msBannerPath As String
	Private msCourtPath As String
	Private msLogoPath As String
	Private msPhotoPath As String
	Private msNonPlayerPhotoPath As String
	Private msOwnerPhotoPath As String
	Private msJerseyPath As String
	Private msDDSCBPath As String
	Private msLeaguePassword As String
	''' <summary>
	''' Valid indices are 0 to 3. Only GetLeagueMin and GetLeagueMax clamp their index; this getter
	''' and all the other indexed accessors pass it straight to the array.
	''' </summary>
	Public Function GetLeagueName(ByVal iIndex As Short) As String
		Return msLeagueName(iIndex)
	End Function
	Public Sub SetLeagueName(ByVal sLeagueName As String, ByVal iIndex As Short)
		msLeagueName(iIndex) = sLeagueName
	End Sub
	Public Function GetSaveName(ByVal iIndex As Short) As String
		Return msSaveName(iIndex)
	End Function
	Public Sub SetSaveName(ByVal sSaveName As String, ByVal iIndex As Short)
		msSaveName(iIndex) = sSaveName
	End Sub
	Public Function GetDDSCBPath() As String
		Return msDDSCBPath
	End Function
	Public Sub SetDDSCBPath(ByVal sDDSCBPath As String)
		msDDSCBPath = sDDSCBPath
	End Sub
    Public Function GetPlayoffType() As String
        Return msPlayoffType
    End Function
    Public Sub SetPlayoffType(ByVal sPlayoffType As String)
        msPlayoffType = sPlayoffType
    End Sub
    Public Function GetConfName(ByVal iIndex As Short) As String
        Return msConfName(iIndex)
    End Function
    Public Sub SetConfName(ByVal sConfName As String, ByVal iIndex As Short)
        msConfName(iIndex) = sConfName
    End Sub
    ''' <summary>
    ''' Division names share the 0 to 11 range of conference names but live in their own array, so
    ''' setting one never changes the other.
    ''' </summary>
    Public Function GetDivName(ByVal iIndex As Short) As String
        Return msDivName(iIndex)
    End Function
    Public Sub SetDivName(ByVal sDivName As String, ByVal iIndex As Short)
        msDivName(iIndex) = sDivName
    End Sub
    ''' <summary>
    ''' The valid range is 0 to 4, one slot more than the league and save name arrays allow.
    ''' </summary>
    Public Function GetChampName(ByVal iIndex As Short) As String
        Return msChampNames(iIndex)
    End Function
    Public Sub SetChampName(ByVal sChampName As String, ByVal iIndex As Short)
        msChampNames(iIndex) = sChampName
    End Sub
    ''' <summary>
    ''' The league logo paths are kept in msSeries, which has four slots, 0 to 3.
    ''' </summary>
    Public Function GetLeagueLogoPath(ByVal iIndex As Short) As String
        Return msSeries(iIndex)
    End Function
    ''' <summary>
    ''' This setter writes the same msSeries slot that GetLeagueLogoPath reads, so both calls must
    ''' use the same 0 to 3 index.
    ''' </summary>
    Public Sub SetLeagueLogoPath(ByVal sLeagueLogoPath As String, ByVal iIndex As Short)
        msSeries(iIndex) = sLeagueLogoPath
    End Sub
	Public Function GetLogoPath() As String
		Return msLogoPath
	End Function
	Public Sub SetLogoPath(ByVal sLogoPath As String)
		msLogoPath = sLogoPath
	End Sub
    Public Function GetCourtPath() As String
        Return msCourtPath
    End Function
    Public Sub SetCourtPath(ByVal sCourtPath As String)
        msCourtPath = sCourtPath
    End Sub
    Public Function GetBannerPath() As String
        Return msBannerPath
    End Function
    Public Sub SetBannerPath(ByVal sBannerPath As String)
        msBannerPath = sBannerPath
    End Sub
	Public Function GetPhotoPath() As String
		Return msPhotoPath
	End Function
	Public Sub SetPhotoPath(ByVal sPhotoPath As String)
		msPhotoPath = sPhotoPath
	End Sub
	Public Function GetNonPlayerPhotoPath() As String
		Return msNonPlayerPhotoPath
	End Function
	Public Sub SetNonPlayerPhotoPath(ByVal sPhotoPath As String)
		msNonPlayerPhotoPath = sPhotoPath
	End Sub
	Public Function GetOwnerPhotoPath() As String
		Return msOwnerPhotoPath
	End Function
	Public Sub SetOwnerPhotoPath(ByVal sPhotoPath As String)
		msOwnerPhotoPath = sPhotoPath
	End Sub
	Public Function GetJerseyPath() As String
		Return msJerseyPath
	End Function
	Public Sub SetJerseyPath(ByVal sJerseyPath As String)
		msJerseyPath = sJerseyPath
	End Sub
	Public Function GetLeaguePassword() As String
		Return msLeaguePassword
	End Function
	Public Sub SetLeaguePassword(ByVal sLeaguePassword As String)
		msLeaguePassword = sLeaguePassword
	End Sub
	Public Function GetLeagueMin(ByVal iIndex As Short) As Integer
		' Indices above 10 are clamped to 10, so every higher tier reads the last slot:
		' GetLeagueMin(14) returns the same value as GetLeagueMin(10). Negative indices are not
		' clamped and throw.
		If iIndex > 10 Then iIndex = 10
		Return mlLeagueMin(iIndex)
	End Function
	''' <summary>
	''' The setter does not clamp. An index above 10 throws IndexOutOfRangeException instead of
	''' writing the last slot.
	''' </summary>
	Public Sub SetLeagueMin(ByVal iLeagueMin As Integer, ByVal iIndex As Short)
		mlLeagueMin(iIndex) = iLeagueMin
	End Sub
	Public Function GetLeagueMax(ByVal iIndex As Short) As Integer
		' The same clamp as GetLeagueMin: any index above 10 reads slot 10.
		If iIndex > 10 Then iIndex = 10
		Return mlLeagueMax(iIndex)
	End Function
	''' <summary>
	''' Like SetLeagueMin, this setter accepts indices 0 to 10 only. Because the getter clamps, the
	''' value written at index 10 serves every higher tier: after SetLeagueMax(5000, 10),
	''' GetLeagueMax(12) returns 5000.
	''' </summary>
	Public Sub SetLeagueMax(ByVal iLeagueMax As Integer, ByVal iIndex As Short)
		mlLeagueMax(iIndex) = iLeagueMax
	End Sub
	''' <summary>
	''' mlRookie holds 33 values, indices 0 to 32. Unlike the league minimum and maximum, this
	''' getter does not clamp.
	''' </summary>
	Public Function GetRookie(ByVal iIndex As Short) As Integer
		Return mlRookie(iIndex)
	End Function
	''' <summary>
	''' Valid indices are 0 to 32, and an index of 33 or above, or any negative index, throws. A
	''' slot that was never written reads as 0.
	''' </summary>
	Public Sub SetRookie(ByVal iRookie As Integer, ByVal iIndex As Short)
		mlRookie(iIndex) = iRookie
	End Sub
	Public Function GetFTPSite() As String
		Return msFTPSite
	End Function
	Public Sub SetFTPSite(ByVal sFTPSite As String)
		msFTPSite = sFTPSite
	End Sub
	Public Function GetFTPUser() As String
		Return msFTPUser
	End Function
	Public Sub SetFTPUser(ByVal sFTPUser As String)
		msFTPUser = sFTPUser
	End Sub
	Public Function GetFTPPassword() As String
		Return msFTPPassword
	End Function
	Public Sub SetFTPPassword(ByVal sFTPPassword As String)
		msFTPPassword = sFTPPassword
	End Sub
End Class
