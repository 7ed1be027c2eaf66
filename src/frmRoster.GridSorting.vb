' Sorts five roster grids when a column header is clicked, then rewrites the shared player-ID
' order to match the rows on screen. Each header click maps the clicked column to a column found
' by name. Names and positions sort ascending, and statistics sort descending. Each grid's Sorted
' event then clears SortedPlayerIDs slots 1 to 20 and refills them from that grid's ID column, one
' player per row. Because every grid writes into the same array, the order left there comes from
' whichever grid was sorted last.
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the iRosterPIDs array itself, not a copy, so the element writes in the Sorted
    ''' handlers below change iRosterPIDs directly; ReadOnly only stops the array from being
    ''' replaced, not its slots from being written.
    ''' </summary>
    Private ReadOnly Property SortedPlayerIDs As Short()
        Get
            Return iRosterPIDs
        End Get
    End Property
    ''' <summary>
    ''' Gates the coach checkbox handler: while it is False, changes to chkUseCoach are not stored
    ''' on the team.
    ''' </summary>
    Private bDataHasBeenLoaded As Boolean


    Private Sub imgHelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgHelp.MouseEnter
        ' Places the help frame level with the icon's top and 25 pixels to the right of its left
        ' edge; BringToFront keeps sibling controls from drawing over it.
        fraHelp.Top = imgHelp.Top
        fraHelp.Left = imgHelp.Left + 25
        fraHelp.Visible = True
        fraHelp.BringToFront()
    End Sub

    Private Sub imgHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgHelp.MouseLeave
        ' Pairs with MouseEnter so the frame shows only while the pointer is over the icon.
        fraHelp.Visible = False
    End Sub


    Private Sub chkUseCoach_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseCoach.CheckedChanged
        ' A CheckedChanged raised while the flag is False, for example when Checked is set in
        ' code, is ignored, so the team's stored setting is left as it was.
        If bDataHasBeenLoaded = True Then
            ' Writes to the TeamList entry at League.TeamLoaded, so the setting goes to whichever
            ' team is loaded when the box changes.
            TeamList.Item(League.TeamLoaded).UseCoachSetting = chkUseCoach.Checked
        End If
    End Sub


    Private Sub StatsGrid1_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles StatsGrid1.ColumnHeaderMouseClick
        ' Headers 0 and 3 to 15 sort on a column looked up by name; last name goes A to Z and each
        ' statistic goes highest first.
        If e.ColumnIndex = 0 Then
            StatsGrid1.Sort(StatsGrid1.Columns("lname"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 3 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dMIN"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 4 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dPTS"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 5 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dORB"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 6 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dDRB"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 7 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dTOT"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 8 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dAST"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 9 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dSTL"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 10 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dBLK"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 11 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dTO"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 12 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dA/TO"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 13 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dPF"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 14 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dCHRG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 15 Then
            StatsGrid1.Sort(StatsGrid1.Columns("dTECH"), System.ComponentModel.ListSortDirection.Descending)
        Else
            ' Any other header, such as 1, 2 or 16, sorts on the clicked column itself, highest
            ' first.
            StatsGrid1.Sort(StatsGrid1.Columns(e.ColumnIndex), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub


    Private Sub StatsGrid1_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatsGrid1.Sorted
        Dim X As Short
        ' Slots 1 to 20 are cleared before refilling so a shorter grid leaves no stale IDs: after
        ' a 15-row fill, a 12-row sort rewrites slots 1 to 12, and slots 13 to 15 end up 0 instead
        ' of holding the old players. Neither loop touches slot 0.
        For X = 1 To 20
            SortedPlayerIDs(X) = 0
        Next
        ' Array slot X takes grid row X - 1. The top row after sorting lands in
        ' SortedPlayerIDs(1), and a 12-row grid fills slots 1 to 12.
        For X = 1 To StatsGrid1.RowCount
            ' Column 16 supplies the ID, and the cell's Object value is converted to Short when it
            ' is assigned.
            SortedPlayerIDs(X) = StatsGrid1(16, X - 1).Value
        Next
    End Sub

    Private Sub GeneralGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GeneralGrid.ColumnHeaderMouseClick
        ' Only headers 1 to 3 sort here: position and last name ascending, dht descending. This
        ' handler ignores a click on any other header.
        If e.ColumnIndex = 1 Then
            GeneralGrid.Sort(GeneralGrid.Columns("posid"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 2 Then
            GeneralGrid.Sort(GeneralGrid.Columns("lname"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 3 Then
            GeneralGrid.Sort(GeneralGrid.Columns("dht"), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub


    Private Sub GeneralGrid_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GeneralGrid.Sorted
        Dim X As Short
        ' Same clear-then-refill as StatsGrid1_Sorted, so slots beyond this grid's row count read
        ' 0 afterwards.
        For X = 1 To 20
            SortedPlayerIDs(X) = 0
        Next
        For X = 1 To GeneralGrid.RowCount
            ' This grid keeps the player ID in column 8, not 16 as in StatsGrid1; if that column
            ' moved, the array would fill with some other field.
            SortedPlayerIDs(X) = GeneralGrid(8, X - 1).Value
        Next
    End Sub


    Private Sub RatingsGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles RatingsGrid.ColumnHeaderMouseClick
        ' Only the position and last-name headers sort here, both ascending; this handler maps no
        ' rating column.
        If e.ColumnIndex = 0 Then
            RatingsGrid.Sort(RatingsGrid.Columns("posid"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 1 Then
            RatingsGrid.Sort(RatingsGrid.Columns("lname"), System.ComponentModel.ListSortDirection.Ascending)
        End If
    End Sub

    Private Sub RatingsGrid_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RatingsGrid.Sorted
        Dim X As Short
        For X = 1 To 20
            SortedPlayerIDs(X) = 0
        Next
        For X = 1 To RatingsGrid.RowCount
            ' RatingsGrid's ID column is 17; row r goes to slot r + 1 as in the other Sorted
            ' handlers, so the top row (r = 0) fills slot 1.
            SortedPlayerIDs(X) = RatingsGrid(17, X - 1).Value
        Next
    End Sub

    Private Sub StatsGrid2_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles StatsGrid2.ColumnHeaderMouseClick
        ' Follows StatsGrid1's pattern for the shooting columns: last name ascending at header 0,
        ' headers 1 to 15 descending by their named column.
        If e.ColumnIndex = 0 Then
            StatsGrid2.Sort(StatsGrid2.Columns("lname"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 1 Then
            StatsGrid2.Sort(StatsGrid2.Columns("dFGM"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 2 Then
            StatsGrid2.Sort(StatsGrid2.Columns("dFGA"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 3 Then
            StatsGrid2.Sort(StatsGrid2.Columns("dFG%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 4 Then
            StatsGrid2.Sort(StatsGrid2.Columns("d3PM"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 5 Then
            StatsGrid2.Sort(StatsGrid2.Columns("d3PA"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 6 Then
            StatsGrid2.Sort(StatsGrid2.Columns("d3P%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 7 Then
            StatsGrid2.Sort(StatsGrid2.Columns("dFTM"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 8 Then
            StatsGrid2.Sort(StatsGrid2.Columns("dFTA"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 9 Then
            StatsGrid2.Sort(StatsGrid2.Columns("dFT%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 10 Then
            StatsGrid2.Sort(StatsGrid2.Columns("dFGIM"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 11 Then
            StatsGrid2.Sort(StatsGrid2.Columns("dFGIA"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 12 Then
            StatsGrid2.Sort(StatsGrid2.Columns("dFGI%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 13 Then
            StatsGrid2.Sort(StatsGrid2.Columns("dFGJM"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 14 Then
            StatsGrid2.Sort(StatsGrid2.Columns("dFGJA"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 15 Then
            StatsGrid2.Sort(StatsGrid2.Columns("dFGJ%"), System.ComponentModel.ListSortDirection.Descending)
        Else
            ' Header 16, which holds the player ID read by StatsGrid2_Sorted, and any header past
            ' it sort by the clicked column, highest first.
            StatsGrid2.Sort(StatsGrid2.Columns(e.ColumnIndex), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub

    Private Sub StatsGrid2_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatsGrid2.Sorted
        Dim X As Short
        For X = 1 To 20
            SortedPlayerIDs(X) = 0
        Next
        For X = 1 To StatsGrid2.RowCount
            ' StatsGrid2 also keeps the ID in column 16, the same as StatsGrid1.
            SortedPlayerIDs(X) = StatsGrid2(16, X - 1).Value
        Next
    End Sub

    Private Sub StatsGrid3_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles StatsGrid3.ColumnHeaderMouseClick
        ' Header 0 sorts by last name ascending, and headers 1 to 13 sort descending by their
        ' named column.
        If e.ColumnIndex = 0 Then
            StatsGrid3.Sort(StatsGrid3.Columns("lname"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 1 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dON"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 2 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dOFF"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 3 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dNET"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 4 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dDRVS"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 5 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dDRVF"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 6 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dSTP%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 7 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dTOFC"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 8 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dPTAL"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 9 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dSHTF"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 10 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dPA/SF"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 11 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dTCHS"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 12 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dTO/TCH"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 13 Then
            StatsGrid3.Sort(StatsGrid3.Columns("dA/TCH"), System.ComponentModel.ListSortDirection.Descending)
        Else
            ' Headers 14 and above, including the ID column at 14, sort on the clicked column
            ' itself.
            StatsGrid3.Sort(StatsGrid3.Columns(e.ColumnIndex), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub

    Private Sub StatsGrid3_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatsGrid3.Sorted
        Dim X As Short
        For X = 1 To 20
            SortedPlayerIDs(X) = 0
        Next
        For X = 1 To StatsGrid3.RowCount
            ' StatsGrid3 holds the ID in column 14, two columns earlier than StatsGrid1 and
            ' StatsGrid2.
            SortedPlayerIDs(X) = StatsGrid3(14, X - 1).Value
        Next
    End Sub


    Private Sub TeamStatsGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles TeamStatsGrid.ColumnHeaderMouseClick
        ' Header 0 and headers past 16 give no sort here. This grid has no Sorted handler, so
        ' sorting team stats never changes SortedPlayerIDs.
        If e.ColumnIndex = 1 Then
            ' Every mapped header in this grid sorts highest first; no case here sorts ascending.
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dPPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 2 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dFGM"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 3 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dFGA"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 4 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dFG%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 5 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("d3PM"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 6 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("d3PA"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 7 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("d3P%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 8 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dFTM"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 9 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dFTA"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 10 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dFT%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 11 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dAPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 12 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dRPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 13 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dBPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 14 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dSPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 15 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dTOPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 16 Then
            TeamStatsGrid.Sort(TeamStatsGrid.Columns("dPTS/100 POSS"), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub

End Class
