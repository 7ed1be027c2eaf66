''' <summary>
''' Stores one ranked entry for each of 17 record kinds, with one slot per kind holding a first
''' name, last name, value, team, year, opponent and home number. The named accessors turn a record
''' name such as "Points" into its slot through GetRecordIndex, while the Binary accessors take the
''' slot number directly, so both address the same arrays. clsTeamRecord copies these fields between
''' entries one record kind at a time.
''' </summary>
Public Class clsTeamRecordInd
    Public ID As Integer
    ''' <summary>
    ''' Upper bound 17 gives slots 0 to 17; GetRecordIndex maps names to 1 through 17, so slot 0 is
    ''' reached only by a Binary accessor with index 0 or by an unrecognised record name.
    ''' </summary>
    Private s_PlayerFName(17) As String
    Private s_PlayerLName(17) As String
    Private d_PlayerValue(17) As Double
    Private i_Team(17) As Short
    Private i_Year(17) As Short
    Private i_Opp(17) As Short
    Private i_Home(17) As Short

    ''' <summary>
    ''' The Binary accessors index the arrays by number and skip the name lookup; any i outside 0 to
    ''' 17 throws.
    ''' </summary>
    Public Sub BinarySetHome(ByVal i As Short, ByVal iRHome As Short)
        i_Home(i) = iRHome
    End Sub

    Public Function BinaryGetHome(ByVal i As Short) As Short
        BinaryGetHome = i_Home(i)
    End Function

    Public Sub BinarySetOpp(ByVal i As Short, ByVal iROpp As Short)
        i_Opp(i) = iROpp
    End Sub

    Public Function BinaryGetOpp(ByVal i As Short) As Short
        BinaryGetOpp = i_Opp(i)
    End Function

    Public Sub BinarySetYear(ByVal i As Short, ByVal iRYear As Short)
        i_Year(i) = iRYear
    End Sub

    Public Function BinaryGetYear(ByVal i As Short) As Short
        BinaryGetYear = i_Year(i)
    End Function

    Public Sub BinarySetTeam(ByVal i As Short, ByVal iRTeam As Short)
        i_Team(i) = iRTeam
    End Sub

    Public Function BinaryGetTeam(ByVal i As Short) As Short
        BinaryGetTeam = i_Team(i)
    End Function

    Public Sub BinarySetValue(ByVal i As Short, ByVal dRValue As Double)
        d_PlayerValue(i) = dRValue
    End Sub

    Public Function BinaryGetValue(ByVal i As Short) As Double
        BinaryGetValue = d_PlayerValue(i)
    End Function

    Public Sub BinarySetFName(ByVal i As Short, ByVal sFName As String)
        s_PlayerFName(i) = sFName
    End Sub

    Public Function BinaryGetFName(ByVal i As Short) As String
        BinaryGetFName = s_PlayerFName(i)
    End Function

    Public Sub BinarySetLName(ByVal i As Short, ByVal sLName As String)
        s_PlayerLName(i) = sLName
    End Sub

    Public Function BinaryGetLName(ByVal i As Short) As String
        BinaryGetLName = s_PlayerLName(i)
    End Function

    ''' <summary>
    ''' Every named accessor resolves sRecord on each call, so a name GetRecordIndex does not know
    ''' reads or writes slot 0 instead of failing.
    ''' </summary>
    Public Sub SetRecordHome(ByVal sRecord As String, ByVal iRHome As Short)
        i_Home(GetRecordIndex(sRecord)) = iRHome
    End Sub

    Public Function GetRecordHome(ByVal sRecord As String) As Short
        GetRecordHome = i_Home(GetRecordIndex(sRecord))
    End Function

    Public Sub SetRecordOpp(ByVal sRecord As String, ByVal iROpp As Short)
        i_Opp(GetRecordIndex(sRecord)) = iROpp
    End Sub

    Public Function GetRecordOpp(ByVal sRecord As String) As Short
        GetRecordOpp = i_Opp(GetRecordIndex(sRecord))
    End Function

    Public Sub SetRecordTeam(ByVal sRecord As String, ByVal iRTeam As Short)
        i_Team(GetRecordIndex(sRecord)) = iRTeam
    End Sub

    Public Function GetRecordTeam(ByVal sRecord As String) As Short
        GetRecordTeam = i_Team(GetRecordIndex(sRecord))
    End Function

    Public Sub SetRecordYear(ByVal sRecord As String, ByVal iRYear As Short)
        i_Year(GetRecordIndex(sRecord)) = iRYear
    End Sub

    Public Function GetRecordYear(ByVal sRecord As String) As Short
        GetRecordYear = i_Year(GetRecordIndex(sRecord))
    End Function

    Public Sub SetRecordValue(ByVal sRecord As String, ByVal dRValue As Double)
        d_PlayerValue(GetRecordIndex(sRecord)) = dRValue
    End Sub

    Public Function GetRecordValue(ByVal sRecord As String) As Double
        GetRecordValue = d_PlayerValue(GetRecordIndex(sRecord))
    End Function

    Public Sub SetRecordFirstName(ByVal sRecord As String, ByVal sFirstName As String)
        s_PlayerFName(GetRecordIndex(sRecord)) = sFirstName
    End Sub

    Public Function GetRecordFirstName(ByVal sRecord As String) As String
        GetRecordFirstName = s_PlayerFName(GetRecordIndex(sRecord))
    End Function

    Public Sub SetRecordLastName(ByVal sRecord As String, ByVal sLastName As String)
        s_PlayerLName(GetRecordIndex(sRecord)) = sLastName
    End Sub

    Public Function GetRecordLastName(ByVal sRecord As String) As String
        GetRecordLastName = s_PlayerLName(GetRecordIndex(sRecord))
    End Function

    ''' <summary>
    ''' Trims both parts before joining them with one space, so padded stored names still give
    ''' single spacing; when both parts are empty the result is a lone space.
    ''' </summary>
    Public Function GetRecordFullName(ByVal sRecord As String) As String
        GetRecordFullName = Trim(s_PlayerFName(GetRecordIndex(sRecord))) & " " & Trim(s_PlayerLName(GetRecordIndex(sRecord)))
    End Function

    ''' <summary>
    ''' Compares against each known name in turn, for example "Points" gives 10 and "Games" gives
    ''' 17. An unknown string falls through every branch and returns the Short default, 0.
    ''' </summary>
    Public Function GetRecordIndex(ByVal sRecord As String) As Short
        If sRecord = "FGM" Then
            GetRecordIndex = 1
        ElseIf sRecord = "FGA" Then
            GetRecordIndex = 2
        ElseIf sRecord = "FTM" Then
            GetRecordIndex = 3
        ElseIf sRecord = "FTA" Then
            GetRecordIndex = 4
        ElseIf sRecord = "3PM" Then
            GetRecordIndex = 5
        ElseIf sRecord = "3PA" Then
            GetRecordIndex = 6
        ElseIf sRecord = "FG%" Then
            GetRecordIndex = 7
        ElseIf sRecord = "FT%" Then
            GetRecordIndex = 8
        ElseIf sRecord = "3P%" Then
            GetRecordIndex = 9
        ElseIf sRecord = "Points" Then
            GetRecordIndex = 10
        ElseIf sRecord = "Assists" Then
            GetRecordIndex = 11
        ElseIf sRecord = "Rebounds" Then
            GetRecordIndex = 12
        ElseIf sRecord = "Steals" Then
            GetRecordIndex = 13
        ElseIf sRecord = "Blocks" Then
            GetRecordIndex = 14
        ElseIf sRecord = "DoubleDoubles" Then
            GetRecordIndex = 15
        ElseIf sRecord = "TripleDoubles" Then
            GetRecordIndex = 16
        ElseIf sRecord = "Games" Then
            GetRecordIndex = 17
        End If
    End Function

End Class
