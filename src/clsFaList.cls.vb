Option Explicit On 

''' <summary>
''' One free agent, with his demands and every team's offer held in arrays indexed by team.
''' </summary>
Public Class clsFA
    Public PlayerID As Short
    Public BestOffer As Short 'teamid of the current best offer or the team that offered the largest player exception
    Public SalaryDemand As Integer ' demanded salary value
    Public YearsDemand As Short 'demanded # years
    Public RFADaysLeft As Short
    Public DaysAvailable As Short

    ''' <summary>
    ''' Callers must pass the already shifted index 0 to 120, and the year must be 0 to 7.
    ''' </summary>
    Private marrSalaryOffer(120, 7) As Integer 'teams are -1 to 119 (119 is empty team), add one to get index
    Private marrOptionOffer(120, 7) As Integer 'future years 0 to 7
    Private marrTotalSalary(120) As Integer 'array of total salary
    Private marrAvgSalary(120) As Integer 'array of average salary
    Private marrSalaryYears(120) As Short 'array of salary years
    Private marrWillPlayFor(120) As Short 'array of teamids the player will play for
    Private marrException(120) As Boolean 'array of whether the offer is an exception 

    ''' <summary>
    ''' The single-team getters and setters do no range check, so an index outside 0 to 120 raises
    ''' an error.
    ''' </summary>
    Public Function GetTotalSalary(ByVal iIndex As Short) As Integer
        GetTotalSalary = marrTotalSalary(iIndex)
    End Function

    Public Sub SetTotalSalary(ByVal iTotalSalary As Integer, ByVal iIndex As Short)
        marrTotalSalary(iIndex) = iTotalSalary
    End Sub

    Public Function GetAvgSalary(ByVal iIndex As Short) As Integer
        GetAvgSalary = marrAvgSalary(iIndex)
    End Function

    Public Sub SetAvgSalary(ByVal iAvgSalary As Integer, ByVal iIndex As Short)
        marrAvgSalary(iIndex) = iAvgSalary
    End Sub

    Public Function GetSalaryYears(ByVal iIndex As Short) As Short
        GetSalaryYears = marrSalaryYears(iIndex)
    End Function

    Public Sub SetSalaryYears(ByVal iSalaryYears As Short, ByVal iIndex As Short)
        marrSalaryYears(iIndex) = iSalaryYears
    End Sub

    Public Function GetSalaryOffer(ByVal iIndex As Short, ByVal iYear As Short) As Integer
        ' An index above 120 yields 0 instead of an error. A negative index or a year outside 0 to
        ' 7 still raises one.
        If iIndex <= 120 Then
            'get salary offer for the team of choice
            GetSalaryOffer = marrSalaryOffer(iIndex, iYear)
        Else
            GetSalaryOffer = 0
        End If
    End Function

    Public Sub SetSalaryOffer(ByVal iSalaryOffer As Integer, ByVal iIndex As Short, ByVal iYear As Short)
        ' No range check here. A bad index or year raises IndexOutOfRangeException.
        marrSalaryOffer(iIndex, iYear) = iSalaryOffer
    End Sub

    Public Function GetOptionOffer(ByVal iIndex As Short, ByVal iYear As Short) As Integer
        If iIndex <= 120 Then
            'get option offer for the team of choice
            GetOptionOffer = marrOptionOffer(iIndex, iYear)
        Else
            GetOptionOffer = 0
        End If
    End Function

    Public Sub SetOptionOffer(ByVal iOptionOffer As Integer, ByVal iIndex As Short, ByVal iYear As Short)
        marrOptionOffer(iIndex, iYear) = iOptionOffer
    End Sub

    Public Function GetWillPlayFor(ByVal iIndex As Short) As Short
        GetWillPlayFor = marrWillPlayFor(iIndex)
    End Function

    Public Sub SetWillPlayFor(ByVal iWillPlayFor As Short, ByVal iIndex As Short)
        marrWillPlayFor(iIndex) = iWillPlayFor
    End Sub

    Public Function GetException(ByVal iIndex As Short) As Boolean
        GetException = marrException(iIndex)
    End Function

    Public Sub SetException(ByVal bException As Boolean, ByVal iIndex As Short)
        marrException(iIndex) = bException
    End Sub
End Class

Public Class clsFAList
    Private colFAs As New Collection

    Default Public ReadOnly Property Item(ByVal Index As Object) As clsFA
        Get
        On Error GoTo ErrHandler

        Item = CType(colFAs.Item(Index), clsFA)

        On Error GoTo 0
        Exit Property

ErrHandler:
        Item = Nothing
        End Get
    End Property

    Public Sub Add(ByVal oFA As clsFA)
        ' Keyed by PlayerID as text, so a free agent can appear only once, and Item needs CStr(id)
        ' to look up by ID.
        colFAs.Add(oFA, CStr(oFA.PlayerID))
    End Sub

    Public Function Count() As Short
        Count = CShort(colFAs.Count)
    End Function

    Public Sub Delete(ByVal Index As Object)
        colFAs.Remove(Index)
    End Sub
End Class
