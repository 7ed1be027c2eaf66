''' <summary>
''' Holds one game's record: the two teams, scores, attendance, quarter and overtime points, each
''' side's leading scorer, passer and rebounder with their totals, and flow figures such as lead
''' changes, ties and biggest lead. Two private arrays of 17 Short entries, indexes 0 to 16, can
''' only be reached through the Get and Set Inc methods, which take the slot as iIndex. An index
''' outside 0 to 16 raises IndexOutOfRangeException. The setters take Integer but store Short, so a
''' value beyond the Short range raises OverflowException, and the getters widen back to Integer.
''' Each setter's parameter shares the field's name, so Me is needed to reach the array.
''' </summary>
Public Class clsSchedule
    Public GameDate As Short
    Public Home As Short
    Public GameNo As Short
    Public Visitor As Short
    Public HomeScore As Short
    Public VisitorScore As Short
    Public Attendance As Integer
    Public POTG As Short
    Public Promotion As Short
    Public PlayWatch As Boolean
    Public HomeHighPointsPlayer As Integer
    Public HomeHighPoints As Short
    Public HomeHighAssistsPlayer As Integer
    Public HomeHighAssists As Short
    Public HomeHighReboundsPlayer As Integer
    Public HomeHighRebounds As Short
    Public VisitorHighPointsPlayer As Integer
    Public VisitorHighPoints As Short
    Public VisitorHighAssistsPlayer As Integer
    Public VisitorHighAssists As Short
    Public VisitorHighReboundsPlayer As Integer
    Public VisitorHighRebounds As Short
    Public HomeQ1 As Short
    Public HomeQ2 As Short
    Public HomeQ3 As Short
    Public HomeQ4 As Short
    Public HomeQOT As Short
    Public VisitorQ1 As Short
    Public VisitorQ2 As Short
    Public VisitorQ3 As Short
    Public VisitorQ4 As Short
    Public VisitorQOT As Short

    Private iHomeInc(16) As Short
    Private iVisitorInc(16) As Short
    Public LeadChanges As Short
    Public Ties As Short
    Public HomePointsInPaint As Short
    Public HomeSecondChancePoints As Short
    Public HomeFastBreakPoints As Short
    Public HomeBiggestLead As Short
    Public VisitorPointsInPaint As Short
    Public VisitorSecondChancePoints As Short
    Public VisitorFastBreakPoints As Short
    Public VisitorBiggestLead As Short

    Public Function GetHomeInc(ByVal iIndex As Integer) As Integer

        GetHomeInc = iHomeInc(iIndex)

    End Function

    Public Sub SetHomeInc(ByVal iHomeInc As Integer, ByVal iIndex As Integer)

        Me.iHomeInc(iIndex) = iHomeInc

    End Sub

    Public Function GetVisitorInc(ByVal iIndex As Integer) As Integer

        GetVisitorInc = iVisitorInc(iIndex)

    End Function

    Public Sub SetVisitorInc(ByVal iVisitorInc As Integer, ByVal iIndex As Integer)

        Me.iVisitorInc(iIndex) = iVisitorInc

    End Sub

End Class
