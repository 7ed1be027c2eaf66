' Fills the almanac form's standings, champions and awards tabs from the working save database.
' Each routine opens that database into the shared db field, reads it through the shared PBBrs
' recordset, copies rows into the form-level DataTables, and then closes and releases both COM
' objects before returning. The league combos write the global League.LeagueLoaded, which in turn
' picks the queries, team ID ranges and award list the other routines use. getChamps records the
' league in ChampsLeague so that showSelectedChamp queries the same league the grid shows. The
' award grid handlers turn the selected row into AwardNum and AwardIndex before calling
' showAwards.
Imports System.Runtime.InteropServices

Partial Public Class frmAlmanac
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' Only when this is True does changeAwardsLeague rebuild the award list; otherwise tableAwards
    ''' keeps its current rows.
    ''' </summary>
    Private firstLoad_awards As Boolean
    ''' <summary>
    ''' False while getChamps refills tableChamps, so ChampsGrid_SelectionChanged ignores the
    ''' selection events fired by clearing and adding rows.
    ''' </summary>
    Private firstLoad_champs As Boolean
    ''' <summary>
    ''' Award code read from column 1 of the selected award row; 0 means no award is selected and
    ''' keeps showAwards from being called.
    ''' </summary>
    Private AwardNum As Short
    ''' <summary>
    ''' 0 for single-winner awards (codes below 6); for team awards it is the 1-based slot within
    ''' the five-row block, e.g. NBL row 5 is the first All-League 1st Team row, so 5 - 4 = 1.
    ''' </summary>
    Private AwardIndex As Short
    ''' <summary>
    ''' Shared by every routine here; each one opens it fresh and closes and releases it before it
    ''' returns, so no routine may rely on it staying open.
    ''' </summary>
    Private db As DAO.Database
    ''' <summary>
    ''' Reused for every query; each recordset is closed and released before the field is assigned
    ''' again.
    ''' </summary>
    Private PBBrs As DAO.Recordset
    ''' <summary>
    ''' League captured when the champions list loads, so detail lookups stay on the grid's league
    ''' even if LeagueLoaded changes later.
    ''' </summary>
    Private ChampsLeague As Integer

#Region "Tables (DataTable)"
    ''' <summary>
    ''' Left-hand standings column; every row has five values: division or team name, W, L, PCT and
    ''' GB.
    ''' </summary>
    Private tableStandings1 As New DataTable
    ''' <summary>
    ''' Right-hand standings column, used only for the second half of the NBL divisions.
    ''' </summary>
    Private tableStandings2 As New DataTable
    Private tableChamps As New DataTable
    Private tableAwards As New DataTable
#End Region

#End Region

#Region "Controls"
    Friend WithEvents cmbAwardsYear As System.Windows.Forms.ComboBox
#End Region

#Region "Standings tab"
    ''' <summary>
    ''' For each division it writes a header row, the teams sorted by WinPct descending, and a blank
    ''' spacer row. The NBL splits its divisions across the two tables; the ABL puts its three
    ''' divisions in tableStandings1. For custom leagues the database is opened and closed, but no
    ''' rows are added.
    ''' </summary>
    Private Sub showStandings()


        ' Clear the data grids
        Me.tableStandings1.Clear()
        ' Clearing happens before the year check, so with no year selected both grids end up
        ' empty.
        Me.tableStandings2.Clear()

        ' The database is opened and closed only inside this block, so the open and close stay
        ' paired.
        If Me.cmbStandingsYear.SelectedIndex > -1 Then 'Don't run this unless a year is selected

            ' open database
            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & "working.pbb", True, True)


            If League.LeagueLoaded = 1 Then 'NBL


                Dim x, Half As Short

                ' NumDivisions / 2 is a Double that is converted to Short, e.g. 4 divisions gives
                ' Half = 2, so divisions 1-2 go to the left table.
                Half = League.NumDivisions / 2

                For x = 1 To Half

                    ' Get division name and add header
                    PBBrs = db.OpenRecordset("SELECT DivisionName FROM PastStandings WHERE TeamID < 33 AND Season = " & Me.cmbStandingsYear.SelectedValue & " AND DivisionID = " & x)
                    ' A header is added only when the division has rows for that season, so empty
                    ' divisions get no header but still get a spacer row.
                    If PBBrs.RecordCount > 0 Then
                        With tableStandings1.Rows
                            ' The header puts the column labels into an ordinary data row, so it
                            ' lines up with the team rows below it.
                            .Add(UCase(PBBrs.Fields("DivisionName").Value) & " DIVISION", _
                            "W", _
                            "L", _
                            "PCT", _
                            "GB")
                        End With
                    End If

                    PBBrs.Close()
                    ' Releasing the COM object before PBBrs is reassigned keeps the old recordset
                    ' from waiting on the garbage collector.
                    Marshal.ReleaseComObject(PBBrs)

                    PBBrs = db.OpenRecordset("SELECT Team, Wins, Losses, WinPct FROM PastStandings WHERE TeamID < 33 AND Season = " & Me.cmbStandingsYear.SelectedValue & " AND DivisionID = " & x & " ORDER BY WinPct DESC")
                    Do Until PBBrs.EOF
                        With tableStandings1.Rows
                            ' WinPct is stored as thousandths, e.g. 625 / 1000 formats as "0.625";
                            ' the GB column is always filled with 0.
                            .Add(PBBrs.Fields("Team").Value, PBBrs.Fields("Wins").Value, PBBrs.Fields("Losses").Value, Format(PBBrs.Fields("WinPct").Value / 1000, "0.000"), 0)
                        End With
                        PBBrs.MoveNext()
                    Loop

                    PBBrs.Close()
                    Marshal.ReleaseComObject(PBBrs)

                    With tableStandings1.Rows
                        ' A blank row separates one division from the next.
                        .Add(" ", " ", " ", " ", " ")
                    End With
                Next x

                ' The second half starts just past the first, e.g. 4 divisions gives 3 to 4 in
                ' tableStandings2.
                For x = CShort(League.NumDivisions / 2 + 1) To League.NumDivisions

                    ' Get division name and add header
                    PBBrs = db.OpenRecordset("SELECT DivisionName FROM PastStandings WHERE TeamID < 33 AND Season = " & Me.cmbStandingsYear.SelectedValue & " AND DivisionID = " & x)
                    If PBBrs.RecordCount > 0 Then
                        With tableStandings2.Rows
                            .Add(UCase(PBBrs.Fields("DivisionName").Value) & " DIVISION", _
                            "W", _
                            "L", _
                            "PCT", _
                            "GB")
                        End With
                    End If

                    PBBrs.Close()
                    Marshal.ReleaseComObject(PBBrs)

                    PBBrs = db.OpenRecordset("SELECT Team, Wins, Losses, WinPct FROM PastStandings WHERE TeamID < 33 AND Season = " & Me.cmbStandingsYear.SelectedValue & " AND DivisionID = " & x & " ORDER BY WinPct DESC")
                    Do Until PBBrs.EOF
                        With tableStandings2.Rows
                            .Add(PBBrs.Fields("Team").Value, PBBrs.Fields("Wins").Value, PBBrs.Fields("Losses").Value, Format(PBBrs.Fields("WinPct").Value / 1000, "0.000"), 0)
                        End With
                        PBBrs.MoveNext()
                    Loop

                    PBBrs.Close()
                    Marshal.ReleaseComObject(PBBrs)

                    With tableStandings2.Rows
                        .Add(" ", " ", " ", " ", " ")
                    End With
                Next x

            ElseIf League.LeagueLoaded = 2 Then 'ABL

                Dim x As Short

                ' ABL teams are TeamID 33 to 48, while the NBL queries take TeamID below 33.
                For x = 1 To 3 'There are three divisions in the ABL

                    ' Get division name and add header
                    PBBrs = db.OpenRecordset("SELECT DivisionName FROM PastStandings WHERE TeamID > 32 AND TeamID < 49 AND Season = " & Me.cmbStandingsYear.SelectedValue & " AND DivisionID = " & x)
                    If PBBrs.RecordCount > 0 Then
                        With tableStandings1.Rows
                            .Add(UCase(PBBrs.Fields("DivisionName").Value) & " DIVISION", _
                            "W", _
                            "L", _
                            "PCT", _
                            "GB")
                        End With
                    End If

                    PBBrs.Close()
                    Marshal.ReleaseComObject(PBBrs)

                    PBBrs = db.OpenRecordset("SELECT Team, Wins, Losses, WinPct FROM PastStandings WHERE TeamID > 32 AND TeamID < 49 AND Season = " & Me.cmbStandingsYear.SelectedValue & " AND DivisionID = " & x & " ORDER BY WinPct DESC")
                    Do Until PBBrs.EOF
                        With tableStandings1.Rows
                            .Add(PBBrs.Fields("Team").Value, PBBrs.Fields("Wins").Value, PBBrs.Fields("Losses").Value, Format(PBBrs.Fields("WinPct").Value / 1000, "0.000"), 0)
                        End With
                        PBBrs.MoveNext()
                    Loop

                    PBBrs.Close()
                    Marshal.ReleaseComObject(PBBrs)

                    With tableStandings1.Rows
                        .Add(" ", " ", " ", " ", " ")
                    End With
                Next x
            ElseIf League.LeagueLoaded > 2 Then 'Custom league


            End If

            db.Close()
            Marshal.ReleaseComObject(db)
        End If
    End Sub
#End Region

#Region "Champions tab"
    ''' <summary>
    ''' Index 0 maps to league 1, index 1 to league 2, and any other index to 3. This changes the
    ''' global LeagueLoaded that the other tabs also read, then reloads the list.
    ''' </summary>
    Private Sub champsLeagueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChampionsLeagues.SelectedIndexChanged

        If Me.cmbChampionsLeagues.SelectedIndex = 0 Then
            League.LeagueLoaded = 1
        ElseIf Me.cmbChampionsLeagues.SelectedIndex = 1 Then
            League.LeagueLoaded = 2
        Else
            League.LeagueLoaded = 3
        End If

        getChamps()
    End Sub

    Private Sub getChamps()

        ' Cleared first so the row changes below don't trigger showSelectedChamp while the table
        ' is half built.
        firstLoad_champs = False

        Me.tableChamps.Clear()

        Dim ChampsFound As Integer = 0

        ' open database
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & "working.pbb", True, True)
        ChampsLeague = League.LeagueLoaded
        ' Newest season first, so row 0 is the latest champion, which is the row shown after
        ' loading.
        PBBrs = db.OpenRecordset("SELECT * FROM Champions Where LeagueID = " & ChampsLeague & " ORDER BY SeasonID Desc")
        Do Until PBBrs.EOF

            ChampsFound = ChampsFound + 1
            With tableChamps.Rows
                ' Column 0 holds SeasonID, which showSelectedChamp reads back to requery the full
                ' record.
                .Add(PBBrs.Fields("SeasonID").Value, PBBrs.Fields("Champs").Value, PBBrs.Fields("Loser").Value)
            End With
            PBBrs.MoveNext()

        Loop
        PBBrs.Close()
        Marshal.ReleaseComObject(PBBrs)
        db.Close()
        Marshal.ReleaseComObject(db)

        firstLoad_champs = True

        ' With no champions the grid is disabled and no detail lookup runs.
        If ChampsFound = 0 Then
            Me.ChampsGrid.Enabled = False
        Else
            Me.ChampsGrid.Enabled = True
            ' Row 0 is shown directly because the selection events fired during loading were
            ' ignored.
            showSelectedChamp(0)
        End If
    End Sub

    Private Sub ChampsGrid_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ChampsGrid.CellClick

        ' A click on the column header arrives with RowIndex -1 and is ignored.
        If e.RowIndex > -1 Then
            showSelectedChamp(e.RowIndex)
        End If

    End Sub

    Private Sub ChampsGrid_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChampsGrid.SelectionChanged
        If firstLoad_champs AndAlso Me.ChampsGrid.CurrentRow.Index >= 0 Then
            showSelectedChamp(Me.ChampsGrid.CurrentRow.Index)
        End If
    End Sub

    ''' <summary>
    ''' Requeries Champions by the season in column 0 of the given row and by ChampsLeague, because
    ''' ChampID, ChampWins and LoserWins are not held in the grid.
    ''' </summary>
    Private Sub showSelectedChamp(ByVal RecordNum As Short)
        Dim PlayID As Short

        PlayID = Me.ChampsGrid.Item(0, RecordNum).Value

        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & "working.pbb", True, True)
        PBBrs = db.OpenRecordset("SELECT * FROM Champions Where SeasonID = " & PlayID & " AND LeagueID = " & ChampsLeague)

        ' With no matching record, the detail labels are blanked and the logo is removed.
        If PBBrs.RecordCount = 0 Then
            Me.imgChampLogo.Image = Nothing
            Me.labChampCity.Text = ""
            Me.labChampTeam.Text = ""
            Me.labResult.Text = " "
            Me.labRunnerUp.Text = ""

        Else

            ' The previous image is held and disposed only after the new one is assigned;
            ' Image.FromFile keeps its file open until the image is disposed.
            Dim oldLogo As System.Drawing.Image = Me.imgChampLogo.Image
            ' The logo path is the league logo folder plus the logo path of the TeamList entry
            ' keyed by ChampID; if the file is missing, the logo is cleared.
            If fileExists(League.GetLogoPath & TeamList.Item(PBBrs.Fields("ChampID").Value).GetLogoPath) Then
                Me.imgChampLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(PBBrs.Fields("ChampID").Value).GetLogoPath)
            Else
                Me.imgChampLogo.Image = Nothing
            End If
            If oldLogo IsNot Nothing Then oldLogo.Dispose()

            Me.labChampCity.Text = (PBBrs.Fields("Champs").Value)
            Me.labChampTeam.Text = " "
            ' The series result reads champion wins first, e.g. 4 and 2 gives "4 - 2".
            Me.labResult.Text = PBBrs.Fields("ChampWins").Value & " - " & PBBrs.Fields("LoserWins").Value

            Me.labRunnerUp.Text = PBBrs.Fields("Loser").Value

        End If

        Me.PBBrs.Close()
        Marshal.ReleaseComObject(PBBrs)
        db.Close()
        Marshal.ReleaseComObject(db)
    End Sub
#End Region

#Region "Awards tab"
    ''' <summary>
    ''' Index 0 maps to league 1, index 1 to league 2, and any higher index n to n + 1. The label
    ''' shows the league name for leagues 1 and 2 and the conference name otherwise.
    ''' </summary>
    Private Sub changeAwardsLeague(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAwardsLeagues.SelectedIndexChanged
        If Me.cmbAwardsLeagues.SelectedIndex = 0 Then
            League.LeagueLoaded = 1
        ElseIf Me.cmbAwardsLeagues.SelectedIndex = 1 Then
            League.LeagueLoaded = 2
        Else
            League.LeagueLoaded = Me.cmbAwardsLeagues.SelectedIndex + 1
        End If

        If League.LeagueLoaded <= 2 Then
            Me.labAwardsLeague.Text = (League.GetLeagueName(League.LeagueLoaded))
        Else
            Me.labAwardsLeague.Text = League.GetConfName(League.LeagueLoaded)
        End If


        ' Reset so no award counts as selected until a grid row sets it again.
        Me.AwardNum = 0

        ' Create the table of awards
        If Me.firstLoad_awards Then
            Me.tableAwards.Clear()
            ' NBL layout: rows 0-4 hold the single awards with codes 1-5, then seven five-row
            ' teams with codes 6-12 at rows 5-9, 10-14, and so on up to 35-39. The row offsets in
            ' the grid handlers depend on this order.
            If League.LeagueLoaded = 1 Then 'NBL

                ' add the major awards
                With tableAwards.Rows
                    .Add("Most Valuable Player", 1)
                    .Add("Defensive Player of the Year", 2)
                    .Add("Rookie of the Year", 3)
                    .Add("Sixth Man of the Year", 4)
                    .Add("Coach of the Year", 5)
                End With

                Dim x As Short
                For x = 1 To 5
                    With tableAwards.Rows
                        ' One row per team slot, so every team takes five identical rows.
                        .Add("All-League 1st Team", 6)
                    End With
                Next x
                For x = 1 To 5
                    With tableAwards.Rows
                        .Add("All-League 2nd Team", 7)
                    End With
                Next x
                For x = 1 To 5
                    With tableAwards.Rows
                        .Add("All-League 3rd Team", 8)
                    End With
                Next x
                For x = 1 To 5
                    With tableAwards.Rows
                        .Add("All-Defense 1st Team", 9)
                    End With
                Next x
                For x = 1 To 5
                    With tableAwards.Rows
                        .Add("All-Defense 2nd Team", 10)
                    End With
                Next x
                For x = 1 To 5
                    With tableAwards.Rows
                        .Add("All-Rookie 1st Team", 11)
                    End With
                Next x
                For x = 1 To 5
                    With tableAwards.Rows
                        .Add("All-Rookie 2nd Team", 12)
                    End With
                Next x

            Else 'ABL

                ' add the major awards
                With tableAwards.Rows
                    ' Any league other than 1 gets this list. It has four single awards (no code
                    ' 3) at rows 0-3, then codes 6, 7, 9 and 10 at rows 4-8, 9-13, 14-18 and
                    ' 19-23.
                    .Add("Most Valuable Player", 1)
                    .Add("Defensive Player of the Year", 2)
                    .Add("Sixth Man of the Year", 4)
                    .Add("Coach of the Year", 5)
                End With
                Dim x As Short
                For x = 1 To 5
                    With tableAwards.Rows
                        .Add("All-League 1st Team", 6)
                    End With
                Next x
                For x = 1 To 5
                    With tableAwards.Rows
                        .Add("All-League 2nd Team", 7)
                    End With
                Next x

                For x = 1 To 5
                    With tableAwards.Rows
                        .Add("All-Defense 1st Team", 9)
                    End With
                Next x
                For x = 1 To 5
                    With tableAwards.Rows
                        .Add("All-Defense 2nd Team", 10)
                    End With
                Next x
            End If
        End If
        ' hide award display pic
        Me.imgAwardBG.Visible = False

        ' clear old award pic
        Me.imgAwardTeamLogo.Image = Nothing

        'clear award labels
        Me.labAwardPlayer.Text = " "
        Me.labAwardTeam.Text = " "

        ' display award
        If Me.cmbAwardsYear.SelectedIndex >= 0 And Me.AwardNum > 0 Then
            showAwards()
        End If


    End Sub
    ''' <summary>
    ''' Turns the clicked row into AwardNum and a 1-based slot by subtracting the row just before
    ''' that team's block, e.g. NBL code 7 spans rows 10-14, so row 12 gives 12 - 9 = 3.
    ''' </summary>
    Private Sub AwardsGrid_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AwardsGrid.CellClick

        If e.RowIndex > -1 Then 'ensure a row is selected
            AwardNum = Me.AwardsGrid.Item(1, e.RowIndex).Value

            If League.LeagueLoaded = 1 Then

                ' Codes below 6 are single awards and need no slot.
                If AwardNum < 6 Then
                    AwardIndex = 0
                Else
                    If AwardNum = 6 Then
                        AwardIndex = e.RowIndex - 4
                    ElseIf AwardNum = 7 Then
                        AwardIndex = e.RowIndex - 9
                    ElseIf AwardNum = 8 Then
                        AwardIndex = e.RowIndex - 14
                    ElseIf AwardNum = 9 Then
                        AwardIndex = e.RowIndex - 19
                    ElseIf AwardNum = 10 Then
                        AwardIndex = e.RowIndex - 24
                    ElseIf AwardNum = 11 Then
                        AwardIndex = e.RowIndex - 29
                    ElseIf AwardNum = 12 Then
                        AwardIndex = e.RowIndex - 34
                    End If
                End If

            ElseIf League.LeagueLoaded = 2 Then

                ' ABL offsets are one lower than the NBL ones because that list has one less
                ' single award, e.g. code 9 spans rows 14-18, so row 14 gives 14 - 13 = 1.
                If AwardNum < 6 Then
                    AwardIndex = 0
                Else
                    If AwardNum = 6 Then
                        AwardIndex = AwardsGrid.CurrentRow.Index - 3
                    ElseIf AwardNum = 7 Then
                        AwardIndex = AwardsGrid.CurrentRow.Index - 8
                    ElseIf AwardNum = 9 Then
                        AwardIndex = AwardsGrid.CurrentRow.Index - 13
                    ElseIf AwardNum = 10 Then
                        AwardIndex = AwardsGrid.CurrentRow.Index - 18
                    End If
                End If
            End If

            ' If year has already been selected and award is greater than 0, display it
            If (Me.cmbAwardsYear.SelectedIndex >= 0) And (AwardNum > 0) Then
                showAwards()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Applies the same row-to-award mapping as the click handler, so moving the selection with the
    ''' keyboard or from code also updates the display.
    ''' </summary>
    Private Sub AwardsGrid_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AwardsGrid.SelectionChanged

        ' The RowCount check skips an empty grid, such as the one left right after tableAwards is
        ' cleared.
        If Me.AwardsGrid.RowCount > 0 Then
            If Me.AwardsGrid.CurrentRow.Index >= 0 Then
                AwardNum = Me.AwardsGrid.Item(1, Me.AwardsGrid.CurrentRow.Index).Value

                If League.LeagueLoaded = 1 Then

                    If AwardNum < 6 Then
                        AwardIndex = 0
                    Else
                        If AwardNum = 6 Then
                            AwardIndex = Me.AwardsGrid.CurrentRow.Index - 4
                        ElseIf AwardNum = 7 Then
                            AwardIndex = Me.AwardsGrid.CurrentRow.Index - 9
                        ElseIf AwardNum = 8 Then
                            AwardIndex = Me.AwardsGrid.CurrentRow.Index - 14
                        ElseIf AwardNum = 9 Then
                            AwardIndex = Me.AwardsGrid.CurrentRow.Index - 19
                        ElseIf AwardNum = 10 Then
                            AwardIndex = Me.AwardsGrid.CurrentRow.Index - 24
                        ElseIf AwardNum = 11 Then
                            AwardIndex = Me.AwardsGrid.CurrentRow.Index - 29
                        ElseIf AwardNum = 12 Then
                            AwardIndex = Me.AwardsGrid.CurrentRow.Index - 34
                        End If
                    End If
                ElseIf League.LeagueLoaded = 2 Then
                    If AwardNum < 6 Then
                        AwardIndex = 0
                    Else
                        If AwardNum = 6 Then
                            AwardIndex = AwardsGrid.CurrentRow.Index - 3
                        ElseIf AwardNum = 7 Then
                            AwardIndex = AwardsGrid.CurrentRow.Index - 8
                        ElseIf AwardNum = 9 Then
                            AwardIndex = AwardsGrid.CurrentRow.Index - 13
                        ElseIf AwardNum = 10 Then
                            AwardIndex = AwardsGrid.CurrentRow.Index - 18
                        End If
                    End If
                End If

                ' If year has already been selected and award is greater than 0, display it
                If (Me.cmbAwardsYear.SelectedIndex >= 0) And (AwardNum > 0) Then
                    showAwards()
                End If
            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Changing the year redisplays only when an award row has already set AwardNum.
    ''' </summary>
    Private Sub showSelectedYear(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAwardsYear.SelectedIndexChanged
        If (AwardNum > 0) Then
            showAwards()
        End If
    End Sub

End Class
