Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' Lists unsigned young free agents beside the chosen team's twelve summer roster slots and invites
''' the selected player to that team.
''' </summary>
Public Class frmInvites
    ' Team combobox set value
    Private iTID As Short

    ''' <summary>
    ''' Id of the player last clicked in the ratings grid; 0 means none, and an invite click does
    ''' nothing then.
    ''' </summary>
    Private iPlayerID As Short

    ' team combobox list
    Private colTeamList As New ArrayList

    ' ratings grid source table
    Private dtRatings As New DataTable

    ' roster grid source table
    Private dtRoster As New DataTable

    Private Sub butInvite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butInvite.Click

        ' invite selected player
        If iPlayerID > 0 Then

            ' add player to team roster
            SummerTeamList.Item(iTID).NumPlayers = SummerTeamList.Item(iTID).NumPlayers + 1
            ' NumPlayers is raised first so the new count is the slot index; a team holding 3
            ' players puts the invitee in slot 4.
            SummerTeamList.Item(iTID).SetCurrentPlayers(iPlayerID, SummerTeamList.Item(iTID).NumPlayers)

            ' mark player as owned by the team
            PlayerList.Item(iPlayerID).OwnedBy = iTID

            ' OwnedBy is set before the grids are rebuilt, so the invited player drops out of the
            ' ratings list.
            ResetRosterGrid()
            butInvite.Enabled = False
            ' Clearing the selection stops a second click from adding the same player again.
            iPlayerID = 0

            ' auto sign (mp leagues cannot take part in summer leagues)
            If League.IsMPLeague = False _
            Then SignSummerLeague(False, False)

            ' repopulate grids
            ResetRatingsGrid()

            ' if team has 12 players, disable 'invite player' button - user team only - batch procs don't stop
            If UserLoaded = 0 Or ((TeamList.Item(iTID).GMID = UserLoaded) And (League.IsMPLeague = False)) _
            Then
                ' 12 matches the twelve slots drawn by ResetRosterGrid.
                If SummerTeamList.Item(iTID).NumPlayers < 12 Then butInvite.Enabled = True _
                Else butInvite.Enabled = False
            Else
                ' Outside the listed cases the roster can be viewed but not filled.
                butInvite.Enabled = False
            End If
        End If
    End Sub

    Private Sub cmbTeams_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTeams.SelectedIndexChanged

        ' SelectedValue is the team id held in ValueDescriptionPair.Value. Binding the combobox in
        ' Load raises this event, which sets iTID before any roster is drawn.
        iTID = cmbTeams.SelectedValue

        ' disable 'invite player' button if team has 12 players - user team only - batch procs don't stop
        If UserLoaded = 0 Or ((TeamList.Item(iTID).GMID = UserLoaded) And (League.IsMPLeague = False)) _
        Then
            ' 12 matches the twelve slots drawn by ResetRosterGrid.
            If SummerTeamList.Item(iTID).NumPlayers < 12 Then butInvite.Enabled = True _
            Else butInvite.Enabled = False
        Else
            butInvite.Enabled = False
        End If

        ' populate rosters grid
        ResetRosterGrid()

    End Sub

    Private Sub frmInvites_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' release the background image loaded in Load
        Dim imgBackground As System.Drawing.Image = BackgroundImage
        BackgroundImage = Nothing
        If imgBackground IsNot Nothing Then imgBackground.Dispose()

    End Sub

    Private Sub frmInvites_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Short
        Dim value As Short

        ' Index 0 is unused, so League.NumTeams must not exceed 32.
        Dim sTeamCity(32) As String
        Dim iTeamID(32) As Short

        Dim sCityName As String

        MdiParent = frmBackground
        ' Throws if the resource file is missing from the install folder.
        BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/invites.res")

        ' set player id to zero (1st batch invite game)
        iPlayerID = 0

        ' define source tables' column structures
        ' > ratings grid
        dtRatings.Columns.Add("Pos", GetType(String))
        dtRatings.Columns.Add("Name", GetType(String))
        dtRatings.Columns.Add("HT", GetType(String))
        dtRatings.Columns.Add("WT", GetType(Short))
        dtRatings.Columns.Add("FGI", GetType(Short))
        dtRatings.Columns.Add("FGJ", GetType(Short))
        dtRatings.Columns.Add("FT", GetType(Short))
        dtRatings.Columns.Add("SCR", GetType(Short))

        dtRatings.Columns.Add("PAS", GetType(Short))
        dtRatings.Columns.Add("HDL", GetType(Short))
        dtRatings.Columns.Add("ORB", GetType(Short))
        dtRatings.Columns.Add("DRB", GetType(Short))
        dtRatings.Columns.Add("DEF", GetType(Short))
        dtRatings.Columns.Add("BLK", GetType(Short))
        dtRatings.Columns.Add("STL", GetType(Short))
        dtRatings.Columns.Add("DRFL", GetType(Short))
        dtRatings.Columns.Add("DI", GetType(Short))
        dtRatings.Columns.Add("IQ", GetType(Short))

        ' Helper columns start at index 18. The click handlers read the id from column 18, and
        ' header sorts use posid, dht and lname, so the column order must not change.
        dtRatings.Columns.Add("id", GetType(Integer))
        dtRatings.Columns.Add("posid", GetType(Short))
        dtRatings.Columns.Add("dht", GetType(Short))
        dtRatings.Columns.Add("lname", GetType(String))

        ' link tables to data grids
        RatingsGridSource.DataSource = dtRatings
        ' Grid columns are generated from dtRatings, so their indexes follow the table's column
        ' order.
        RatingsGrid.DataSource = RatingsGridSource

        ' set ratings grid column widths, hide helper columns
        RatingsGrid.Columns(0).Width = 35
        RatingsGrid.Columns(1).Width = 166
        RatingsGrid.Columns(2).Width = 35
        RatingsGrid.Columns(3).Width = 35

        ' The fourteen rating columns, FGI through IQ.
        For i = 4 To 17
            RatingsGrid.Columns(i).Width = 30
        Next i

        For i = 18 To 21
            RatingsGrid.Columns(i).Visible = False
            RatingsGrid.Columns(i).Visible = False
        Next i

        ' left align player name
        RatingsGrid.Columns(1).HeaderCell.Style.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        RatingsGrid.Columns(1).CellTemplate.Style.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleLeft

        ' > roster grid
        dtRoster.Columns.Add("Pos", GetType(String))
        dtRoster.Columns.Add("Name", GetType(String))

        ' link tables to data grids
        RosterGridSource.DataSource = dtRoster
        RosterGrid.DataSource = RosterGridSource

        ' set roster grid column widths
        RosterGrid.Columns(0).Width = 24
        RosterGrid.Columns(1).Width = 185

        ' left align player name
        RosterGrid.Columns(1).HeaderCell.Style.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        RosterGrid.Columns(1).CellTemplate.Style.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleLeft

        ' Populate combobox (all teams)
        value = 0
        ' The arrays are 1-based, so value always equals i here.
        For i = 1 To League.NumTeams
            value = value + 1
            sCityName = TeamList.Item(i).GetCityName & " " & TeamList.Item(i).GetTeamName
            sTeamCity(value) = sCityName
            iTeamID(value) = TeamList.Item(i).TeamID
        Next i

        ' Add to array list (all teams)
        colTeamList.Clear()
        cmbTeams.DataSource = Nothing
        cmbTeams.Items.Clear()

        ' colTeamList is 0-based; entry i-1 holds team i.
        For i = 1 To League.NumTeams
            ' team name (e.g. Portland Trail Blazers)
            sCityName = sTeamCity(i)
            colTeamList.Add(New ValueDescriptionPair(iTeamID(i), sCityName))
        Next i

        ' DisplayMember and ValueMember are set before DataSource. Otherwise SelectedValue would
        ' be the whole pair object while binding raises SelectedIndexChanged.
        With cmbTeams
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = colTeamList
        End With

        ' set loaded team combobox default
        For i = 0 To League.NumTeams - 1
            ' compare teamlist value with teamloaded
            If colTeamList(i).Value = League.TeamLoaded Then
                ' set combobox index to i
                cmbTeams.SelectedIndex = i
                ' end loop
                i = League.NumTeams - 1
            End If
        Next i

        ' populate ratings grid
        ResetRatingsGrid()

        ' position form
        Top = 133
        ' The designer starts the form at -1000,-1000 with a manual start position; this sets its
        ' real place.
        Left = 3

    End Sub

    ''' <summary>
    ''' Players must have no team and no owner, age 27 or under, experience of 3 or less, not be
    ''' RFAs and hold no rights. A player with 1 to 3 years of experience also needs fewer than 1750
    ''' credits; a zero-experience player passes at any credits but must have Country 1 or a draft
    ''' round.
    ''' </summary>
    Private Sub ResetRatingsGrid()

        ' populate ratings grid with all free agents not drafted or with exp > x
        Dim i As Short
        Dim iCount As Short

        iCount = 0

        dtRatings.Clear()

        For i = 1 To PlayerList.Count
            With PlayerList.Item(i)
                If PlayerList.Item(i).TeamID = 0 _
                And PlayerList.Item(i).Age <= 27 _
                And PlayerList.Item(i).GetExperience(1) <= 3 _
                And (PlayerList.Item(i).Credits < 1750 Or PlayerList.Item(i).GetExperience(1) = 0) _
                And PlayerList.Item(i).OwnedBy = 0 _
                And PlayerList.Item(i).IsRFA = False _
                And (PlayerList.Item(i).Country = 1 Or PlayerList.Item(i).GetExperience(1) > 0 Or PlayerList.Item(i).DraftRound > 0) _
                And PlayerList.Item(i).RightsHeld = 0 _
                Then

                    iCount = iCount + 1

                    ' The argument order must match the dtRatings column order set in Load.
                    dtRatings.Rows.Add(ConvertPosition(.Position), _
                        .GetFirstName & " " & .GetLastName, _
                        .GetDisplayHeight, _
                        .Weight, _
                        .GetFGI(3), _
                        .GetFGJ(3), _
                        .GetFT(3), _
                        .GetScoring(3), _
                        .GetPassing(3), _
                        .GetHandling(3), _
                        .GetOReb(3), _
                        .GetDReb(3), _
                        .GetDefender(3), _
                        .GetBlock(3), _
                        .GetSteal(3), _
                        .GetDrawFoul(3), _
                        .GetDiscipline(3), _
                        .GetBballIQ(3), _
                        .PlayerID, _
                        .Position, _
                        .Height, _
                        .GetLastName)

                End If
            End With
        Next i

    End Sub

    ''' <summary>
    ''' Always adds twelve rows; a slot holding 0 shows "&lt; none &gt;". iTID must already be set.
    ''' </summary>
    Private Sub ResetRosterGrid()

        ' update roster grid for team in combobox

        ' clear table
        dtRoster.Clear()

        Dim i As Short
        Dim j As Short

        ' Players
        '-----------------------
        For i = 1 To 12
            ' check slot isn't empty
            If SummerTeamList.Item(iTID).GetCurrentPlayers(i) > 0 Then
                ' access player's id
                j = SummerTeamList.Item(iTID).GetCurrentPlayers(i)

                ' set column entries
                With dtRoster.Rows
                    .Add(CStr(i) & ".", _
                        ConvertPosition(PlayerList.Item(j).Position) & " " & PlayerList.Item(j).GetFirstName & " " & PlayerList.Item(j).GetLastName)
                End With
            Else
                ' set column entries
                With dtRoster.Rows
                    .Add(CStr(i) & ".", "< none >")
                End With
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Row index -1 is the header row. Column 18 holds the player id.
    ''' </summary>
    Private Sub RatingsGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RatingsGrid.CellClick

        If e.RowIndex > -1 _
        Then iPlayerID = RatingsGrid.Item(18, e.RowIndex).Value

    End Sub

    Private Sub RatingsGrid_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RatingsGrid.CellDoubleClick

        If e.RowIndex > -1 Then

            PlayNonLoopSound(True, "\audio\interface\beep.wav")

            ' open player card
            If RatingsGrid.Item(18, e.RowIndex).Value > 0 Then

                Dim iPlayerRow As Short

                ' The card takes a 1-based row, so grid row 0 becomes 1.
                iPlayerRow = e.RowIndex + 1

                ' txtPID is set before FormatCard and ShowCard so the card loads this player.
                frmPlayerCard.txtPID.Text = RatingsGrid.Item(18, e.RowIndex).Value
                frmPlayerCard.Visible = False
                frmPlayerCard.FormatCard()
                frmPlayerCard.ShowCard(iPlayerRow, True)

            End If

        End If

    End Sub

    ''' <summary>
    ''' HT is a string column, so height sorts on the numeric dht column. Position sorts on posid
    ''' and name sorts on last name.
    ''' </summary>
    Private Sub RatingsGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles RatingsGrid.ColumnHeaderMouseClick

        ' sort datagridview by column
        If e.ColumnIndex = 0 Then
            ' role (alpha order)
            RatingsGrid.Sort(RatingsGrid.Columns.Item("posid"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 1 Then
            ' player name (alpha order)
            RatingsGrid.Sort(RatingsGrid.Columns.Item("lname"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 2 Then
            ' sort by height
            RatingsGrid.Sort(RatingsGrid.Columns.Item("dht"), System.ComponentModel.ListSortDirection.Descending)
        Else
            ' ratings (high to low)
            RatingsGrid.Sort(RatingsGrid.Columns.Item(e.ColumnIndex), System.ComponentModel.ListSortDirection.Descending)
        End If

    End Sub

End Class
