''' <summary>
''' Keeps schedule entries in a Collection keyed by the string form of GameNo, so Item accepts
''' either a 1-based position (numeric) or a game number (string). Item returns Nothing when the
''' lookup fails, and Add raises on a repeated GameNo.
''' </summary>
Public Class clsScheduleList
    Private mCol As New Collection

    Public Function Item(ByVal Index As Object) As clsSchedule
        On Error GoTo L0
        Item = mCol.Item(Index)
        Exit Function
L0:
    End Function
    Public Sub Add(ByVal oSchedule As clsSchedule)
        mCol.Add(oSchedule, CStr(oSchedule.GameNo))
    End Sub
    Public Function Count() As Short
        Count = mCol.Count
    End Function

    Public Sub Delete(ByVal Index As Object)
        mCol.Remove(Index)
    End Sub
End Class
