''' <summary>
''' Shows a finance and attendance table for each team in the league or conference chosen in
''' cmbLeagues. Load builds the DataTable columns and binds them through FinanceGridSource to
''' FinanceGrid. It then fills the combo from League and selects the group that holds
''' League.TeamLoaded. The combo's change handler rebuilds every row from TeamList, PlayerList and
''' ScheduleList. Visible money and attendance cells are preformatted strings, so four hidden
''' numeric columns carry the values that the header-click handler sorts on.
''' </summary>
Public Class frmLeagueFinances

    Private Lg As ArrayList = New ArrayList()
    Private FinancetList As DataTable = New DataTable()

    Private Sub frmLeagueFinances_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MdiParent = frmBackground

        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/finances.res")

        ' Columns 0 to 9 hold display text. The blank-named column 6 is a 20-pixel spacer between
        ' the payroll group and the attendance group.
        FinancetList.Columns.Add("Team", GetType(System.String))
        FinancetList.Columns.Add("Payroll", GetType(System.String))
        FinancetList.Columns.Add("Cap Space", GetType(System.String))
        FinancetList.Columns.Add("Luxury Tax", GetType(System.String))
        FinancetList.Columns.Add("Next Yr Payroll", GetType(System.String))
        FinancetList.Columns.Add("Next Yr Cap Space", GetType(System.String))
        FinancetList.Columns.Add(" ", GetType(System.String))
        FinancetList.Columns.Add("Total Attend", GetType(System.String))
        FinancetList.Columns.Add("Avg. Attend", GetType(System.String))
        FinancetList.Columns.Add("Capacity %", GetType(System.String))
        ' These hidden numeric copies exist because sorting the formatted text would order by
        ' characters, putting "$900" after "$1,000".
        FinancetList.Columns.Add("cap", GetType(System.Int32))
        FinancetList.Columns.Add("lux", GetType(System.Int32))
        FinancetList.Columns.Add("nextcap", GetType(System.Int32))
        FinancetList.Columns.Add("pct", GetType(System.Double))
        FinanceGridSource.DataSource = FinancetList

        FinanceGrid.DataSource = FinanceGridSource

        FinanceGrid.Columns(0).Width = 147
        FinanceGrid.Columns(1).Width = 85
        FinanceGrid.Columns(2).Width = 85
        FinanceGrid.Columns(3).Width = 90
        FinanceGrid.Columns(4).Width = 100
        FinanceGrid.Columns(5).Width = 110
        FinanceGrid.Columns(6).Width = 20
        FinanceGrid.Columns(7).Width = 95
        FinanceGrid.Columns(8).Width = 95
        FinanceGrid.Columns(9).Width = 85
        ' The grid's columns follow the DataTable's order, so indexes 10 to 13 are the cap, lux,
        ' nextcap and pct sort keys.
        FinanceGrid.Columns(10).Visible = False
        FinanceGrid.Columns(11).Visible = False
        FinanceGrid.Columns(12).Visible = False
        FinanceGrid.Columns(13).Visible = False

        FinanceGrid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        FinanceGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        FinanceGrid.Columns(10).Visible = False
        FinanceGrid.Columns(11).Visible = False
        FinanceGrid.Columns(12).Visible = False
        FinanceGrid.Columns(13).Visible = False

        Lg.Clear()

        ' The DataSource must be detached before Items.Clear, because a bound ComboBox rejects
        ' changes to its Items collection.
        cmbLeagues.DataSource = Nothing
        cmbLeagues.Items.Clear()

        ' Entries 1 and 2 take league names. Entries 3 to 11 take conference names and are added
        ' only when foreign leagues are not ignored. Each pair's Value becomes the combo's
        ' SelectedValue.
        For i As Integer = 1 To 2
            Lg.Add(New ValueDescriptionPair(i, League.GetLeagueName(CShort(i))))
        Next

        If League.IgnoreForeign = False Then
            For i As Integer = 3 To 11
                Lg.Add(New ValueDescriptionPair(i, League.GetConfName(CShort(i))))
            Next
        End If

        With cmbLeagues
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = Lg
        End With

        ' This picks the group that holds the user's team. Teams 1 to 32 map to index 0 and teams
        ' 33 to 48 to index 1. Higher team numbers use GetEuroDivision's result minus 10.
        If League.TeamLoaded <= 32 Then
            cmbLeagues.SelectedIndex = 0
        ElseIf League.TeamLoaded <= 48 Then
            cmbLeagues.SelectedIndex = 1
        Else
            cmbLeagues.SelectedIndex = (GetEuroDivision(League.TeamLoaded) - 10)

        End If

        ' Binding Lg and setting SelectedIndex raise cmbLeagues_SelectedIndexChanged, which fills
        ' the rows that this sort orders by name.
        FinanceGrid.Sort(FinanceGrid.Columns("Team"), System.ComponentModel.ListSortDirection.Ascending)

        Me.Left = 3
        Me.Top = 133

    End Sub

    Private Sub cmbLeagues_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLeagues.SelectedIndexChanged

        ' These arrays are indexed directly by team number (0 to 120). They are recreated on each
        ' call, so totals start from zero for every selection.
        Dim tAttend(120) As Integer
        Dim tGames(120) As Short
        Dim luxobj As Integer
        Dim luxStr As String
        Dim cSalary As Integer
        Dim capSpace As Integer
        Dim tAverage As String
        Dim tPct As String
        Dim curPct As Double

        ' LeagueLoaded is updated first because the conference branch derives its team range from
        ' it.
        League.LeagueLoaded = CShort(cmbLeagues.SelectedValue)
        ' Clear removes the rows but keeps the columns built in Load.
        FinancetList.Clear()

        If cmbLeagues.SelectedIndex = 0 Then
            For a As Short = 1 To League.NumTeams
                ' Only schedule lists 134 through 352 are scanned, and their items are read
                ' 1-based up to Count.
                For b As Short = 134 To 352
                    For c As Integer = 1 To ScheduleList(b).Count
                        If ScheduleList(b).Item(c).Home = a Then
                            tAttend(a) += ScheduleList(b).Item(c).Attendance
                            ' Attendance is summed for every home entry, and a game is counted
                            ' when it has attendance. The average is therefore taken over played
                            ' games.
                            If ScheduleList(b).Item(c).Attendance > 0 Then
                                tGames(a) += 1
                            End If
                        End If
                    Next
                Next
                With TeamList.Item(a)
                    ' Luxury tax is the salary above League.LuxuryCap. For example, a 90,000,000
                    ' payroll over an 85,000,000 cap shows $5,000,000 and stores 5000000 as the
                    ' sort key.
                    If (.TeamSalary > League.LuxuryCap) Then
                        luxStr = ("$" & Format(((.TeamSalary - League.LuxuryCap) * 1), "0,000"))
                        luxobj = ((.TeamSalary - League.LuxuryCap) * 1)
                    Else
                        luxStr = " "
                        luxobj = 0
                    End If
                    ' Next year's payroll sums contract year 2 of every current player, then adds
                    ' year 2 of the team's cut salaries.
                    cSalary = 0
                    For b As Short = 1 To .NumPlayers
                        cSalary += PlayerList.Item(.GetCurrentPlayers(b)).GetContractYear(2)
                    Next
                    cSalary += .GetCutSalary(2)

                    capSpace = (League.SalaryCap - cSalary)

                    ' Teams with no attended home games get zeros instead of a division by zero.
                    ' For example, 30,000 attendance over 2 games at capacity 20,000 gives a
                    ' 15,000 average and 75.0 percent.
                    If tGames(a) > 0 Then
                        tAverage = Format(Int(tAttend(a) / tGames(a)), "0,000")
                        tPct = Format(((tAttend(a) / (.Capacity * tGames(a))) * 100), "00.0")
                        curPct = ((tAttend(a) / (.Capacity * tGames(a))) * 100)
                    Else
                        tAverage = "0"
                        tPct = "0.0"
                        curPct = 0
                    End If

                    ' Cap Space shows CapStatus as it is. The hidden columns receive CapStatus,
                    ' the luxury overage, next year's payroll and the unrounded percentage.
                    FinancetList.Rows.Add(.GetCityName & " " & .GetTeamName, "$" & Format(.TeamSalary, "0,000"), Format(.CapStatus, "0,000"), luxStr, "$" & Format(cSalary, "0,000"), Format(capSpace, "0,000"), " ", Format(tAttend(a), "0,000"), tAverage, tPct, .CapStatus, luxobj, cSalary, curPct)

                End With
            Next
        ElseIf cmbLeagues.SelectedIndex = 1 Then
            ' Teams 33 to 48 report only attendance. Their money columns stay blank, and their
            ' sort keys are CapStatus, 0 and 0.
            For a As Short = 33 To 48
                For b As Short = 134 To 352
                    For c As Integer = 1 To ScheduleList(b).Count
                        If ScheduleList(b).Item(c).Home = a Then
                            tAttend(a) += ScheduleList(b).Item(c).Attendance
                            If ScheduleList(b).Item(c).Attendance > 0 Then
                                tGames(a) += 1
                            End If
                        End If
                    Next
                Next
                With TeamList.Item(a)
                    luxStr = " "
                    luxobj = 0
                    cSalary = 0
                    capSpace = (League.SalaryCap - cSalary)

                    If tGames(a) > 0 Then
                        tAverage = Format(Int(tAttend(a) / tGames(a)), "0,000")
                        tPct = Format(((tAttend(a) / (.Capacity * tGames(a))) * 100), "00.0")
                        curPct = ((tAttend(a) / (.Capacity * tGames(a))) * 100)
                    Else
                        tAverage = "0"
                        tPct = "0.0"
                        curPct = 0
                    End If

                    FinancetList.Rows.Add(.GetCityName & " " & .GetTeamName, " ", " ", " ", " ", " ", " ", Format(tAttend(a), "0,000"), tAverage, tPct, .CapStatus, luxobj, cSalary, curPct)
                End With
            Next
        Else

            ' Each conference holds eight consecutive teams from 49 upward. LeagueLoaded 3 gives
            ' teams 49 to 56, 4 gives 57 to 64, and 11 gives 113 to 120, the last index of
            ' tAttend.
            Dim min As Short = ((League.LeagueLoaded - 3) * 8) + 49

            For a As Short = min To min + 7
                For b As Short = 134 To 352
                    For c As Integer = 1 To ScheduleList(b).Count
                        If ScheduleList(b).Item(c).Home = a Then
                            tAttend(a) += ScheduleList(b).Item(c).Attendance
                            If ScheduleList(b).Item(c).Attendance > 0 Then
                                tGames(a) += 1
                            End If
                        End If
                    Next
                Next
                With TeamList.Item(a)
                    luxStr = " "
                    luxobj = 0
                    cSalary = 0
                    For b As Short = 1 To .NumPlayers
                        cSalary += PlayerList.Item(.GetCurrentPlayers(b)).GetContractYear(2)
                    Next
                    cSalary += .GetCutSalary(2)

                    ' Room here is measured against the team's Cash rather than League.SalaryCap.
                    ' Next year's room is Cash minus that payroll, and the current room shown in
                    ' the row is Cash minus TeamSalary.
                    capSpace = (.Cash - cSalary)

                    If tGames(a) > 0 Then
                        tAverage = Format(Int(tAttend(a) / tGames(a)), "0,000")
                        tPct = Format(((tAttend(a) / (.Capacity * tGames(a))) * 100), "00.0")
                        curPct = ((tAttend(a) / (.Capacity * tGames(a))) * 100)
                    Else
                        tAverage = "0"
                        tPct = "0.0"
                        curPct = 0
                    End If

                    ' Only the city name is shown for these teams, and the current room doubles as
                    ' the cap sort key.
                    FinancetList.Rows.Add(.GetCityName, "$" & Format(.TeamSalary, "0,000"), "$" & Format(.Cash - .TeamSalary, "0,000"), " ", "$" & Format(cSalary, "0,000"), Format(capSpace, "0,000"), " ", Format(tAttend(a), "0,000"), tAverage, tPct, .Cash - .TeamSalary, luxobj, cSalary, curPct)
                End With

            Next

        End If

    End Sub

    ''' <summary>
    ''' Four headers sort on their hidden numeric twins instead of their text. Cap space, luxury tax
    ''' and attendance percentage sort largest first. Next Yr Cap Space sorts by next year's payroll
    ''' ascending, which under the first league's shared SalaryCap puts the most room first.
    ''' </summary>
    Private Sub FinanceGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles FinanceGrid.ColumnHeaderMouseClick
        If e.ColumnIndex = 2 Then
            FinanceGrid.Sort(FinanceGrid.Columns("cap"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 3 Then
            FinanceGrid.Sort(FinanceGrid.Columns("lux"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 5 Then
            FinanceGrid.Sort(FinanceGrid.Columns("nextcap"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 9 Then
            FinanceGrid.Sort(FinanceGrid.Columns("pct"), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub

End Class
