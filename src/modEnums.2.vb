Option Strict Off
Option Explicit On

Partial Module modEnums

    ' League.DisplayMode: 0 shows ratings on the ten-point scale (frmCommishOffice chkRatings10).
    Public Enum eDisplayType
        Simpleton = 0
    End Enum

    ' League.LeagueLoaded as the league combos set it: position 0 is 1, 1 is 2, any other is 3.
    Public Enum LeagueIndex
        LIDDSL = 1
        LIMegaLeague = 2
        LINBDL = 3
    End Enum

End Module
