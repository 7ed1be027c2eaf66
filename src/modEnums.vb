Option Strict Off
Option Explicit On
''' <summary>
''' Named values the code compares with League fields that are stored as Short.
''' </summary>
Module modEnums

    ''' <summary>
    ''' League.FinanceModel: 0 (frmCreate chkFullFinance) is the model with Bird years and
    ''' exceptions, where signings are not held to the cap (frmOtherDraft checks the cap only
    ''' under model 1).
    ''' </summary>
    Public Enum enumFinanceModel As Short
        Relaxed = 0
    End Enum

    ''' <summary>
    ''' League.DisplayMode: 0 shows ratings on the ten-point scale (frmCommishOffice chkRatings10).
    ''' </summary>
    Public Enum eDisplayType As Short
        Simpleton = 0
    End Enum

    ''' <summary>
    ''' League.LeagueLoaded as the league combos set it: position 0 is 1, 1 is 2, any other is 3.
    ''' </summary>
    Public Enum LeagueIndex As Short
        LIDDSL = 1
        LIMegaLeague = 2
        LINBDL = 3
    End Enum

End Module
