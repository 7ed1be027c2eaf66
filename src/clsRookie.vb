''' <summary>
''' Holds one player's identity, ratings, tendencies and per-game averages, partly as public fields
''' and partly as private strings and arrays reached through Get/Set pairs. The setters store the
''' value as given with no range check. The indexed setters take the value first and the slot
''' second, and a slot past the array bound throws. GetPhoto and GetEndPhoto read s_FirstName,
''' s_LastName and s_Photo and probe the application's graphics/players folder with Dir to choose an
''' image name, so the name and photo setters must run before either is called.
''' </summary>
Public Class clsRookie
    Public RookieID As Short
    Public SchoolId As Short
    Public Country As Short
    Private s_FirstName As String
    Private s_LastName As String
    Private s_Photo As String
    Public Rank As Short
    Public LastRank As Short
    Public EnterDraft As Boolean
    Public DepthPG As Boolean
    Public DepthSG As Boolean
    Public DepthSF As Boolean
    Public DepthPF As Boolean
    Public DepthC As Boolean
    Public Position As Short
    Public Age As Short
    Public Experience As Short
    Public Height As Short
    Public Weight As Short
    Private s_DisplayHeight As String
    Private s_College As String
    Public Consistency As Short
    Public Greed As Short
    Public Loyalty As Short
    Public PlayForWinner As Short
    Public PlayingTime As Short
    Public Personality As Short
    Public Durability As Short
    Public WorkEthic As Short
    Public Popularity As Short
    ''' <summary>
    ''' Tendency arrays have upper bound 2, so each holds slots 0, 1 and 2, and index 3 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private i_PrefDunk(2) As Short
    Private i_PrefPost(2) As Short
    Private i_PrefDrive(2) As Short
    Private i_PrefJumper(2) As Short
    Private i_PrefPerim(2) As Short
    ''' <summary>
    ''' Rating arrays have upper bound 4, giving five slots, 0 through 4, and every rating array
    ''' below uses the same bound.
    ''' </summary>
    Private i_FGD(4) As Short
    Private i_FGI(4) As Short
    Private i_FGJ(4) As Short
    Private i_FT(4) As Short
    Private i_FG3(4) As Short
    Private i_Scoring(4) As Short
    Private i_Passing(4) As Short
    Private i_Handling(4) As Short
    Private i_OReb(4) As Short
    Private i_DReb(4) As Short
    Private i_Block(4) As Short
    Private i_Steal(4) As Short
    Private i_Defender(4) As Short
    Private i_Discipline(4) As Short
    Private i_DrawFoul(4) As Short
    Private i_BballIQ(4) As Short
    Public Credits As Integer
    ''' <summary>
    ''' These averages have no As clause, so they are typed Object and accept any value, including
    ''' Nothing; arithmetic on them relies on late binding.
    ''' </summary>
    Public PPG
    Public RPG
    Public APG
    Public SPG
    Public BPG
    Public TOPG
    Public MPG
    Public FGAPG
    Public FG3APG
    Public FGPercent
    Public FG3Percent
    Public FTPercent
    Public FPG

    Public Function GetFirstName() As String
        GetFirstName = s_FirstName
    End Function

    Public Sub SetFirstName(ByVal sFirstName As String)
        s_FirstName = sFirstName
    End Sub

    Public Function GetLastName() As String
        GetLastName = s_LastName
    End Function

    Public Sub SetLastName(ByVal sLastName As String)
        s_LastName = sLastName
    End Sub

    ''' <summary>
    ''' Tries three sources in order: a file named from the trimmed, lowercased first and last names
    ''' joined by an underscore, then the trimmed s_Photo file in the fac subfolder, then
    ''' default.jpg. For first name "Ab " and last name "Cd" it returns "ab_cd.jpg" if that file
    ''' exists; otherwise, with s_Photo "x.jpg" present under fac, it returns "fac/x.jpg". The
    ''' result is relative to graphics/players.
    ''' </summary>
    Public Function GetPhoto() As String
        If Dir(My.Application.Info.DirectoryPath & "/graphics/players/" & Trim(LCase(s_FirstName)) & "_" & Trim(LCase(s_LastName)) & ".jpg") = "" Then
            ' A blank s_Photo goes straight to default.jpg, and OrElse keeps Dir from being called
            ' with an empty file name in that case.
            If Trim(s_Photo) = "" OrElse Dir(My.Application.Info.DirectoryPath & "/graphics/players/fac/" & Trim(s_Photo)) = "" Then
                GetPhoto = "default.jpg"
            Else
                GetPhoto = "fac/" & Trim(s_Photo)
            End If
        Else
            GetPhoto = Trim(LCase(s_FirstName)) & "_" & Trim(LCase(s_LastName)) & ".jpg"
        End If
    End Function

    ''' <summary>
    ''' Uses the same lookup order as GetPhoto but returns the fac file name without the "fac/"
    ''' prefix, and calls Dir without first testing for a blank s_Photo.
    ''' </summary>
    Public Function GetEndPhoto() As String
        If Dir(My.Application.Info.DirectoryPath & "/graphics/players/" & Trim(LCase(s_FirstName)) & "_" & Trim(LCase(s_LastName)) & ".jpg") = "" Then
            If Dir(My.Application.Info.DirectoryPath & "/graphics/players/fac/" & Trim(s_Photo)) = "" Then
                GetEndPhoto = "default.jpg"
            Else
                GetEndPhoto = Trim(s_Photo)
            End If
        Else
            GetEndPhoto = Trim(LCase(s_FirstName)) & "_" & Trim(LCase(s_LastName)) & ".jpg"
        End If
    End Function

    ''' <summary>
    ''' Returns the stored photo name untrimmed and without checking that the file exists, unlike
    ''' GetPhoto.
    ''' </summary>
    Public Function GetPhotoPath() As String
        GetPhotoPath = s_Photo
    End Function

    Public Sub SetPhoto(ByVal sPhoto As String)
        s_Photo = sPhoto
    End Sub

    ''' <summary>
    ''' The display height is kept apart from the numeric Height field, and setting one does not
    ''' update the other.
    ''' </summary>
    Public Function GetDisplayHeight() As String
        GetDisplayHeight = s_DisplayHeight
    End Function

    Public Sub SetDisplayHeight(ByVal sDisplayHeight As String)
        s_DisplayHeight = sDisplayHeight
    End Sub

    Public Function GetCollege() As String
        GetCollege = s_College
    End Function

    Public Sub SetCollege(ByVal sCollege As String)
        s_College = sCollege
    End Sub

    ''' <summary>
    ''' iIndex picks one of the slots 0 to 2 and is not checked here, so the array's own bound check
    ''' throws for any other value.
    ''' </summary>
    Public Function GetPrefDunk(ByVal iIndex As Short) As Short
        GetPrefDunk = i_PrefDunk(iIndex)
    End Function

    ''' <summary>
    ''' In every indexed setter of this class the value comes before the index, the reverse of
    ''' reading with the getter's single argument.
    ''' </summary>
    Public Sub SetPrefDunk(ByVal iPrefDunk As Short, ByVal iIndex As Short)
        i_PrefDunk(iIndex) = iPrefDunk
    End Sub

    Public Function GetPrefPost(ByVal iIndex As Short) As Short
        GetPrefPost = i_PrefPost(iIndex)
    End Function

    Public Sub SetPrefPost(ByVal iPrefPost As Short, ByVal iIndex As Short)
        i_PrefPost(iIndex) = iPrefPost
    End Sub

    Public Function GetPrefDrive(ByVal iIndex As Short) As Short
        GetPrefDrive = i_PrefDrive(iIndex)
    End Function

    Public Sub SetPrefDrive(ByVal iPrefDrive As Short, ByVal iIndex As Short)
        i_PrefDrive(iIndex) = iPrefDrive
    End Sub

    Public Function GetPrefJumper(ByVal iIndex As Short) As Short
        GetPrefJumper = i_PrefJumper(iIndex)
    End Function

    Public Sub SetPrefJumper(ByVal iPrefJumper As Short, ByVal iIndex As Short)
        i_PrefJumper(iIndex) = iPrefJumper
    End Sub

    Public Function GetPrefPerim(ByVal iIndex As Short) As Short
        GetPrefPerim = i_PrefPerim(iIndex)
    End Function

    Public Sub SetPrefPerim(ByVal iPrefPerim As Short, ByVal iIndex As Short)
        i_PrefPerim(iIndex) = iPrefPerim
    End Sub

    ''' <summary>
    ''' Reads one of the five slots, 0 to 4, of this rating; every rating getter and setter down to
    ''' SetBballIQ has the same shape.
    ''' </summary>
    Public Function GetFGD(ByVal iIndex As Short) As Short
        GetFGD = i_FGD(iIndex)
    End Function

    Public Sub SetFGD(ByVal iFGD As Short, ByVal iIndex As Short)
        i_FGD(iIndex) = iFGD
    End Sub

    Public Function GetFGI(ByVal iIndex As Short) As Short
        GetFGI = i_FGI(iIndex)
    End Function

    Public Sub SetFGI(ByVal iFGI As Short, ByVal iIndex As Short)
        i_FGI(iIndex) = iFGI
    End Sub

    Public Function GetFGJ(ByVal iIndex As Short) As Short
        GetFGJ = i_FGJ(iIndex)
    End Function

    Public Sub SetFGJ(ByVal iFGJ As Short, ByVal iIndex As Short)
        i_FGJ(iIndex) = iFGJ
    End Sub

    Public Function GetFT(ByVal iIndex As Short) As Short
        GetFT = i_FT(iIndex)
    End Function

    Public Sub SetFT(ByVal iFT As Short, ByVal iIndex As Short)
        i_FT(iIndex) = iFT
    End Sub

    Public Function GetFG3(ByVal iIndex As Short) As Short
        GetFG3 = i_FG3(iIndex)
    End Function

    Public Sub SetFG3(ByVal iFG3 As Short, ByVal iIndex As Short)
        i_FG3(iIndex) = iFG3
    End Sub

    Public Function GetScoring(ByVal iIndex As Short) As Short
        GetScoring = i_Scoring(iIndex)
    End Function

    Public Sub SetScoring(ByVal iScoring As Short, ByVal iIndex As Short)
        i_Scoring(iIndex) = iScoring
    End Sub

    Public Function GetPassing(ByVal iIndex As Short) As Short
        GetPassing = i_Passing(iIndex)
    End Function

    Public Sub SetPassing(ByVal iPassing As Short, ByVal iIndex As Short)
        i_Passing(iIndex) = iPassing
    End Sub

    Public Function GetHandling(ByVal iIndex As Short) As Short
        GetHandling = i_Handling(iIndex)
    End Function

    Public Sub SetHandling(ByVal iHandling As Short, ByVal iIndex As Short)
        i_Handling(iIndex) = iHandling
    End Sub

    Public Function GetOReb(ByVal iIndex As Short) As Short
        GetOReb = i_OReb(iIndex)
    End Function

    Public Sub SetOReb(ByVal iOReb As Short, ByVal iIndex As Short)
        i_OReb(iIndex) = iOReb
    End Sub

    Public Function GetDReb(ByVal iIndex As Short) As Short
        GetDReb = i_DReb(iIndex)
    End Function

    Public Sub SetDReb(ByVal iDReb As Short, ByVal iIndex As Short)
        i_DReb(iIndex) = iDReb
    End Sub

    Public Function GetBlock(ByVal iIndex As Short) As Short
        GetBlock = i_Block(iIndex)
    End Function

    Public Sub SetBlock(ByVal iBlock As Short, ByVal iIndex As Short)
        i_Block(iIndex) = iBlock
    End Sub

    Public Function GetSteal(ByVal iIndex As Short) As Short
        GetSteal = i_Steal(iIndex)
    End Function

    Public Sub SetSteal(ByVal iSteal As Short, ByVal iIndex As Short)
        i_Steal(iIndex) = iSteal
    End Sub

    Public Function GetDefender(ByVal iIndex As Short) As Short
        GetDefender = i_Defender(iIndex)
    End Function

    Public Sub SetDefender(ByVal iDefender As Short, ByVal iIndex As Short)
        i_Defender(iIndex) = iDefender
    End Sub

    Public Function GetDiscipline(ByVal iIndex As Short) As Short
        GetDiscipline = i_Discipline(iIndex)
    End Function

    Public Sub SetDiscipline(ByVal iDiscipline As Short, ByVal iIndex As Short)
        i_Discipline(iIndex) = iDiscipline
    End Sub

    Public Function GetDrawFoul(ByVal iIndex As Short) As Short
        GetDrawFoul = i_DrawFoul(iIndex)
    End Function

    Public Sub SetDrawFoul(ByVal iDrawFoul As Short, ByVal iIndex As Short)
        i_DrawFoul(iIndex) = iDrawFoul
    End Sub

    Public Function GetBballIQ(ByVal iIndex As Short) As Short
        GetBballIQ = i_BballIQ(iIndex)
    End Function

    Public Sub SetBballIQ(ByVal iBballIQ As Short, ByVal iIndex As Short)
        i_BballIQ(iIndex) = iBballIQ
    End Sub

End Class
