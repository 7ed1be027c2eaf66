' Keeps cities in a Collection keyed by CityID as a string; clsCity holds only the identifier, the
' population and a privately stored name.
Option Explicit

Public Class clsCity
    'This class keeps track of a city
    Public CityID As Short
    Private mstrCityName As String
    Public CityPop As Integer

    Public Function GetCityName() As String
        GetCityName = mstrCityName
    End Function
    Public Sub SetCityName(ByVal sCityName As String)
        mstrCityName = sCityName
    End Sub
End Class

Public Class clsCityList
    Private colCities As New Collection

    ''' <summary>
    ''' A string finds by key and a number by 1-based position, so CityID 7 is Item("7"); misses
    ''' return Nothing.
    ''' </summary>
    Public Function Item(ByVal Index As Object) As clsCity
        On Error GoTo ErrHandler

        Item = CType(colCities.Item(Index), clsCity)

        On Error GoTo 0
        Exit Function

ErrHandler:
        Item = Nothing
    End Function

    Public Sub Add(ByVal oCity As clsCity)
        colCities.Add(oCity, CStr(oCity.CityID))
    End Sub

    Public Function Count() As Short
        Count = CShort(colCities.Count)
    End Function

    Public Sub Delete(ByVal Index As Object)
        colCities.Remove(Index)
    End Sub
End Class
