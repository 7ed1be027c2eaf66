Partial Public Class frmCollegeDraft
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates the tables behind the draft grid, the media-guide roster grid and the trade-offer
    ''' grid. Load adds their columns right after.
    ''' </summary>
    Private Sub setupGrids()
        dtDraftPool = New DataTable
        dtMediaGuideRoster = New DataTable
        TradeOfferDT = New DataTable
    End Sub

    ''' <summary>
    ''' Points the power-bar ticker at the latest pick's entry (entry iOverallPick shows pick iOverallPick - 1); before
    ''' the first pick it starts at entry 1, the welcome line.
    ''' </summary>
    Private Sub TickerTape()
        TickerIndex = iOverallPick
        If TickerIndex < 1 Then TickerIndex = 1
    End Sub

    ''' <summary>
    ''' Sets up every team's roster (depth chart, starters, subs) with the players it has drafted.
    ''' </summary>
    Private Sub RosterSetup()
        Dim TeamSetup As CRosterSetup = New CRosterSetup
        Dim i As Short
        For i = 1 To League.NumTeams
            Call TeamSetup.Initialize(i, False)
        Next i
    End Sub

End Class
