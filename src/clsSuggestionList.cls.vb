Option Explicit On

''' <summary>
''' Plain record with no list class or checks of its own.
''' </summary>
Public Class clsSuggestion
    'This class keeps track of a suggestion object
    Public SuggestionID As Short
    Public TeamID As Short
    Public SuggestedBy As Short
    Public SuggestedTo As Short
    Public Player As Integer
    Public Length As Short
    Public TimeExpired As Short
End Class
