''' <summary>
''' Wraps a Collection of transactions added without keys, so entries are reached only by 1-based
''' position in the order they were added. Item returns Nothing on an invalid index, while Delete
''' raises.
''' </summary>
Public Class clsTransactionList
    Private mCol As New Collection

    Public Function Item(ByVal Index As Object) As clsTransaction
        On Error GoTo L0
        Item = mCol.Item(Index)
        Exit Function
L0:
    End Function
    Public Sub Add(ByVal oTransaction As clsTransaction)
        mCol.Add(oTransaction)
    End Sub
    Public Function Count() As Short
        Count = mCol.Count
    End Function

    Public Sub Delete(ByVal Index As Object)
        mCol.Remove(Index)
    End Sub
End Class
