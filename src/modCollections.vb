' Holds an end-of-season salary cap test, the data record for one non-player staff member, and a
' keyed list of those records. The cap test adds up a team's committed salaries for one contract
' year and compares the total with the league cap, unless the league uses the relaxed finance
' model. Each clsNonPlayer keeps its name, photo, career records, evaluations and contract demands
' in private fixed-size arrays, reached only through Get/Set pairs that take an index.
' clsNonPlayerList stores these records in a VB Collection keyed by NonPlayerID as text, so
' lookups can use either that key or a 1-based position.
Partial Public Class CEndSeason
    ''' <summary>
    ''' LegalToRetainOrSign adds this payroll figure to every cap check but never computes it, so it
    ''' must already hold the end-of-season total before that function is called.
    ''' </summary>
    Dim lTotalPayroll As Integer

    ''' <summary>
    ''' Returns True when the team identified by iNPID stays at or under League.SalaryCap in
    ''' contract year iCurrentContract. Example: roster salaries of 40000, cut salary of 5000 and
    ''' lTotalPayroll of 10000 give 55000, which passes with a cap of 55000 and fails with a cap of
    ''' 54999.
    ''' </summary>
    Private Function LegalToRetainOrSign(ByVal iNPID As Short, ByVal iCurrentContract As Short) As Boolean

        ' A Long keeps the running sum from overflowing Integer when many Integer salaries are
        ' added together.
        Dim lFuture As Long
        Dim iCount As Short

        ' Under the relaxed model the cap is not checked at all, so the result is True whatever
        ' the payroll.
        If League.FinanceModel = modEnums.enumFinanceModel.Relaxed Then
            LegalToRetainOrSign = True
            Exit Function
        End If


        'Contract Years for player in question
        lFuture = 0
        ' Roster positions run from 1 to NumPlayers; a team with no players skips the loop, and
        ' only cut salary and payroll count toward the total.
        For iCount = 1 To TeamList.Item(iNPID).NumPlayers
            lFuture = lFuture + PlayerList.Item(TeamList.Item(iNPID).GetCurrentPlayers(iCount)).GetContractYear(iCurrentContract)
        Next iCount

        'Cut salaries (Does not include players on the block)
        lFuture = lFuture + TeamList.Item(iNPID).GetCutSalary(iCurrentContract)

        'Add payroll as of end of season
        lFuture = lFuture + lTotalPayroll

        ' A total equal to the cap is still legal; only a total strictly above it fails.
        If lFuture <= League.SalaryCap Then
            LegalToRetainOrSign = True
        Else
            LegalToRetainOrSign = False
        End If

    End Function

End Class
''' <summary>
''' Record for one non-player: public fields hold ratings, traits and coaching settings, while
''' history, evaluations and contract demands live in private arrays accessed by index.
''' </summary>
Public Class clsNonPlayer
    Public NonPlayerID As Short
    Public UniqueNPID As Integer
    Public TeamID As Short
    Public CoachLevel As Short
    Public Destiny As Short
    Public Country As Short
    Private sNPPassword As String
    Public IsGM As Boolean
    Public IsCoach As Boolean
    Private sFirstName As String
    Private sLastName As String
    Private sNonPlayerPhoto As String
    Public Age As Short
    ''' <summary>
    ''' The career history arrays have upper bound 3, giving valid indexes 0 to 3; any other index
    ''' raises IndexOutOfRangeException in the matching Get or Set.
    ''' </summary>
    Private iExperience(3) As Short
    Private iWins(3) As Short
    Private iLosses(3) As Short
    Private iPlayoffs(3) As Short
    Private iTitles(3) As Short
    Public GMWinSeasons As Short
    Public GMPlayoffs As Short
    Public GMTitles As Short
    Public ContractYears As Short
    ''' <summary>
    ''' Eight slots, indexes 0 to 7, read and written by GetContractYear and SetContractYear.
    ''' </summary>
    Private lContractYears(7) As Integer
    Public Attitude As Short
    Public FireRating As Short
    Public IsHuman As Boolean
    Public Personality As Short
    Public Greed As Short
    Public Ambition As Short
    Public Discipline As Short
    Public Integrity As Short
    ''' <summary>
    ''' The evaluation, development and strategy arrays accept indexes 0 to 2 only.
    ''' </summary>
    Private iEvalOff(2) As Short
    Private iEvalDef(2) As Short
    Private iEvalPot(2) As Short
    Private iDevPlayer(2) As Short
    Private iStrategy(2) As Short
    Public Rotation As Short
    Public PlayerPref As Short
    Public FullCtD As Short
    Public ZoneD As Short
    Public DefIntesity As Short
    Public CrashDefReb As Short
    Public CrashOffReb As Short
    Public OffPace As Short
    ''' <summary>
    ''' The negotiation arrays all share bounds 0 to 120, so one index addresses a demand, the
    ''' minimum accepted amount, the years asked, the minimum years and the remaining chances
    ''' together.
    ''' </summary>
    Private lCurrentDemand(120) As Integer
    Private lMinimumAccepting(120) As Integer
    Private iYearsDemand(120) As Short
    Private iMinimumYears(120) As Short
    Private iChancesLeft(120) As Short

#Region "NonPlayer Properties"

    Public Function GetFirstName() As String
        Dim sTemp As String
        sTemp = sFirstName
        GetFirstName = sTemp
    End Function
    Public Sub SetFirstName(ByVal sFirstName As String)
        Me.sFirstName = sFirstName
    End Sub
    Public Function GetLastName() As String
        Dim sTemp As String
        sTemp = sLastName
        GetLastName = sTemp
    End Function
    Public Sub SetLastName(ByVal sLastName As String)
        Me.sLastName = sLastName
    End Sub
    Public Function GetNonPlayerPhoto() As String
        Dim sTemp As String

        ' Dir returns an empty string when no file matches, so this first looks under
        ' graphics/nonplayers for a photo named from the trimmed, lowercased first and last names,
        ' in the form first_last.jpg.
        If Dir(My.Application.Info.DirectoryPath & "/graphics/nonplayers/" & Trim(LCase(sFirstName)) & "_" & Trim(LCase(sLastName)) & ".jpg") = "" Then
            ' OrElse skips the Dir call when no photo name is stored, so an empty name never
            ' probes the bare fac folder; a blank name or a missing file falls back to
            ' default.jpg.
            If Trim(sNonPlayerPhoto) = "" OrElse Dir(My.Application.Info.DirectoryPath & "/graphics/nonplayers/fac/" & Trim(sNonPlayerPhoto)) = "" Then
                sTemp = "default.jpg"
            Else
                sTemp = "fac/" & Trim(sNonPlayerPhoto)
            End If
        Else
            'don't waste time, just find it...even though we aren't in humans view
            sTemp = Trim(LCase(sFirstName)) & "_" & Trim(LCase(sLastName)) & ".jpg"
        End If

        ' The result is a path relative to graphics/nonplayers, which is why a stored photo gets
        ' the fac/ prefix.
        GetNonPlayerPhoto = sTemp

    End Function
    ''' <summary>
    ''' Returns the stored photo name exactly as set, without the file checks or the fallback that
    ''' GetNonPlayerPhoto applies.
    ''' </summary>
    Public Function GetNonPlayerPhotoPath() As String
        Dim sTemp As String
        sTemp = sNonPlayerPhoto
        GetNonPlayerPhotoPath = sTemp
    End Function
    Public Sub SetNonPlayerPhoto(ByVal sPhoto As String)
        sNonPlayerPhoto = sPhoto
    End Sub
    Public Function GetContractYear(ByVal iIndex As Short) As Integer
        Dim iTemp As Integer
        iTemp = lContractYears(iIndex)
        GetContractYear = iTemp
    End Function
    Public Sub SetContractYear(ByVal iContractYear As Integer, ByVal iIndex As Short)
        lContractYears(iIndex) = iContractYear
    End Sub
    ''' <summary>
    ''' The history getters widen the stored Short to an Integer, while the setters take a Short.
    ''' </summary>
    Public Function GetExperience(ByVal iIndex As Short) As Integer
        Dim iTemp As Integer
        iTemp = iExperience(iIndex)
        GetExperience = iTemp
    End Function
    Public Sub SetExperience(ByVal iExperience As Short, ByVal iIndex As Short)
        Me.iExperience(iIndex) = iExperience
    End Sub
    Public Function GetWins(ByVal iIndex As Short) As Integer
        Dim iTemp As Integer
        iTemp = iWins(iIndex)
        GetWins = iTemp
    End Function
    Public Sub SetWins(ByVal iWins As Short, ByVal iIndex As Short)
        Me.iWins(iIndex) = iWins
    End Sub
    Public Function GetLosses(ByVal iIndex As Short) As Integer
        Dim iTemp As Integer
        iTemp = iLosses(iIndex)
        GetLosses = iTemp
    End Function
    Public Sub SetLosses(ByVal iLosses As Short, ByVal iIndex As Short)
        Me.iLosses(iIndex) = iLosses
    End Sub
    Public Function GetPlayoffs(ByVal iIndex As Short) As Integer
        Dim iTemp As Integer
        iTemp = iPlayoffs(iIndex)
        GetPlayoffs = iTemp
    End Function
    Public Sub SetPlayoffs(ByVal iPlayoffs As Short, ByVal iIndex As Short)
        Me.iPlayoffs(iIndex) = iPlayoffs
    End Sub
    Public Function GetTitles(ByVal iIndex As Short) As Integer
        Dim iTemp As Integer
        iTemp = iTitles(iIndex)
        GetTitles = iTemp
    End Function
    Public Sub SetTitles(ByVal iTitles As Short, ByVal iIndex As Short)
        Me.iTitles(iIndex) = iTitles
    End Sub
    Public Function GetEvalOff(ByVal iIndex As Short) As Short
        Dim iTemp As Short
        iTemp = iEvalOff(iIndex)
        GetEvalOff = iTemp
    End Function
    Public Sub SetEvalOff(ByVal iEvalOff As Short, ByVal iIndex As Short)
        Me.iEvalOff(iIndex) = iEvalOff
    End Sub
    Public Function GetEvalDef(ByVal iIndex As Short) As Short
        Dim iTemp As Short
        iTemp = iEvalDef(iIndex)
        GetEvalDef = iTemp
    End Function
    Public Sub SetEvalDef(ByVal iEvalDef As Short, ByVal iIndex As Short)
        Me.iEvalDef(iIndex) = iEvalDef
    End Sub
    Public Function GetEvalPot(ByVal iIndex As Short) As Short
        Dim iTemp As Short
        iTemp = iEvalPot(iIndex)
        GetEvalPot = iTemp
    End Function
    Public Sub SetEvalPot(ByVal iEvalPot As Short, ByVal iIndex As Short)
        Me.iEvalPot(iIndex) = iEvalPot
    End Sub
    Public Function GetDevPlayer(ByVal iIndex As Short) As Short
        Dim iTemp As Short
        iTemp = iDevPlayer(iIndex)
        GetDevPlayer = iTemp
    End Function
    Public Sub SetDevPlayer(ByVal iDevPlayer As Short, ByVal iIndex As Short)
        Me.iDevPlayer(iIndex) = iDevPlayer
    End Sub
    Public Function GetStrategy(ByVal iIndex As Short) As Short
        Dim iTemp As Short
        iTemp = iStrategy(iIndex)
        GetStrategy = iTemp
    End Function
    Public Sub SetStrategy(ByVal iStrategy As Short, ByVal iIndex As Short)
        Me.iStrategy(iIndex) = iStrategy
    End Sub
    Public Function GetCurrentDemand(ByVal iIndex As Short) As Integer
        Dim lTemp As Integer
        lTemp = lCurrentDemand(iIndex)
        GetCurrentDemand = lTemp
    End Function
    Public Sub SetCurrentDemand(ByVal iCurrentDemand As Integer, ByVal iIndex As Short)
        lCurrentDemand(iIndex) = iCurrentDemand
    End Sub
    Public Function GetMinimumAccepting(ByVal iIndex As Short) As Integer
        Dim lTemp As Integer
        lTemp = lMinimumAccepting(iIndex)
        GetMinimumAccepting = lTemp
    End Function
    Public Sub SetMinimumAccepting(ByVal iMinimumAccepting As Integer, ByVal iIndex As Short)
        lMinimumAccepting(iIndex) = iMinimumAccepting
    End Sub
    Public Function GetYearsDemand(ByVal iIndex As Short) As Short
        Dim iTemp As Short
        iTemp = iYearsDemand(iIndex)
        GetYearsDemand = iTemp
    End Function
    Public Sub SetYearsDemand(ByVal iYearsDemand As Short, ByVal iIndex As Short)
        Me.iYearsDemand(iIndex) = iYearsDemand
    End Sub
    Public Function GetMinimumYears(ByVal iIndex As Short) As Short
        Dim iTemp As Short
        iTemp = iMinimumYears(iIndex)
        GetMinimumYears = iTemp
    End Function
    Public Sub SetMinimumYears(ByVal iMinimumYears As Short, ByVal iIndex As Short)
        Me.iMinimumYears(iIndex) = iMinimumYears
    End Sub
    Public Function GetChancesLeft(ByVal iIndex As Short) As Short
        Dim iTemp As Short
        iTemp = iChancesLeft(iIndex)
        GetChancesLeft = iTemp
    End Function
    Public Sub SetChancesLeft(ByVal iChancesLeft As Short, ByVal iIndex As Short)
        Me.iChancesLeft(iIndex) = iChancesLeft
    End Sub
    Public Function GetNPPassword() As String
        Dim sTemp As String
        sTemp = sNPPassword
        GetNPPassword = sTemp
    End Function
    Public Sub SetNPPassword(ByVal sNPPassword As String)
        Me.sNPPassword = sNPPassword
    End Sub

#End Region

End Class
''' <summary>
''' Wraps a Collection of clsNonPlayer records keyed by NonPlayerID converted to a string.
''' </summary>
Public Class clsNonPlayerList

    Private colNonPlayers As New Collection

    Default Public ReadOnly Property Item(ByVal Index As Object) As clsNonPlayer
        Get
        ' A string index is looked up as a key and a numeric index as a 1-based position; a
        ' missing key or an out-of-range position is caught and returns Nothing instead of
        ' raising.
        On Error GoTo CatchError
        Item = colNonPlayers.Item(Index)
        Exit Property
CatchError:
        Item = Nothing
        End Get
    End Property
    Public Sub Add(ByVal oNonPlayer As clsNonPlayer)
        ' The key is the ID as text, so adding a second record with the same NonPlayerID raises an
        ' error and leaves the first record in place.
        colNonPlayers.Add(oNonPlayer, CStr(oNonPlayer.NonPlayerID))
    End Sub
    Public Function Count() As Short
        Dim iTemp As Short
        iTemp = colNonPlayers.Count
        Count = iTemp
    End Function
    Public Sub Delete(ByVal Index As Object)
        ' Unlike Item, Remove has no error handler, so an unknown key or position raises an error
        ' to the caller.
        colNonPlayers.Remove(Index)
    End Sub

End Class
