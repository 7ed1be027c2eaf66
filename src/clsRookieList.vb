''' <summary>
''' Keeps rookies in a Collection keyed by the string form of RookieID. Item(3) returns the third
''' entry by position, while Item("3") returns the rookie whose ID is 3. Item yields Nothing on a
''' failed lookup, and Add raises if the ID is already used as a key.
''' </summary>
Public Class clsRookieList
    Private mCol As New Collection

    Public Function Item(ByVal Index As Object) As clsRookie
        On Error GoTo L0
        Item = mCol.Item(Index)
        Exit Function
L0:
    End Function
    Public Sub Add(ByVal oRookie As clsRookie)
        mCol.Add(oRookie, CStr(oRookie.RookieID))
    End Sub
    Public Function Count() As Short
        Count = mCol.Count
    End Function

    Public Sub Delete(ByVal Index As Object)
        mCol.Remove(Index)
    End Sub
End Class
