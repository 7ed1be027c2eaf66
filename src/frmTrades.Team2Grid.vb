' Handles drag-and-drop and row tracking for the second team's roster grid, trade grid and trade
' block. A MouseDown on the trade grid or trade block stores a source tag in sDragFrom and starts
' a drag. The drop handler on the target grid reads that tag and calls the matching add or remove
' button handler. SelectionChanged handlers copy the current row index into shared fields. Moves
' into or out of the trade block happen only when the selected team is human owned.
Option Strict Off
Option Explicit On

Partial Public Class frmTrades
    Inherits System.Windows.Forms.Form

    Private Sub Team2TradeGrid_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Team2TradeGrid.DragDrop

        ' Only a drag tagged "t2" adds to the trade. A row dragged from the trade grid itself
        ' carries "trade2" and is ignored here.
        If sDragFrom = "t2" Then

            butTeam2AddTrade_Click()

        End If

    End Sub
    ''' <summary>
    ''' Without a Move effect in DragOver the grid refuses the drop, and DragDrop is never raised.
    ''' </summary>
    Private Sub Team2TradeBlock_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Team2TradeBlock.DragOver
        e.Effect = DragDropEffects.Move
    End Sub
    Private Sub Team2TradeBlock_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Team2TradeBlock.DragDrop

        ' VB's And does not short-circuit, so the TeamList lookup runs even when the tag is not
        ' "t2".
        If TeamList(cmbTeam2.SelectedValue).HumanOwned And sDragFrom = "t2" Then

            butTeam2AddTradeBlock_Click()

        End If

    End Sub
    Private Sub Team2Grid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Team2Grid.SelectionChanged

        ' Mono raises SelectionChanged while a cleared table's rows are still listed but no row is
        ' current, so the handlers here test for a current row.
        If Team2Grid.CurrentRow IsNot Nothing Then

            Team2SelRow = Team2Grid.CurrentRow.Index
            If Team2Grid.CurrentRow.Index >= 0 Then

                ' iSelectedRow holds the last selected row from whichever grid set it most recently.
                iSelectedRow = Team2Grid.CurrentRow.Index
                ' Only the roster grid refreshes the player card. Selections in the trade grid and
                ' trade block do not.
                PopulatePlayerCard(2)

            End If

        End If

    End Sub
    Private Sub Team2TradeGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Team2TradeGrid.MouseDown

        sDragFrom = "trade2"

        ' HitTest gives -1 outside a row, so Team2TradeSelRow can hold -1 while no drag starts.
        Team2TradeSelRow = Team2TradeGrid.HitTest(e.X, e.Y).RowIndex
        If Team2TradeGrid.HitTest(e.X, e.Y).RowIndex >= 0 Then

            iSelectedRow = Team2TradeGrid.HitTest(e.X, e.Y).RowIndex
            ' DoDragDrop runs until the drop finishes, so sDragFrom must be set above first: the drop
            ' handlers read it to tell where the drag began.
            Team2TradeGrid.DoDragDrop(Team2TradeSelRow, DragDropEffects.Move)

        End If

    End Sub
    Private Sub Team2Grid_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Team2Grid.DragOver
        e.Effect = DragDropEffects.Move
    End Sub
    Private Sub Team2Grid_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Team2Grid.DragDrop

        If sDragFrom = "trade2" Then

            butTeam2RemoveTrade_Click()

        ElseIf sDragFrom = "block2" Then

            If TeamList(cmbTeam2.SelectedValue).HumanOwned Then

                butTeam2RemoveTradeBlock_Click()

            End If

        End If

        ' This is the only handler here that clears the tag after a drop, so a stale "trade2" or
        ' "block2" cannot act on a later drop.
        sDragFrom = ""

    End Sub
    Private Sub Team2TradeGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Team2TradeGrid.SelectionChanged

        If Team2TradeGrid.CurrentRow IsNot Nothing Then

            Team2TradeSelRow = Team2TradeGrid.CurrentRow.Index
            If Team2TradeGrid.CurrentRow.Index >= 0 Then

                iSelectedRow = Team2TradeGrid.CurrentRow.Index

            End If

        End If

    End Sub
    Private Sub Team2TradeBlock_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Team2TradeBlock.MouseDown

        ' The tag is set before the hit test, so a click outside any row still leaves "block2" in
        ' place.
        sDragFrom = "block2"

        If Team2TradeBlock.HitTest(e.X, e.Y).RowIndex >= 0 Then

            iSelectedRow = Team2TradeBlock.HitTest(e.X, e.Y).RowIndex
            ' The row index travels as drag data, but the drop handlers act on sDragFrom instead.
            Team2TradeBlock.DoDragDrop(Team2TradeBlock.HitTest(e.X, e.Y).RowIndex, DragDropEffects.Move)

        End If

    End Sub
    Private Sub Team2TradeBlock_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Team2TradeBlock.SelectionChanged

        ' Unlike the other two selection handlers, this one keeps no per-grid row field and
        ' updates only iSelectedRow.
        If Team2TradeBlock.CurrentRow IsNot Nothing Then

            If Team2TradeBlock.CurrentRow.Index >= 0 Then

                iSelectedRow = Team2TradeBlock.CurrentRow.Index

            End If

        End If

    End Sub

End Class
