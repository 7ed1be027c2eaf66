Option Strict Off
Option Explicit On

Module modEnums

    ' League.FinanceModel: 0 is the full model (chkFullFinance), where Bird rights let a team keep
    ' its own players over the cap.
    Public Enum enumFinanceModel
        Relaxed = 0
    End Enum

    ' Index of the two-slot player ratings and preferences: 1 and 2, as CRookieGen and the other
    ' CEuroGen generators pass them.
    Public Enum Enum_Side
        iHome = 1
        iAway = 2
    End Enum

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
