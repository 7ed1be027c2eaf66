' Shows a grid of players in one of two layouts, picked once at load from League.GameDate. Up to
' date 9 it lists PlayerList entries with TeamID 500 next to their current stats. Later it lists
' RookieList entries with their ranks. Both layouts put 13 visible display columns first and ten
' hidden raw columns after them, and every row is added by position in that order. PopulateGrid
' fills the shared DataTable CB and, in the later layout, writes each rookie's Rank back into
' RookieList. SortOnColumn maps header clicks to the hidden raw columns by SortType, and
' SelectPlayer copies the grid's current row order into PlayerOrder before opening a card.
Partial Public Class frmFuture
    ''' <summary>
    ''' Backing table for RookieGrid. Its columns are fixed once in the Load handler; PopulateGrid
    ''' only clears and refills the rows.
    ''' </summary>
    Private CB As New DataTable
    ''' <summary>
    ''' Either "Draft" or "PreDraft", set at load. SortOnColumn reads it because the same column
    ''' index means different data in the two layouts.
    ''' </summary>
    Private SortType As String


    Public Sub New()
        InitializeComponent()
    End Sub



    ''' <summary>
    ''' Builds the column set for the current phase, binds it, sizes and aligns the columns, then
    ''' fills the rows. The columns must exist before PopulateGrid runs, because rows are added by
    ''' position.
    ''' </summary>
    Private Sub ShowRoundLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.MdiParent = frmBackground
        Dim FILEPATH As String = My.Application.Info.DirectoryPath
        ' Bitmap.FromFile throws if the resource file is missing, so the form needs that file
        ' under the application directory.
        Me.BackgroundImage = Global.System.Drawing.Bitmap.FromFile(FILEPATH & "/graphics/resource/future.res")
        Dim GR As Short
        ' GameDate 0 also takes this layout, but PopulateGrid adds no rows for date 0, so the grid
        ' stays empty.
        If League.GameDate <= 9 Then
            SortType = "Draft"
            CB.Columns.Add("Pos", GetType(System.String))
            CB.Columns.Add("Player", GetType(System.String))
            CB.Columns.Add("HT", GetType(System.String))
            CB.Columns.Add("WT", GetType(Short))
            CB.Columns.Add("Age", GetType(Short))
            CB.Columns.Add("College", GetType(String))
            CB.Columns.Add("Current", GetType(Short))
            CB.Columns.Add("Potential", GetType(Short))
            CB.Columns.Add("PPG", GetType(String))
            CB.Columns.Add("APG", GetType(String))
            CB.Columns.Add("RPG", GetType(String))
            CB.Columns.Add("BPG", GetType(String))
            CB.Columns.Add("SPG", GetType(String))
            CB.Columns.Add("id", GetType(Short))
            CB.Columns.Add("posid", GetType(Short))
            CB.Columns.Add("dht", GetType(Short))
            CB.Columns.Add("lastname", GetType(String))
            CB.Columns.Add("credits", GetType(Short))
            CB.Columns.Add("dPPG", GetType(Double))
            CB.Columns.Add("dAPG", GetType(Double))
            CB.Columns.Add("dRPG", GetType(Double))
            CB.Columns.Add("dBPG", GetType(Double))
            CB.Columns.Add("dSPG", GetType(Double))
            ' The grid generates its columns from CB in Add order, so the index-based widths below
            ' depend on that order staying unchanged.
            RookieGridSource.DataSource = CB
            RookieGrid.DataSource = RookieGridSource
            RookieGrid.Columns(0).Width = 40
            RookieGrid.Columns(1).Width = 147
            RookieGrid.Columns(2).Width = 50
            RookieGrid.Columns(3).Width = 50
            RookieGrid.Columns(4).Width = 50
            RookieGrid.Columns(5).Width = 185
            RookieGrid.Columns(6).Width = 100
            RookieGrid.Columns(7).Width = 40
            RookieGrid.Columns(8).Width = 50
            RookieGrid.Columns(9).Width = 50
            RookieGrid.Columns(10).Width = 50
            RookieGrid.Columns(11).Width = 50
            RookieGrid.Columns(12).Width = 50
            ' Columns 13–22 carry the id, the numeric position, height, last name, credits and the
            ' unformatted stats. The sort handler and SelectPlayer use them without showing them.
            RookieGrid.Columns(13).Visible = False
            RookieGrid.Columns(14).Visible = False
            RookieGrid.Columns(15).Visible = False
            RookieGrid.Columns(16).Visible = False
            RookieGrid.Columns(17).Visible = False
            RookieGrid.Columns(18).Visible = False
            RookieGrid.Columns(19).Visible = False
            RookieGrid.Columns(20).Visible = False
            RookieGrid.Columns(21).Visible = False
            RookieGrid.Columns(22).Visible = False
            ' Centres every visible header; the two lines after this loop then left-align the
            ' Player and College columns (1 and 5 here).
            For GR = 0 To 12
                RookieGrid.Columns(GR).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
            RookieGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            RookieGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            RookieGrid.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            RookieGrid.Columns(5).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Else
            ' In this layout Rank and Last come first, which shifts Player and College to indexes
            ' 3 and 7 and puts YR at 6.
            SortType = "PreDraft"
            CB.Columns.Add("Rank", GetType(Short))
            CB.Columns.Add("Last", GetType(Short))
            CB.Columns.Add("Pos", GetType(String))
            CB.Columns.Add("Player", GetType(System.String))
            CB.Columns.Add("HT", GetType(System.String))
            CB.Columns.Add("WT", GetType(Short))
            CB.Columns.Add("YR", GetType(String))
            CB.Columns.Add("College", GetType(String))
            CB.Columns.Add("PPG", GetType(String))
            CB.Columns.Add("APG", GetType(String))
            CB.Columns.Add("RPG", GetType(String))
            CB.Columns.Add("BPG", GetType(String))
            CB.Columns.Add("SPG", GetType(String))
            CB.Columns.Add("id", GetType(Short))
            CB.Columns.Add("posid", GetType(Short))
            CB.Columns.Add("dht", GetType(Short))
            CB.Columns.Add("lastname", GetType(String))
            CB.Columns.Add("credits", GetType(Short))
            CB.Columns.Add("dPPG", GetType(Double))
            CB.Columns.Add("dAPG", GetType(Double))
            CB.Columns.Add("dRPG", GetType(Double))
            CB.Columns.Add("dBPG", GetType(Double))
            CB.Columns.Add("dSPG", GetType(Double))
            RookieGridSource.DataSource = CB
            RookieGrid.DataSource = RookieGridSource
            RookieGrid.Columns(0).Width = 40
            RookieGrid.Columns(1).Width = 40
            RookieGrid.Columns(2).Width = 45
            RookieGrid.Columns(3).Width = 197
            RookieGrid.Columns(4).Width = 55
            RookieGrid.Columns(5).Width = 55
            RookieGrid.Columns(6).Width = 55
            RookieGrid.Columns(7).Width = 155
            RookieGrid.Columns(8).Width = 55
            RookieGrid.Columns(9).Width = 55
            RookieGrid.Columns(10).Width = 55
            RookieGrid.Columns(11).Width = 53
            RookieGrid.Columns(12).Width = 52
            RookieGrid.Columns(13).Visible = False
            RookieGrid.Columns(14).Visible = False
            RookieGrid.Columns(15).Visible = False
            RookieGrid.Columns(16).Visible = False
            RookieGrid.Columns(17).Visible = False
            RookieGrid.Columns(18).Visible = False
            RookieGrid.Columns(19).Visible = False
            RookieGrid.Columns(20).Visible = False
            RookieGrid.Columns(21).Visible = False
            RookieGrid.Columns(22).Visible = False
            For GR = 0 To 12
                RookieGrid.Columns(GR).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
            RookieGrid.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            RookieGrid.Columns(3).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            RookieGrid.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            RookieGrid.Columns(7).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        End If
        For GR = 13 To 22
            RookieGrid.Columns(GR).Visible = False
        Next
        PopulateGrid()
        Me.Left = 3
        Me.Top = 133
    End Sub

    ''' <summary>
    ''' Rebuilds CB's rows for the current GameDate. It leaves CB with no rows when GameDate is 0 or
    ''' below.
    ''' </summary>
    Private Sub PopulateGrid()
        CB.Clear()
        Dim GR As Short
        Dim REMINDER As String = " "
        If League.GameDate > 0 And League.GameDate <= 9 Then
            Dim x, T, playerid As Short
            x = 0
            For T = 1 To PlayerList.Count
                If PlayerList.Item(T).TeamID = 500 And PlayerList.Item(T).GetFirstName <> "rookie" Then
                    x = x + 1
                End If
            Next
            x = 0
            ' Takes each player with TeamID 500 whose first name is not "rookie". Stats come from
            ' CurrentStatsList at the same index, so that list must line up with PlayerList.
            For playerid = 1 To PlayerList.Count
                If PlayerList.Item(playerid).TeamID = 500 And PlayerList.Item(playerid).GetFirstName <> "rookie" Then
                    x = x + 1
                    With PlayerList.Item(playerid)
                        ' Values follow CB's column order exactly. The stats appear twice: once as
                        ' "0.0" text for display and once as raw numbers for sorting.
                        CB.Rows.Add(ConvertPosition(.Position), .GetFirstName & " " & .GetLastName, .GetDisplayHeight, .Weight, .Age, .GetCollege, .GetScoutedCredits(1), .GetScoutedPotential(1), Format(CurrentStatsList.Item(playerid).PPG, "0.0"), Format(CurrentStatsList.Item(playerid).APG, "0.0"), Format(CurrentStatsList.Item(playerid).RPG, "0.0"), Format(CurrentStatsList.Item(playerid).BPG, "0.0"), Format(CurrentStatsList.Item(playerid).SPG, "0.0"), .PlayerID, .Position, .Height, .GetLastName, .Credits, CurrentStatsList.Item(playerid).PPG, CurrentStatsList.Item(playerid).APG, CurrentStatsList.Item(playerid).RPG, CurrentStatsList.Item(playerid).BPG, CurrentStatsList.Item(playerid).SPG)
                    End With
                End If
            Next
            RookieGrid.Sort(RookieGrid.Columns("posid"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf League.GameDate > 0 Then
            If RookieList.Count() > 0 Then
                For GR = 1 To RookieList.Count
                    Dim PL As clsRookie
                    PL = RookieList.Item(GR)
                    With PL
                        ' For Country 1, Experience 0–4 maps to HS, FR, SO, JR or SR. REMINDER is
                        ' declared outside the loop, so any other Experience value keeps the
                        ' previous rookie's text, or " " for the first rookie.
                        If .Country = 1 Then
                            If .Experience = 0 Then
                                REMINDER = "HS"
                            ElseIf .Experience = 1 Then
                                REMINDER = "FR"
                            ElseIf .Experience = 2 Then
                                REMINDER = "SO"
                            ElseIf .Experience = 3 Then
                                REMINDER = "JR"
                            ElseIf .Experience = 4 Then
                                REMINDER = "SR"
                            End If
                        Else
                            ' Rookies from other countries show their age in the YR column.
                            REMINDER = CStr(.Age)
                        End If
                        ' Rank holds the value from the previous ranking; LastRank goes in "Last".
                        ' Column 13 gets RookieID, which the ranking loop below uses to find the
                        ' rookie again.
                        CB.Rows.Add(.Rank, .LastRank, ConvertPosition(.Position), .GetFirstName & " " & .GetLastName, .GetDisplayHeight, .Weight, REMINDER, .GetCollege, Format(.PPG, "0.0"), Format(.APG, "0.0"), Format(.RPG, "0.0"), Format(.BPG, "0.0"), Format(.SPG, "0.0"), .RookieID, .Position, .Height, .GetLastName, .Credits, .PPG, .APG, .RPG, .BPG, .SPG)
                    End With
                Next
            End If
            ' This sort must happen before the loop below, because ranks are read off the sorted
            ' row order. For example, credits of 90, 75 and 60 become ranks 1, 2 and 3.
            RookieGrid.Sort(RookieGrid.Columns("credits"), System.ComponentModel.ListSortDirection.Descending)
            ' Writes the new rank both into the shared RookieList entry, found by the hidden id in
            ' column 13, and into the visible Rank cell of the same row.
            For GR = 1 To RookieList.Count()
                RookieList.Item(RookieGrid.Item(13, GR - 1).Value).Rank = GR
                RookieGrid.Item(0, GR - 1).Value = GR
            Next
        End If

    End Sub

    ''' <summary>
    ''' Responds only in the Draft phase (GameDate up to 9) and ignores header double-clicks, which
    ''' have RowIndex -1.
    ''' </summary>
    Private Sub SelectPlayer(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RookieGrid.CellDoubleClick
        If e.RowIndex > -1 And League.GameDate <= 9 Then
            PlayNonLoopSound(True, "\audio\interface\beep.wav")
            ' Column 13 is the hidden player id; rows whose id is not positive open nothing.
            If RookieGrid.Item(13, e.RowIndex).Value > 0 Then
                ' TheRook is the clicked row's 1-based position. PlayerOrder below uses the same
                ' numbering.
                Dim TheRook As Short = e.RowIndex + 1
                ' Clears all 1800 slots first, so ids left from a longer earlier list do not
                ' remain past the current row count.
                For x As Integer = 1 To 1800
                    PlayerOrder(x) = 0
                Next
                ' Stores the ids in the grid's current display order, so the card sees whatever
                ' sort the user last applied.
                For x As Integer = 1 To RookieGrid.RowCount
                    PlayerOrder(x) = RookieGrid.Item(13, x - 1).Value
                Next
                ' The card gets the clicked id through its txtPID box and is hidden before
                ' ShowCard is called.
                frmRookieCard.txtPID.Text = RookieGrid.Item(13, e.RowIndex).Value
                frmRookieCard.Visible = False
                frmRookieCard.ShowCard(TheRook, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sorts by a hidden raw column where the visible text would sort badly. As text, "10.2" comes
    ''' before "9.5", so the stats use the Double columns, and height uses dht.
    ''' </summary>
    Private Sub SortOnColumn(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles RookieGrid.ColumnHeaderMouseClick
        If SortType = "Draft" Then
            If e.ColumnIndex = 0 Then
                RookieGrid.Sort(RookieGrid.Columns("posid"), System.ComponentModel.ListSortDirection.Ascending)
            ElseIf e.ColumnIndex = 1 Then
                RookieGrid.Sort(RookieGrid.Columns("lastname"), System.ComponentModel.ListSortDirection.Ascending)
            ElseIf e.ColumnIndex = 2 Then
                ' Height, the stats and the remaining numeric columns (weight, age, current,
                ' potential) sort largest first, while position, name and college sort ascending.
                RookieGrid.Sort(RookieGrid.Columns("dht"), System.ComponentModel.ListSortDirection.Descending)
            ElseIf e.ColumnIndex = 5 Then
                RookieGrid.Sort(RookieGrid.Columns(e.ColumnIndex), System.ComponentModel.ListSortDirection.Ascending)
            ElseIf e.ColumnIndex = 8 Then
                RookieGrid.Sort(RookieGrid.Columns("dPPG"), System.ComponentModel.ListSortDirection.Descending)
            ElseIf e.ColumnIndex = 9 Then
                RookieGrid.Sort(RookieGrid.Columns("dAPG"), System.ComponentModel.ListSortDirection.Descending)
            ElseIf e.ColumnIndex = 10 Then
                RookieGrid.Sort(RookieGrid.Columns("dRPG"), System.ComponentModel.ListSortDirection.Descending)
            ElseIf e.ColumnIndex = 11 Then
                RookieGrid.Sort(RookieGrid.Columns("dBPG"), System.ComponentModel.ListSortDirection.Descending)
            ElseIf e.ColumnIndex = 12 Then
                RookieGrid.Sort(RookieGrid.Columns("dSPG"), System.ComponentModel.ListSortDirection.Descending)
            Else : RookieGrid.Sort(RookieGrid.Columns(e.ColumnIndex), System.ComponentModel.ListSortDirection.Descending)
            End If
        ElseIf SortType = "PreDraft" Then
            ' Same mapping shifted by the two leading rank columns.
            If e.ColumnIndex = 2 Then
                RookieGrid.Sort(RookieGrid.Columns("posid"), System.ComponentModel.ListSortDirection.Ascending)
            ElseIf e.ColumnIndex = 3 Then
                RookieGrid.Sort(RookieGrid.Columns("lastname"), System.ComponentModel.ListSortDirection.Ascending)
            ElseIf e.ColumnIndex = 4 Then
                RookieGrid.Sort(RookieGrid.Columns("dht"), System.ComponentModel.ListSortDirection.Descending)
            ElseIf e.ColumnIndex = 0 Or e.ColumnIndex = 1 Or e.ColumnIndex = 7 Then
                ' Rank, Last and College sort ascending. A click on YR (column 6) matches the
                ' empty branch after this one and leaves the order unchanged. Re-sorting never
                ' changes the stored ranks.
                RookieGrid.Sort(RookieGrid.Columns(e.ColumnIndex), System.ComponentModel.ListSortDirection.Ascending)
            ElseIf e.ColumnIndex = 6 Then
            ElseIf e.ColumnIndex = 8 Then
                RookieGrid.Sort(RookieGrid.Columns("dPPG"), System.ComponentModel.ListSortDirection.Descending)
            ElseIf e.ColumnIndex = 9 Then
                RookieGrid.Sort(RookieGrid.Columns("dAPG"), System.ComponentModel.ListSortDirection.Descending)
            ElseIf e.ColumnIndex = 10 Then
                RookieGrid.Sort(RookieGrid.Columns("dRPG"), System.ComponentModel.ListSortDirection.Descending)
            ElseIf e.ColumnIndex = 11 Then
                RookieGrid.Sort(RookieGrid.Columns("dBPG"), System.ComponentModel.ListSortDirection.Descending)
            ElseIf e.ColumnIndex = 12 Then
                RookieGrid.Sort(RookieGrid.Columns("dSPG"), System.ComponentModel.ListSortDirection.Descending)
            Else : RookieGrid.Sort(RookieGrid.Columns(e.ColumnIndex), System.ComponentModel.ListSortDirection.Descending)
            End If
        End If
    End Sub

End Class
