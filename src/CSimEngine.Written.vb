Option Strict Off
Option Explicit On

Partial Public Class CSimEngine

    ''' <summary>
    ''' Defensive set codes returned by GetDefenseSet, the same numbers the game engine uses: 1 man
    ''' to man, 2 zone, 3 full-court press.
    ''' </summary>
    Private Enum eDefenseSetNum As Short
        ManToMan = 1
        Zone23 = 2
        FullCourt = 3
    End Enum

    ''' <summary>
    ''' Defensive pressure codes returned by GetDefensePressure, the same numbers the game engine
    ''' uses: 2 soft, 3 normal, 4 tight.
    ''' </summary>
    Private Enum eDefenseIntoxNum As Short
        Soft = 2
        Normal = 3
        Tight = 4
    End Enum

    ''' <summary>
    ''' Called by MoveToNewBasket where the game engine refreshes its court display at the end of
    ''' a play. The sim draws no court, and the spots must survive the change of possession: the
    ''' fast-break steps that follow a steal (PassToPutback, FastBreakShot) read the old OffenseLocation and
    ''' DefenseLocation to place both teams, and SetPlayerLocations clears them when the next set is placed.
    ''' </summary>
    Private Sub ClearAll_OffenseDefenseLocs()
    End Sub

End Class
