''' <summary>
''' Filters the players in the global PlayerList and lists the matches in a grid. The Load handler
''' gathers the numbered checkbox and combo controls into arrays, fills the league, team and range
''' combos, and binds SearchTable to SearchGrid. Each Go click rebuilds SearchTable. It then sorts
''' the grid by last name and copies the player IDs into PlayerOrder in row order. A double-click
''' passes the clicked row's index to a card form, so that index lines up with PlayerOrder.
''' chkItem(i) switches on the filter whose bounds are cmbLow(i) and cmbHigh(i), for i from 5 to 20.
''' </summary>
Public Class frmSearch
    ''' <summary>
    ''' Gets three columns at load: display text, player ID (also used as the PlayerList key) and a
    ''' last-plus-first-name sort key. Each search clears its rows but keeps the columns.
    ''' </summary>
    Dim SearchTable As DataTable = New DataTable
    ''' <summary>
    ''' Bound to cmbLeague. butGo reads cmbLeague.SelectedIndex rather than the value, so the order
    ''' of entries here decides which team-ID range each index means.
    ''' </summary>
    Dim LeagueSelection As ArrayList = New ArrayList
    ''' <summary>
    ''' Bound to cmbTeams. Its Value is a team ID, and the Free Agents entry uses 0.
    ''' </summary>
    Dim TeamSelection As ArrayList = New ArrayList
    ''' <summary>
    ''' Indexed directly by Player.Position in butGo, so every position value must have a control at
    ''' that index.
    ''' </summary>
    Dim chkPosition() As CheckBox
    ''' <summary>
    ''' Indexes 0 to 4 switch on the name, league, team and contract filters. Indexes 5 to 20 switch
    ''' on the numeric range filters.
    ''' </summary>
    Dim chkItem() As CheckBox
    Dim cmbLow() As ComboBox
    Dim cmbHigh() As ComboBox
    
    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Count As Short
        Dim Teams(121) As String
        Dim TeamIDs(121) As Short
        Dim Sorted As Boolean
        Dim Temp As String
        Dim TempID As Short
        Dim i As Short
        Dim x As Short
        Me.BackgroundImage = Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/search.res")
        ' The arrays are indexed by number below: chkItem 0 to 20 and cmbLow/cmbHigh 5 to 20. The
        ' control names on the form must therefore produce those indexes.
        chkPosition = ControlArrayUtils.getControlArray(Me, "chkPosition", "")
        chkItem = ControlArrayUtils.getControlArray(Me, "chkItem", "")
        cmbLow = ControlArrayUtils.getControlArray(Me, "cmbLow", "")
        cmbHigh = ControlArrayUtils.getControlArray(Me, "cmbHigh", "")
        ' Set up "Blank" Player Scan Criteria
        txtFirstName.Text = ""
        txtLastName.Text = ""
        ' Clear out League Select Combo Box
        LeagueSelection.Clear()
        ' The DataSource is detached before Items.Clear, because WinForms refuses to modify Items
        ' while a DataSource is set.
        cmbLeague.DataSource = Nothing
        cmbLeague.Items.Clear()
        ' Add Leagues to Combo Box
        For Count = 1 To 2
            LeagueSelection.Add(New ValueDescriptionPair( _
            Count, League.GetLeagueName(Count)))
        Next
        If League.IgnoreForeign = False Then
            For Count = 3 To 11
                LeagueSelection.Add(New ValueDescriptionPair( _
                Count, League.GetConfName(Count)))
            Next
        End If
        With cmbLeague
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = LeagueSelection
        End With
        ' Index 0 always exists because the first two entries are added unconditionally.
        cmbLeague.SelectedIndex = 0
        ' Build Array of Team Info
        Count = 0
        TeamSelection.Clear()
        cmbTeams.DataSource = Nothing
        cmbTeams.Items.Clear()
        ' Writes Teams(i) directly, so after this loop Count equals NumTeams and the later loops
        ' append at Count + 1. If NumTeams is 32 and foreign teams are included, the total reaches
        ' 32 + 16 + 72 + 1 = 121, which is the last slot of the arrays.
        For i = 1 To League.NumTeams
            Teams(i) = TeamList.Item(i).GetCityName & " " & TeamList.Item(i).GetTeamName
            TeamIDs(i) = TeamList.Item(i).TeamID
            Count = Count + 1
        Next
        ' Team list entries 33 to 48 are always added. Entries 49 to 120 are added only when
        ' foreign leagues are not ignored.
        For i = 33 To 48
            Count = Count + 1
            Teams(Count) = TeamList.Item(i).GetCityName & " " & TeamList.Item(i).GetTeamName
            TeamIDs(Count) = TeamList.Item(i).TeamID
        Next
        If League.IgnoreForeign = False Then
            For i = 49 To 120
                Count = Count + 1
                Teams(Count) = TeamList.Item(i).GetCityName & " " & TeamList.Item(i).GetTeamName
                TeamIDs(Count) = TeamList.Item(i).TeamID
            Next
        End If
        ' Add "FA" Option
        Count = Count + 1
        ' ID 0 is what the team filter compares against Player.TeamID, so choosing this entry
        ' matches players whose TeamID is 0.
        Teams(Count) = "Free Agents"
        TeamIDs(Count) = 0
        ' Sort Array by Team Name
        For i = 1 To Count
            For x = 1 To Count - 1
                If Teams(x) > Teams(x + 1) Then
                    Temp = Teams(x)
                    Teams(x) = Teams(x + 1)
                    Teams(x + 1) = Temp
                    TempID = TeamIDs(x)
                    TeamIDs(x) = TeamIDs(x + 1)
                    TeamIDs(x + 1) = TempID
                End If
            Next
        Next
        ' Add Teams to Combo Box
        For i = 1 To Count
            Dim Description As String = Teams(i)
            TeamSelection.Add(New ValueDescriptionPair( _
            TeamIDs(i), Description))
        Next
        With cmbTeams
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = TeamSelection
        End With
        ' Selects the alphabetically first entry after the sort.
        cmbTeams.SelectedIndex = 0

        ' Age Filter Boundaries
        cmbLow(5).Items.Clear()
        cmbHigh(5).Items.Clear()
        Count = 0
        For i = 18 To 50
            cmbLow(5).Items.Add(i)
            cmbHigh(5).Items.Add(i)
            Count = Count + 1
        Next
        cmbLow(5).SelectedIndex = 0
        cmbHigh(5).SelectedIndex = Count - 1

        ' College High Point Filter Boundaries
        cmbLow(6).Items.Clear()
        cmbHigh(6).Items.Clear()
        Count = 0
        For i = 0 To 25
            cmbLow(6).Items.Add(i)
            cmbHigh(6).Items.Add(i)
            Count = Count + 1
        Next
        cmbLow(6).SelectedIndex = 0
        cmbHigh(6).SelectedIndex = Count - 1

        ' Height Filter Boundaries
        cmbLow(7).Items.Clear()
        cmbHigh(7).Items.Clear()
        Count = 0
        For i = 60 To 91
            cmbLow(7).Items.Add(i)
            cmbHigh(7).Items.Add(i)
            Count = Count + 1
        Next
        cmbLow(7).SelectedIndex = 0
        cmbHigh(7).SelectedIndex = Count - 1

        ' Ability Filter Boundaries
        For i = 8 To 20
            cmbLow(i).Items.Clear()
            cmbHigh(i).Items.Clear()
            Count = 0
            If League.DisplayMode = 0 Then
                For x = 0 To 10
                    cmbLow(i).Items.Add(x)
                    cmbHigh(i).Items.Add(x)
                    Count = Count + 1
                Next
            Else
                For x = 0 To 20
                    cmbLow(i).Items.Add(x * 5)
                    cmbHigh(i).Items.Add(x * 5)
                    Count = Count + 1
                Next
            End If
            cmbLow(i).SelectedIndex = 0
            cmbHigh(i).SelectedIndex = Count - 1
        Next

        ' Add columns to the SearchTable Datatable.
        SearchTable.Columns.Add("Player", GetType(String))
        SearchTable.Columns.Add("pid", GetType(Short))
        SearchTable.Columns.Add("lname", GetType(String))
        ' Populate the BindingSource with the Datatable.
        Me.SearchGridSource.DataSource = Me.SearchTable
        ' Bind the DataGridView to the BindingSource
        Me.SearchGrid.DataSource = Me.SearchGridSource
        Me.SearchGrid.Columns.Item(0).Width = 265

        ' Hide the Extra Columns of Data 
        Me.SearchGrid.Columns.Item(1).Visible = False
        Me.SearchGrid.Columns.Item(2).Visible = False

        ' Hide the Player ID and Lname Columns
        Me.SearchGrid.Columns(1).Visible = False
        Me.SearchGrid.Columns(2).Visible = False

    End Sub
    ''' <summary>
    ''' Every player starts as Matched and each enabled filter can only clear the flag. A player is
    ''' kept only if no enabled filter rejected them.
    ''' </summary>
    Private Sub butGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGo.Click
        Dim Player As clsPlayer
        Dim Matched As Boolean
        Dim x As Short
        Dim i As Short
        Dim PlayerDescription As String

        ' Clear drops the rows but keeps the columns added at load.
        SearchTable.Clear()
        For x = 1 To PlayerList.Count
            Matched = True
            Player = PlayerList.Item(x)
            ' The position checkbox always applies. A player whose position box is unchecked is
            ' rejected without running any other test.
            If chkPosition(Player.Position).Checked = True Then
                If chkItem(0).Checked = True Then
                    ' LCase makes the name match case-insensitive, but it must still be the whole
                    ' name, so a partial name never matches.
                    If LCase(Player.GetFirstName) <> LCase(txtFirstName.Text) Then
                        Matched = False
                    End If
                End If
                If chkItem(1).Checked = True Then
                    If LCase(Player.GetLastName) <> LCase(txtLastName.Text) Then
                        Matched = False
                    End If
                End If
                If chkItem(2).Checked = True Then
                    ' Players with TeamID 0 or below always fail the league filter. Index 0 keeps
                    ' IDs 1 to 32, and index 1 keeps IDs up to 48. Index n of 2 or more keeps 48 +
                    ' (n-2)*8 + 1 through 48 + (n-1)*8. For example, index 2 keeps 49 to 56 and
                    ' index 10 keeps 113 to 120.
                    If Player.TeamID > 0 Then
                        If cmbLeague.SelectedIndex = 0 And Player.TeamID > 32 Then
                            Matched = False
                        ElseIf cmbLeague.SelectedIndex = 1 And Player.TeamID > 48 Then
                            Matched = False
                        ElseIf cmbLeague.SelectedIndex >= 2 And _
                           (Player.TeamID < 48 + ((cmbLeague.SelectedIndex - 2) * 8) + 1 Or _
                            Player.TeamID > 48 + ((cmbLeague.SelectedIndex - 1) * 8)) Then
                            Matched = False
                        End If
                    Else
                        Matched = False
                    End If
                End If
                If chkItem(3).Checked = True Then
                    ' SelectedValue is an Object holding the team ID. The comparison relies on
                    ' late binding, and choosing Free Agents compares against 0.
                    If Player.TeamID <> cmbTeams.SelectedValue Then
                        Matched = False
                    End If
                End If
                If chkItem(4).Checked = True Then
                    ' Keeps only players whose second contract year amount is 0 or less.
                    If Player.GetContractYear(2) > 0 Then
                        Matched = False
                    End If
                End If
                ' Both bounds are inclusive: a player aged 25 passes with low 18 and high 30 but
                ' fails with low 26. The SelectedItem values are Objects compared through late
                ' binding.
                For i = 5 To 20
                    If chkItem(i).Checked = True Then
                        If i = 5 Then ' Age
                            If Player.Age < cmbLow(i).SelectedItem Or _
                               Player.Age > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 6 Then ' Collge High Point
                            ' When the league filter is on, the value checked is GetExperience(1),
                            ' (2) or (3), matching league index 0, 1, or 2 and above. Otherwise
                            ' the sum of all three is checked: values 2, 1 and 0 are tested as 3.
                            If chkItem(2).Checked = True Then
                                If cmbLeague.SelectedIndex = 0 Then
                                    If Player.GetExperience(1) < cmbLow(i).SelectedItem Or _
                                       Player.GetExperience(1) > cmbHigh(i).SelectedItem Then
                                        Matched = False
                                    End If
                                ElseIf cmbLeague.SelectedIndex = 1 Then
                                    If Player.GetExperience(2) < cmbLow(i).SelectedItem Or _
                                       Player.GetExperience(2) > cmbHigh(i).SelectedItem Then
                                        Matched = False
                                    End If
                                ElseIf cmbLeague.SelectedIndex >= 2 Then
                                    If Player.GetExperience(3) < cmbLow(i).SelectedItem Or _
                                       Player.GetExperience(3) > cmbHigh(i).SelectedItem Then
                                        Matched = False
                                    End If
                                End If
                            Else
                                If Player.GetExperience(1) + Player.GetExperience(2) + Player.GetExperience(3) < _
                                   cmbLow(i).SelectedItem Or _
                                    Player.GetExperience(1) + Player.GetExperience(2) + Player.GetExperience(3) > _
                                   cmbHigh(i).SelectedItem Then
                                    Matched = False
                                End If
                            End If
                        ElseIf i = 7 Then  ' Height
                            If Player.Height < cmbLow(i).SelectedItem Or _
                               Player.Height > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 8 Then  ' Fg Inside
                            ' Each rating filter from 8 to 20 reads its getter with argument 3 and
                            ' tests it against the paired low and high combos.
                            If Player.GetFGI(3) < cmbLow(i).SelectedItem Or _
                               Player.GetFGI(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 9 Then  ' Fg Juice
                            If Player.GetFGJ(3) < cmbLow(i).SelectedItem Or _
                               Player.GetFGJ(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 10 Then  ' Scoring
                            If Player.GetScoring(3) < cmbLow(i).SelectedItem Or _
                               Player.GetScoring(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 11 Then  ' Passing
                            If Player.GetPassing(3) < cmbLow(i).SelectedItem Or _
                               Player.GetPassing(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 12 Then  ' Handling
                            If Player.GetHandling(3) < cmbLow(i).SelectedItem Or _
                               Player.GetHandling(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 13 Then  ' Offensive Reb
                            If Player.GetOReb(3) < cmbLow(i).SelectedItem Or _
                               Player.GetOReb(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 14 Then  ' Defensive Reb
                            If Player.GetDReb(3) < cmbLow(i).SelectedItem Or _
                               Player.GetDReb(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 15 Then  ' Def
                            If Player.GetDefender(3) < cmbLow(i).SelectedItem Or _
                               Player.GetDefender(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 16 Then  ' Blocks
                            If Player.GetBlock(3) < cmbLow(i).SelectedItem Or _
                               Player.GetBlock(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 17 Then  ' Steals
                            If Player.GetSteal(3) < cmbLow(i).SelectedItem Or _
                               Player.GetSteal(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 18 Then  ' Draw Foul
                            If Player.GetDrawFoul(3) < cmbLow(i).SelectedItem Or _
                               Player.GetDrawFoul(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 19 Then  ' Discipline
                            If Player.GetDiscipline(3) < cmbLow(i).SelectedItem Or _
                               Player.GetDiscipline(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        ElseIf i = 20 Then  ' Bball IQ
                            If Player.GetBballIQ(3) < cmbLow(i).SelectedItem Or _
                               Player.GetBballIQ(3) > cmbHigh(i).SelectedItem Then
                                Matched = False
                            End If
                        End If
                    End If
                Next
            Else
                Matched = False
            End If
            If Matched = True Then
                ' TeamID 500 is shown as Draft Pool. Other IDs from 1 to 999 show the team's city
                ' and name plus the first contract year, so a value of 1500 appears as "$1,500".
                ' Any other TeamID is shown as Free Agent.
                If Player.TeamID > 0 And Player.TeamID < 1000 Then
                    If Player.TeamID = 500 Then
                        PlayerDescription = Player.GetFirstName & " " & Player.GetLastName & _
                                            " (" & ConvertPosition(Player.Position) & " - Draft Pool)"
                    Else
                        PlayerDescription = Player.GetFirstName & " " & Player.GetLastName & _
                        " (" & ConvertPosition(Player.Position) & " - " & _
                        TeamList.Item(Player.TeamID).GetCityName & " " & _
                        TeamList.Item(Player.TeamID).GetTeamName & " - " & _
                        Format(Player.GetContractYear(1), "$0,000") & ")"
                    End If
                Else
                    PlayerDescription = Player.GetFirstName & " " & Player.GetLastName & _
                    " (" & ConvertPosition(Player.Position) & " - Free Agent)"
                End If
                ' The pid column later serves as the PlayerList key, and the lname column as the
                ' sort key.
                SearchTable.Rows.Add(New Object() {PlayerDescription, Player.PlayerID, Player.GetLastName & Player.GetFirstName})
            End If
            Player = Nothing
        Next

        If SearchTable.Rows.Count = 0 Then
            ' This placeholder row has pid 0, which the double-click handler checks for and
            ' ignores.
            SearchTable.Rows.Add(New Object() {"No Matches Were Found", 0, ""})
        End If
        ' Sorts by last name and then first name, because the key concatenates them with no
        ' separator.
        Me.SearchGrid.Sort(Me.SearchGrid.Columns("lname"), System.ComponentModel.ListSortDirection.Ascending)
        ' PlayerOrder(i) receives the pid shown in grid row i after sorting, so a row index maps
        ' to its player. The placeholder row contributes 0.
        For i = 0 To Me.SearchTable.Rows.Count - 1
            PlayerOrder(i) = SearchGrid.Item(1, i).Value
        Next
    End Sub
    
    Private Sub SearchGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SearchGrid.CellDoubleClick
        ' RowIndex is -1 for the header. Rows with pid 0 (the no-match placeholder) are skipped.
        If e.RowIndex > -1 AndAlso CInt(SearchGrid.Item(1, e.RowIndex).Value) <> 0 Then
            Dim index As Short = e.RowIndex
            ' The pid is used as the PlayerList key. Players whose TeamID is below 500 open the
            ' player card, which is formatted first. Draft pool IDs (500) and higher open the
            ' rookie card instead. Both receive the row index, which matches PlayerOrder.
            If PlayerList.Item(SearchGrid.Item(1, e.RowIndex).Value).TeamID < 500 Then
                frmPlayerCard.txtPID.Text = SearchGrid.Item(1, e.RowIndex).Value
                frmPlayerCard.Visible = False
                frmPlayerCard.FormatCard()
                frmPlayerCard.ShowCard(index, True)
            Else
                frmRookieCard.txtPID.Text = SearchGrid.Item(1, e.RowIndex).Value
                frmRookieCard.Visible = False
                frmRookieCard.ShowCard(index, True)
            End If
        End If
    End Sub
    
    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        ' Plays the interface beep before closing the form.
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.Close()
    End Sub
End Class
