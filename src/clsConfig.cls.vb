' Holds seventeen public Short fields, one per named category, with no methods or checks, so
' callers read and assign each value directly and only the Short range limits them.
Option Explicit On 

Public Class clsConfig
    Public iAwards As Short
    Public iPlayers As Short
    Public iNonPlayers As Short
    Public iTeams As Short
    Public iSummerTeams As Short
    Public iCurrentStats As Short
    Public iDLeagueStats As Short
    Public iPlayoffStats As Short
    Public iInjuries As Short
    Public iTransactions As Short
    Public iSuggestions As Short
    Public iCities As Short
    Public iColleges As Short
    Public iCountries As Short
    Public iRookies As Short
    Public iFAs As Short
    Public iPlays As Short
End Class
