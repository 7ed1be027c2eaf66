Public Class clsSuggestionList
    Private mCol As New Collection

    Public Function Item(ByVal Index As Object) As clsSuggestion
        On Error GoTo L0
        Item = mCol.Item(Index)
        Exit Function
L0:
    End Function
    Public Sub Add(ByVal oSuggestion As clsSuggestion)
        ' The key is one more than SuggestionList's count at the time, and Add raises an error if
        ' that key already exists.
        mCol.Add(oSuggestion, CStr(SuggestionList.Count + 1))
    End Sub
    Public Function Count() As Short
        Count = mCol.Count
    End Function

    Public Sub Delete(ByVal Index As Object)
        mCol.Remove(Index)
    End Sub
End Class
