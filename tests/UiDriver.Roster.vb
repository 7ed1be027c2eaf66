Option Strict Off
Option Explicit On

' Steps for the roster, trade and player-card screens: a league with a human manager, logged in as him,
' the roster opened from the top bar, and the grid and drag-and-drop gestures those screens take.
Partial Public Class UiDriver

    ' A league of the default settings with one human general manager (Test Manager) of the given team,
    ' made through the creation steps and the manager editor of the third step; ends logged in as him,
    ' in his office.
    Public Sub CreateLeagueWithManager(ByVal iTeam As Short)
        NewLeague("Test", "Manager", iTeam)
        ContinueAs("Test Manager")
    End Sub

    ' The first creation step, from the main menu; a league already loaded is left as its user leaves
    ' it for a new one (the top bar's New, then Continue). The saves folder starts empty.
    Public Sub OpenCreation()
        Dim F = TORMETIX.My.MyProject.Forms
        If F.frmLoadLeague.Visible Then F.frmLoadLeague.Close()
        If F.frmTopBar.cmbUser.Visible Then
            Press(F.frmTopBar.butCreate)
            WaitFor(Function() F.frmCreateNew.Visible)
            Press(F.frmCreateNew.butContinue)
        Else
            Press(F.frmMainMenu.butCreateNew)
        End If
        WaitFor(Function() F.frmCreate.Visible)
        If IO.Directory.Exists(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves")) Then IO.Directory.Delete(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves"), True)
        IO.Directory.CreateDirectory(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves"))
    End Sub

    ' The user's roster, opened by the top bar's roster button.
    Public Sub OpenRoster()
        Dim F = TORMETIX.My.MyProject.Forms
        Press(F.frmTopBar.butRoster)
        WaitFor(Function() F.frmRoster.Visible)
    End Sub

    ' Back to the office by the top bar (which closes the roster and the screens opened from it).
    Public Sub OpenOffice()
        Dim F = TORMETIX.My.MyProject.Forms
        Press(F.frmTopBar.butOffice)
        WaitFor(Function() F.frmOffice.Visible AndAlso Not F.frmRoster.Visible)
    End Sub

    ' A row chosen in a grid as the keyboard or a click chooses it: it becomes the current row, which
    ' raises the grid's CellEnter/SelectionChanged. (A press on these grids also starts a drag, which
    ' under Mono waits for a real mouse button to be let go.)
    Public Sub SelectRow(ByVal oGrid As DataGridView, ByVal iRow As Integer)
        oGrid.CurrentCell = oGrid.Rows(iRow).Cells(0)
        Application.DoEvents()
    End Sub

    ' The row of a grid whose cell in the given column holds the value.
    Public Function RowOf(ByVal oGrid As DataGridView, ByVal iColumn As Integer, ByVal oValue As Object) As Integer
        For Each oRow As DataGridViewRow In oGrid.Rows
            If CStr(oRow.Cells(iColumn).Value) = CStr(oValue) Then Return oRow.Index
        Next
        Return -1
    End Function

    ' A cell clicked (the grid's CellClick), as a user picking a row in a grid that reads its choice there.
    Public Sub ClickCell(ByVal oGrid As DataGridView, ByVal iRow As Integer)
        SelectRow(oGrid, iRow)
        Raise(oGrid, "OnCellClick", New DataGridViewCellEventArgs(0, iRow))
    End Sub

    ' What was dragged lands on the control: its DragDrop handlers run, as at the end of a drag.
    Public Sub Drop(ByVal oTarget As Control, ByVal oData As Object)
        Raise(oTarget, "OnDragDrop", New DragEventArgs(New DataObject(oData), 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move))
    End Sub

    ' A double click on the control.
    Public Sub DoubleClick(ByVal oControl As Control)
        Raise(oControl, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Private Sub Raise(ByVal oControl As Control, ByVal sEvent As String, ByVal oArgs As EventArgs)
        oControl.GetType().GetMethod(sEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oControl, New Object() {oArgs})
        Application.DoEvents()
    End Sub

    ' The trade screen, opened by the roster's trade button, with the user's team on the left.
    Public Sub OpenTrades()
        Dim F = TORMETIX.My.MyProject.Forms
        Press(F.frmRoster.butTrade)
        WaitFor(Function() F.frmTrades.Visible)
    End Sub

    ' One player of each side put into the trade (chosen in its team's grid, then "Add To Trade"); gives
    ' the screen's salary verdict ("YES" when the salaries fit the league's rules).
    Public Function PutInTrade(ByVal iOurPlayer As Short, ByVal iTheirPlayer As Short) As String
        Dim T = TORMETIX.My.MyProject.Forms.frmTrades
        SelectRow(T.Team1Grid, RowOf(T.Team1Grid, 3, iOurPlayer))
        Press(T.butTeam1AddTrade)
        SelectRow(T.Team2Grid, RowOf(T.Team2Grid, 3, iTheirPlayer))
        Press(T.butTeam2AddTrade)
        Return T.labSalaryCheck.Text
    End Function

    ' Every player taken back out of the trade ("Remove From Trade" on each row of both trade lists).
    Public Sub ClearTrade()
        Dim T = TORMETIX.My.MyProject.Forms.frmTrades
        Do While T.Team1TradeGrid.Rows.Count > 0
            SelectRow(T.Team1TradeGrid, 0)
            Press(T.butTeam1RemoveTrade)
        Loop
        Do While T.Team2TradeGrid.Rows.Count > 0
            SelectRow(T.Team2TradeGrid, 0)
            Press(T.butTeam2RemoveTrade)
        Loop
    End Sub

    ' The players (not picks) a trade grid lists, as (player id, trade score).
    Public Function TradePlayers(ByVal oGrid As DataGridView) As List(Of KeyValuePair(Of Short, Short))
        Dim oList As New List(Of KeyValuePair(Of Short, Short))
        For Each oRow As DataGridViewRow In oGrid.Rows
            If CInt(oRow.Cells(3).Value) < 10000 Then oList.Add(New KeyValuePair(Of Short, Short)(oRow.Cells(3).Value, oRow.Cells(5).Value))
        Next
        Return oList
    End Function

    ' The rows of a table in the league's working database that match the condition (DAO stand-in).
    Public Function CountRows(ByVal sSql As String) As Integer
        Dim db = TORMETIX.modGlobal.DAODBEngine_definst.OpenDatabase(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves/working.pbb"), False, True)
        Dim rs = db.OpenRecordset(sSql)
        Dim n As Integer = 0
        Do Until rs.EOF
            n += 1
            rs.MoveNext()
        Loop
        rs.Close()
        db.Close()
        Return n
    End Function

End Class
