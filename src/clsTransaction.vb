''' <summary>
''' Records a season, game date and team ID along with an action string that can only be read or
''' changed through GetAction and SetAction.
''' </summary>
Public Class clsTransaction
    Public Season As Integer
    Public GameDate As Integer
    Public TeamID As Integer
    Private sAction As String
    Public Function GetAction() As String
        GetAction = sAction
    End Function
    Public Sub SetAction(ByVal sAction As String)
        Me.sAction = sAction
    End Sub
End Class
