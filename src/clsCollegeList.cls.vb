' Keeps college records in a Collection keyed by college name; clsCollege pairs draft tallies and
' a prestige value, stored as public Short fields, with four strings kept private behind get/set
' pairs.
Option Explicit

Public Class clsCollege
    'This class keeps track of a College
    Public CollegeID As Short
    Private mstrCollegeName As String
    Private mstrNickName As String
    Private mstrAbbrev As String
    Private mstrCollegeLogo As String
    Public NumDrafted As Short
    Public HighestDrafted As Short
    Public NumFirstPicks As Short
    Public NumTopFivePicks As Short
    Public Prestige As Short

    Public Function GetCollegeName() As String
        GetCollegeName = mstrCollegeName
    End Function
    Public Sub SetCollegeName(ByVal sCollegeName As String)
        mstrCollegeName = sCollegeName
    End Sub

    Public Function GetNickName() As String
        GetNickName = mstrNickName
    End Function
    Public Sub SetNickName(ByVal sNickName As String)
        mstrNickName = sNickName
    End Sub

    Public Function GetAbbrev() As String
        GetAbbrev = mstrAbbrev
    End Function
    Public Sub SetAbbrev(ByVal sAbbrev As String)
        mstrAbbrev = sAbbrev
    End Sub

    Public Function GetCollegeLogo() As String
        GetCollegeLogo = mstrCollegeLogo
    End Function
    Public Sub SetCollegeLogo(ByVal sCollegeLogo As String)
        mstrCollegeLogo = sCollegeLogo
    End Sub
End Class

Public Class clsCollegeList
    Private colColleges As New Collection

    ''' <summary>
    ''' A string argument is matched as a key and a number as a 1-based position; a missing key or
    ''' out-of-range position makes the handler return Nothing.
    ''' </summary>
    Public Function Item(ByVal Index As Object) As clsCollege
        On Error GoTo ErrHandler

        Item = CType(colColleges.Item(Index), clsCollege)

        On Error GoTo 0
        Exit Function

ErrHandler:
        Item = Nothing
    End Function

    Public Sub Add(ByVal oCollege As clsCollege)
        ' The name must be set before adding, since it becomes the key; a second college with the
        ' same name, compared without regard to case, makes Add raise an error.
        colColleges.Add(oCollege, oCollege.GetCollegeName)
    End Sub

    Public Function Count() As Short
        Count = CShort(colColleges.Count)
    End Function

    Public Sub Delete(ByVal Index As Object)
        colColleges.Remove(Index)
    End Sub
End Class
