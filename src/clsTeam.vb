''' <summary>
''' Holds one team's state in memory: standings, finances, owner and coaching settings as public
''' fields, plus names, image paths and fixed-size arrays kept private behind Get and Set method
''' pairs. The array accessors index straight into their arrays with no bounds or value checks, and
''' every indexed setter takes the new value first and the index or indices last. The only method
''' with logic beyond storage resolves an owner photo file name by looking for files in the
''' application's graphics/owners folder.
''' </summary>
Public Class clsTeam
	''' <summary>
	''' Public fields are read and written directly by callers, so no range or consistency rule,
	''' such as Wins plus Losses matching GamesPlayed, is enforced here.
	''' </summary>
	Public TeamID As Short
	Public OrigID As Short
	Public AffilID As Short
	Public Country As Short
	Public Overall As Short
	Public GMID As Short
	Public DivisionID As Short
	Public ConferenceID As Short
	Public Wins As Short
	Public Losses As Short
	Public WinPct As Short
	Public ConfWins As Short
	Public ConfLosses As Short
	Public DivWins As Short
	Public DivLosses As Short
	Public HomeWins As Short
	Public HomeLosses As Short
	Public AwayWins As Short
	Public AwayLosses As Short
	Public Capacity As Integer
	Public YearBuilt As Short
	Public ExecutiveSeats As Short
	Public Cash As Integer
	Public CityID As Short
	Public TeamFansPct As Short
	Public TeamSalary As Integer
	Public TotalCutSalary As Integer
	Public CapStatus As Integer
	Public UsedLowException As Boolean
	Public UsedMidException As Boolean
	Public OfferedLowException As Boolean
	Public OfferedMidException As Boolean
	Public NumPlayers As Short
	Public NumInactive As Short
	Public HumanOwned As Boolean
	Public OwnerSpend As Short
	Public OwnerWin As Short
	Public OwnerPatience As Short
	Public YearsOwned As Short
	Public PlanSpend As Short
	Public PlanWin As Short
	Public EuroComp As Short
	Public EuroGroup As String
	Public PlayoffSeed As Short
	Public PlayoffWins As Short
	Public PlayoffLosses As Short
	Public StillInPlayoffs As Boolean
	Public DraftRank As Short
	Public GamesPlayed As Integer
	Public TotalAttend As Integer
	Public AvgAttend As Integer
	Public TeamWins As Integer
	Public TeamLosses As Integer
	Public TeamChampionships As Short
	Public TeamPlayoffs As Short
	Public UseCoachSetting As Boolean
	Public PrimeColor As Integer
	Public SecondColor As Integer
	Public HomeNoColor As Integer
	Public AwayNoColor As Integer
	Public AltNoColor As Integer
	Public TC_Team_Scrimmage As Short
	Public TC_Team_Film As Short
	Public TC_Team_Running As Short
	Public TC_Team_OffSet As Short
	Public TC_Team_DefSet As Short
	Public TC_Team_Strategy As Short

	''' <summary>
	''' Private strings stay Nothing until their setter runs, and the matching getter returns
	''' whatever was stored unchanged.
	''' </summary>
	Private msCity As String
	Private msTeam As String
	Private msTeamAbbrev As String
	''' <summary>
	''' VB array bounds are inclusive upper bounds, so this array holds indices 0 to 4; an index
	''' outside that range raises IndexOutOfRangeException in GetCoachID or SetCoachID.
	''' </summary>
	Private mlCoachID(4) As Short
	Private msArena As String
	''' <summary>
	''' The W and L arrays share the bound 120 (indices 0 to 120), so one index reads a matching
	''' pair through GetvsTeamW and GetvsTeamL.
	''' </summary>
	Private mlvsTeamW(120) As Short
	Private mlvsTeamL(120) As Short
	''' <summary>
	''' Indices 0 to 7, eight slots, reached only through GetCutSalary and SetCutSalary.
	''' </summary>
	Private miCutSalary(7) As Integer
	''' <summary>
	''' These three coach-offer arrays and mlCoachID all have bound 4, so one index 0 to 4 addresses
	''' the same slot in each.
	''' </summary>
	Private miCoachOffering(4) As Short
	Private miCoachOfferSalary(4) As Integer
	Private miCoachOfferYears(4) As Short
	Private miTargets(50) As Short
	Private miDraftPicks(6) As Short
	Private msOwnerName As String
	Private msOwnerPhoto As String
	''' <summary>
	''' Depth chart uses indices 0 to 15, current players 0 to 20, targets 0 to 50, draft picks 0 to
	''' 6 and playbook 0 to 10.
	''' </summary>
	Private miDepthChart(15) As Short
	Private miCurrentPlayers(20) As Short
	''' <summary>
	''' Two-dimensional with bounds 5 and 26, so the first index runs 0 to 5 and the period index 0
	''' to 26; miLockedMatrix has the same shape.
	''' </summary>
	Private miSubMatrix(5, 26) As Short
	Private miLockedMatrix(5, 26) As Short
	Private miPlaybook(10) As Short
	Private msLogoPath As String
	Private msCourtPath As String
	Private msBannerPath As String
	Private msHomeJerseyPath As String
	Private msAwayJerseyPath As String
	Private msAltJerseyPath As String
	Private msRetiredJerseyPath As String
	Private msJerseyFont As String
	''' <summary>
	''' Each of the five position arrays has indices 0 to 5.
	''' </summary>
	Private miTC_Pos_Hdl(5) As Short
	Private miTC_Pos_Pass(5) As Short
	Private miTC_Pos_Reb(5) As Short
	Private miTC_Pos_Off(5) As Short
	Private miTC_Pos_Def(5) As Short


	Public Function GetCityName() As String
		Return msCity
	End Function
	Public Sub SetCityName(ByVal sCityName As String)
		msCity = sCityName
	End Sub
	Public Function GetTeamName() As String
		Return msTeam
	End Function
	Public Sub SetTeamName(ByVal sTeamName As String)
		msTeam = sTeamName
	End Sub
	Public Function GetOwnerName() As String
		Return msOwnerName
	End Function
	Public Sub SetOwnerName(ByVal sOwnerName As String)
		msOwnerName = sOwnerName
	End Sub
	''' <summary>
	''' Returns a file name relative to the graphics/owners folder, checked in order: a file named
	''' after the owner, then the stored photo under fac/, then default.jpg. Dir returns an empty
	''' string when no file matches, which is what each test checks.
	''' </summary>
	Public Function GetOwnerPhoto() As String
		Dim sphoto As String

		' The owner name is lowercased, trimmed at both ends only, and each inner space becomes an
		' underscore, so "Big  Boss " with two inner spaces gives big__boss.jpg.
		If Dir(My.Application.Info.DirectoryPath & "/graphics/owners/" & Replace(Trim(LCase(msOwnerName)), " ", "_") & ".jpg") = "" Then
			' The blank test runs first and OrElse then skips the Dir call, so an empty or
			' all-space photo name goes straight to default.jpg without probing the bare fac
			' folder path.
			If Trim(msOwnerPhoto) = "" OrElse Dir(My.Application.Info.DirectoryPath & "/graphics/owners/fac/" & Trim(msOwnerPhoto)) = "" Then
				sphoto = "default.jpg"
			Else
				' Both the stored-photo test and this result use the trimmed value, so " x.jpg" is
				' found and returned as fac/x.jpg.
				sphoto = "fac/" & Trim(msOwnerPhoto)
			End If
		Else
			sphoto = Replace(Trim(LCase(msOwnerName)), " ", "_") & ".jpg"
		End If

		Return sphoto
	End Function
	''' <summary>
	''' Returns the raw stored photo value without trimming or checking disk, unlike GetOwnerPhoto,
	''' which may return a different name.
	''' </summary>
	Public Function GetOwnerPhotoPath() As String
		Return msOwnerPhoto
	End Function
	Public Sub SetOwnerPhoto(ByVal sPhoto As String)
		msOwnerPhoto = sPhoto
	End Sub
	Public Function GetTeamAbbrev() As String
		Return msTeamAbbrev
	End Function
	Public Sub SetTeamAbbrev(ByVal sTeamAbbrev As String)
		msTeamAbbrev = sTeamAbbrev
	End Sub
	Public Function GetArena() As String
		Return msArena
	End Function
	Public Sub SetArena(ByVal sArena As String)
		msArena = sArena
	End Sub
	Public Function GetCutSalary(ByVal iIndex As Short) As Integer
		Return miCutSalary(iIndex)
	End Function
	''' <summary>
	''' Like every indexed setter here, the value comes first and the index last, the reverse of how
	''' the matching getter lists its only argument.
	''' </summary>
	Public Sub SetCutSalary(ByVal iCutSalary As Integer, ByVal iIndex As Short)
		miCutSalary(iIndex) = iCutSalary
	End Sub
	Public Function GetCoachOffering(ByVal iIndex As Short) As Short
		Return miCoachOffering(iIndex)
	End Function
	Public Sub SetCoachOffering(ByVal iCoachOffering As Short, ByVal iIndex As Short)
		miCoachOffering(iIndex) = iCoachOffering
	End Sub
	Public Function GetCoachOfferSalary(ByVal iIndex As Short) As Integer
		Return miCoachOfferSalary(iIndex)
	End Function
	Public Sub SetCoachOfferSalary(ByVal iCoachOfferSalary As Integer, ByVal iIndex As Short)
		miCoachOfferSalary(iIndex) = iCoachOfferSalary
	End Sub
	Public Function GetCoachOfferYears(ByVal iIndex As Short) As Short
		Return miCoachOfferYears(iIndex)
	End Function
	Public Sub SetCoachOfferYears(ByVal iCoachOfferYears As Short, ByVal iIndex As Short)
		miCoachOfferYears(iIndex) = iCoachOfferYears
	End Sub
	Public Function GetDepthChart(ByVal iIndex As Short) As Short
		Return miDepthChart(iIndex)
	End Function
	Public Sub SetDepthChart(ByVal iDepthChart As Short, ByVal iIndex As Short)
		miDepthChart(iIndex) = iDepthChart
	End Sub
	Public Function GetTargets(ByVal iIndex As Short) As Short
		Return miTargets(iIndex)
	End Function
	Public Sub SetTargets(ByVal iTargets As Short, ByVal iIndex As Short)
		miTargets(iIndex) = iTargets
	End Sub
	Public Function GetPlaybook(ByVal iIndex As Short) As Short
		Return miPlaybook(iIndex)
	End Function
	Public Sub SetPlaybook(ByVal iPlaybook As Short, ByVal iIndex As Short)
		miPlaybook(iIndex) = iPlaybook
	End Sub
	Public Function GetDraftPicks(ByVal iIndex As Short) As Short
		Return miDraftPicks(iIndex)
	End Function
	Public Sub SetDraftPicks(ByVal iDraftPicks As Short, ByVal iIndex As Short)
		miDraftPicks(iIndex) = iDraftPicks
	End Sub
	Public Function GetCoachID(ByVal iIndex As Short) As Short
		Return mlCoachID(iIndex)
	End Function
	Public Sub SetCoachID(ByVal iCoachID As Short, ByVal iIndex As Short)
		mlCoachID(iIndex) = iCoachID
	End Sub
	Public Function GetCurrentPlayers(ByVal iIndex As Short) As Short
		Return miCurrentPlayers(iIndex)
	End Function
	Public Sub SetCurrentPlayers(ByVal iCurrentPlayers As Short, ByVal iIndex As Short)
		miCurrentPlayers(iIndex) = iCurrentPlayers
	End Sub
	''' <summary>
	''' The getter takes (iIndex, iPeriod) while SetSubMatrix takes (iPlayer, iIndex, iPeriod); the
	''' value sits at row iIndex and column iPeriod in both.
	''' </summary>
	Public Function GetSubMatrix(ByVal iIndex As Short, ByVal iPeriod As Short) As Short
		Return miSubMatrix(iIndex, iPeriod)
	End Function
	Public Sub SetSubMatrix(ByVal iPlayer As Short, ByVal iIndex As Short, ByVal iPeriod As Short)
		miSubMatrix(iIndex, iPeriod) = iPlayer
	End Sub
	Public Function GetLockedMatrix(ByVal iIndex As Short, ByVal iPeriod As Short) As Short
		Return miLockedMatrix(iIndex, iPeriod)
	End Function
	''' <summary>
	''' Writes the locked matrix, a separate array from miSubMatrix, so a value written here does
	''' not change what GetSubMatrix returns.
	''' </summary>
	Public Sub SetLockedMatrix(ByVal iPlayer As Short, ByVal iIndex As Short, ByVal iPeriod As Short)
		miLockedMatrix(iIndex, iPeriod) = iPlayer
	End Sub
    ''' <summary>
    ''' Valid indices are 0 to 120; the stored Short is returned as is, with no link to the Wins or
    ''' Losses fields.
    ''' </summary>
    Public Function GetvsTeamW(ByVal iIndex As Short) As Short
        Return mlvsTeamW(iIndex)
    End Function
    Public Sub SetvsTeamW(ByVal ivsTeamW As Short, ByVal iIndex As Short)
        mlvsTeamW(iIndex) = ivsTeamW
    End Sub
    Public Function GetvsTeamL(ByVal iIndex As Short) As Short
        Return mlvsTeamL(iIndex)
    End Function
    Public Sub SetvsTeamL(ByVal ivsTeamL As Short, ByVal iIndex As Short)
        mlvsTeamL(iIndex) = ivsTeamL
    End Sub
    ''' <summary>
    ''' Image and font paths are stored verbatim, with no check that the file exists, unlike the
    ''' owner photo lookup.
    ''' </summary>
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
	Public Function GetHomeJerseyPath() As String
		Return msHomeJerseyPath
	End Function
	Public Sub SetHomeJerseyPath(ByVal sHomeJerseyPath As String)
		msHomeJerseyPath = sHomeJerseyPath
	End Sub
	Public Function GetAwayJerseyPath() As String
		Return msAwayJerseyPath
	End Function
	Public Sub SetAwayJerseyPath(ByVal sAwayJerseyPath As String)
		msAwayJerseyPath = sAwayJerseyPath
	End Sub
	Public Function GetAltJerseyPath() As String
		Return msAltJerseyPath
	End Function
	Public Sub SetAltJerseyPath(ByVal sAltJerseyPath As String)
		msAltJerseyPath = sAltJerseyPath
	End Sub
	Public Function GetRetiredJerseyPath() As String
		Return msRetiredJerseyPath
	End Function
	Public Sub SetRetiredJerseyPath(ByVal sRetiredJerseyPath As String)
		msRetiredJerseyPath = sRetiredJerseyPath
	End Sub
	Public Function GetJerseyFont() As String
		Return msJerseyFont
	End Function
	Public Sub SetJerseyFont(ByVal sJerseyFont As String)
		msJerseyFont = sJerseyFont
	End Sub
	''' <summary>
	''' Indices 0 to 5; the other four TC_Pos pairs below follow the same pattern on their own
	''' arrays.
	''' </summary>
	Public Overloads Function GetTC_Pos_Hdl(ByVal iIndex As Short) As Short
		Return miTC_Pos_Hdl(iIndex)
	End Function
	Public Overloads Sub SetTC_Pos_Hdl(ByVal iTC_Pos_Hdl As Short, ByVal iIndex As Short)
		miTC_Pos_Hdl(iIndex) = iTC_Pos_Hdl
	End Sub
	Public Overloads Function GetTC_Pos_Pass(ByVal iIndex As Short) As Short
		Return miTC_Pos_Pass(iIndex)
	End Function
	Public Overloads Sub SetTC_Pos_Pass(ByVal iTC_Pos_Pass As Short, ByVal iIndex As Short)
		miTC_Pos_Pass(iIndex) = iTC_Pos_Pass
	End Sub
	Public Overloads Function GetTC_Pos_Reb(ByVal iIndex As Short) As Short
		Return miTC_Pos_Reb(iIndex)
	End Function
	Public Overloads Sub SetTC_Pos_Reb(ByVal iTC_Pos_Reb As Short, ByVal iIndex As Short)
		miTC_Pos_Reb(iIndex) = iTC_Pos_Reb
	End Sub
	Public Overloads Function GetTC_Pos_Off(ByVal iIndex As Short) As Short
		Return miTC_Pos_Off(iIndex)
	End Function
	Public Overloads Sub SetTC_Pos_Off(ByVal iTC_Pos_Off As Short, ByVal iIndex As Short)
		miTC_Pos_Off(iIndex) = iTC_Pos_Off
	End Sub
	Public Overloads Function GetTC_Pos_Def(ByVal iIndex As Short) As Short
		Return miTC_Pos_Def(iIndex)
	End Function
	Public Overloads Sub SetTC_Pos_Def(ByVal iTC_Pos_Def As Short, ByVal iIndex As Short)
		miTC_Pos_Def(iIndex) = iTC_Pos_Def
	End Sub
End Class
