Public Class clsSuggestionList
    Private mCol As New Collection
    Private mNextKey As Integer

    Public Function Item(ByVal Index As Object) As clsSuggestion
        On Error GoTo L0
        Item = mCol.Item(Index)
        Exit Function
L0:
    End Function
    Public Sub Add(ByVal oSuggestion As clsSuggestion)
        ' The key is one more than the last key this list handed out, so it never repeats
        ' within this list.
        mNextKey = mNextKey + 1
        mCol.Add(oSuggestion, CStr(mNextKey))
    End Sub
    Public Function Count() As Short
        Count = mCol.Count
    End Function

    Public Sub Delete(ByVal Index As Object)
        mCol.Remove(Index)
    End Sub
End Class
