' Lets the user browse unsigned players for a chosen team and sign one to a one-year contract.
' Form_Load builds the grid schema and fills the league combo; choosing a league rebuilds the team
' combo, and choosing a team sets LastTeamToShow and calls ShowTeam and ShowPlayers. ShowPlayers
' filters PlayerList by the position boxes and by rules tied to the team's ID tier (1..32, 33..48,
' above 48), fills dtPlayers, and shows or hides columns from the item boxes. A grid click stores
' the player's ID in Item, and the sign button opens a confirmation frame whose button commits the
' signing to the shared lists and the working save file. Loaded and AllFiltersOn gate the event
' handlers so that refreshes run only after setup and only once per bulk filter change.
Imports DAO

Public Class frmFreeAgents
    ''' <summary>
    ''' True while the checkboxes are being changed in bulk. chkMainItem_Click and
    ''' chkMainPosition_Click skip ShowPlayers while it is set, so each bulk change ends in a single
    ''' ShowPlayers call.
    ''' </summary>
    Dim AllFiltersOn As Boolean
    Dim CurrentGrid As Integer
    ''' <summary>
    ''' Team ID of the team the grid is built for, taken from cmbTeams.SelectedValue. Its range
    ''' picks the eligibility rules, the salary tier and the cap formula: 1..32, 33..48, or above
    ''' 48.
    ''' </summary>
    Dim LastTeamToShow As Short
    ''' <summary>
    ''' False until Form_Load has filled both combos, so the cmbTeams handler ignores the selection
    ''' changes raised while the combos are being bound during load.
    ''' </summary>
    Dim Loaded As Boolean
    ''' <summary>
    ''' PlayerID of the selected grid row, used directly as an index into PlayerList; 0 means
    ''' nothing is selected. SetupGrid and each team change reset it, because the previous row may
    ''' not be listed for the new team.
    ''' </summary>
    Dim Item As Short

    ''' <summary>
    ''' Backing table of the grid: 33 visible columns followed by 15 hidden key and sort columns.
    ''' SetupGrid builds it once and ShowPlayers refills it.
    ''' </summary>
    Dim dtPlayers As New DataTable
    ''' <summary>
    ''' Position filter boxes, looked up in ShowPlayers by the player's Position value, so Position
    ''' has to lie in 1..5.
    ''' </summary>
    Dim PosCtrls As CheckBox()
    ''' <summary>
    ''' Column visibility boxes indexed 3..32, where box J drives grid column J - 1. For example,
    ''' box 3 controls HT (column 2) and box 32 controls FT% (column 31).
    ''' </summary>
    Dim ItemCtrls As CheckBox()

    ''' <summary>
    ''' Value/description pairs bound to cmbLeagues. Values 1 and 2 carry league names and values
    ''' 3..11 carry conference names.
    ''' </summary>
    Dim LeagueList As New ArrayList
    ''' <summary>
    ''' Value/description pairs bound to cmbTeams, with the team ID as the value. The list is
    ''' rebuilt on each league change.
    ''' </summary>
    Dim TeamsList As New ArrayList

    ''' <summary>
    ''' Closes the form without changing any data.
    ''' </summary>
    Private Sub butMainCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click

        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.Close()

    End Sub

    ''' <summary>
    ''' Unchecks every column box, including the disabled rating boxes, and all five position boxes,
    ''' then refreshes once. Because no position is checked afterwards, ShowPlayers lists nobody
    ''' until a position box is ticked again.
    ''' </summary>
    Private Sub butMainClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClearAll.Click

        Dim J As Short

        AllFiltersOn = True

        For J = 3 To 32

            ItemCtrls(J).Checked = False

        Next J

        'positions
        For J = 1 To 5

            PosCtrls(J).Checked = False

        Next J

        AllFiltersOn = False

        'get players
        Call ShowPlayers()

    End Sub

    ''' <summary>
    ''' Hides the confirmation frame and leaves Item as it is, so the same player can be offered
    ''' again with the sign button.
    ''' </summary>
    Private Sub butMainNoSignFA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNoSignFA.Click

        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraSignFA.Visible = False


    End Sub

    ''' <summary>
    ''' Checks every enabled column box and all five position boxes, then refreshes once. Rating
    ''' boxes 7..20 are disabled when League.NoRatings is set, so they stay unchecked and their
    ''' columns stay hidden.
    ''' </summary>
    Private Sub butMainSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelectAll.Click

        Dim J As Short

        AllFiltersOn = True

        For J = 3 To 32

            If ItemCtrls(J).Enabled = True Then

                ItemCtrls(J).Checked = True

            End If

        Next J

        'positions
        For J = 1 To 5

            PosCtrls(J).Checked = True

        Next J

        AllFiltersOn = False

        'get players
        Call ShowPlayers()

    End Sub

    ''' <summary>
    ''' Completes a signing. It records the transaction in memory and in the save file, pulls the
    ''' player off a team 33..48 roster, and gives a one-year contract at the tier salary. It then
    ''' assigns a free jersey number and a roster and depth-chart slot, and rebuilds computer-run
    ''' rosters. It refuses at 15 players.
    ''' </summary>
    Private Sub butMainSignFA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSignFA.Click

        ' NewTrans records the signing in TransactionList. TeamSetup rebuilds the rosters of teams
        ' that the user does not run.
        Dim NewTrans As New clsTransaction
        Dim TeamSetup As New CRosterSetup
        Dim NewString As String
        Dim NewSalary As Integer
        Dim DB As DAO.Database
        Dim RecSet As DAO.Recordset
        Dim lRet As Boolean
        Dim TempJerseyNum As Short
        Dim J As Short
        Dim K As Short

        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")

        'check size
        If TeamList.Item(LastTeamToShow).NumPlayers >= 15 Then

            ' The full-roster path skips the signing but still falls through to the frmRoster
            ' refresh and the form close at the end.
            MsgBox("Your cannot have more than 15 players on your roster!")

        Else

            ' Builds the in-memory transaction text from the position text and the first and last
            ' name, then prefixes the signing team's name and the word sign.
            NewString = ConvertPosition(PlayerList.Item(Item).Position) & " " & PlayerList.Item(Item).GetFirstName & " " & PlayerList.Item(Item).GetLastName
            NewString = TeamList.Item(LastTeamToShow).GetTeamName & " sign " & NewString

            ' The in-memory transaction carries the current game date, the season and the signing
            ' team's ID.
            NewTrans.GameDate = League.GameDate
            NewTrans.TeamID = TeamList.Item(LastTeamToShow).TeamID
            NewTrans.Season = League.SeasonID
            NewTrans.SetAction(NewString)
            TransactionList.Add(NewTrans)
            ' TransactionList keeps its own reference, so clearing the local variable leaves the
            ' list entry intact.
            NewTrans = Nothing

            'add to transaction database
            DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
            ' Opens the working save file with exclusive access and write access (the DAO
            ' Exclusive and ReadOnly arguments), under the raised lock limit set just above. It
            ' then adds one Transactions row.
            DB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
            RecSet = DB.OpenRecordset("Transactions")
            ' AddNew starts a new record, and the field values are stored only when Update runs.
            RecSet.AddNew()
            RecSet.Fields("PlayerID").Value = PlayerList.Item(Item).UniqueID
            RecSet.Fields("PlayerName").Value = PlayerList.Item(Item).GetFirstName & " " & PlayerList.Item(Item).GetLastName
            RecSet.Fields("Day").Value = League.GameDate
            RecSet.Fields("Season").Value = League.SeasonID
            ' The saved text adds the game date through ConvertDate, which the in-memory
            ' transaction text does not contain.
            RecSet.Fields("Transaction").Value = "Signed by the " & TeamList.Item(LastTeamToShow).GetTeamName & " as a free agent (" & ConvertDate(League.GameDate) & ")"
            RecSet.Fields("TeamID").Value = TeamList.Item(LastTeamToShow).TeamID
            RecSet.Update()
            ' The recordset is closed before its database. Each COM wrapper is then released, so
            ' the DAO objects are freed at once rather than whenever the garbage collector
            ' finalizes the wrappers.
            RecSet.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(RecSet)
            DB.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(DB)

            'assign salary
            If LastTeamToShow <= 32 Then

                ' The salary tier follows the signing team's ID. Teams 1..32 pay the league
                ' minimum for the player's GetExperience(1), teams 33..48 pay 35,000 and teams
                ' above 48 pay 50,000. butMainSignPlayer_Click shows the same figures in its
                ' confirmation text, so the two must change together.
                NewSalary = League.GetLeagueMin(PlayerList.Item(Item).GetExperience(1))

            ElseIf LastTeamToShow <= 48 Then

                NewSalary = 35000

            ElseIf LastTeamToShow > 48 Then

                NewSalary = 50000

            End If

            'if they were suspended and then released beyond what they owe, they are a new player
            If PlayerList.Item(Item).TeamID >= 33 And PlayerList.Item(Item).TeamID <= 48 Then

                ' The player is still on the roster of a team 33..48. Drop him from its count,
                ' current players and depth chart before he is reassigned.
                With TeamList.Item(PlayerList.Item(Item).TeamID)

                    ' The old team's player count drops by one before its slot lists are edited.
                    .NumPlayers = .NumPlayers - 1

                    'remove from current players
                    For J = 1 To 15

                        ' When slot J holds the player, slots J+1..20 each move down one place and
                        ' slot 20 is zeroed, which closes the gap. Example: the player sits in
                        ' slot 4 of 12 filled slots; slots 5..12 move to 4..11, and slot 12 takes
                        ' the former slot 13 value of 0.
                        If .GetCurrentPlayers(J) = Item Then

                            For K = J To 19

                                .SetCurrentPlayers(.GetCurrentPlayers(K + 1), K)

                            Next K
                            .SetCurrentPlayers(0, 20)

                        End If

                        ' Depth chart entries naming the player are zeroed in place rather than
                        ' shifted.
                        If .GetDepthChart(J) = Item Then

                            .SetDepthChart(0, J)

                        End If

                    Next J

                    'now get a new roster for them
                    If League.LocalMode = True Then

                        ' The old team's roster is rebuilt only when the user does not control it.
                        ' In local mode that means its first coach ID is set and differs from
                        ' UserLoaded, or it has no coach. Otherwise it means its GMID differs from
                        ' UserLoaded.
                        If .GetCoachID(1) > 0 Then

                            If .GetCoachID(1) <> UserLoaded Then

                                Call TeamSetup.Initialize(PlayerList.Item(Item).TeamID, False)

                            End If

                        Else

                            Call TeamSetup.Initialize(PlayerList.Item(Item).TeamID, False)

                        End If

                    Else

                        If .GMID <> UserLoaded Then

                            Call TeamSetup.Initialize(PlayerList.Item(Item).TeamID, False)

                        End If

                    End If

                End With

            End If

            'assign player to team
            PlayerList.Item(Item).TeamID = LastTeamToShow
            ' The player joins the signing team on a one-year deal at NewSalary, and contract year
            ' 1 holds the same amount. He cannot be traded for 30 days, cannot be extended, and
            ' becomes active.
            PlayerList.Item(Item).ContractValue = NewSalary
            PlayerList.Item(Item).ContractYears = 1
            PlayerList.Item(Item).ContractYearsLeft = 1
            PlayerList.Item(Item).SetContractYear(NewSalary, 1)
            PlayerList.Item(Item).ThirtyDayNoTrade = True
            PlayerList.Item(Item).DaysLeftUntilTradeable = 30
            PlayerList.Item(Item).CanBeExtended = False
            PlayerList.Item(Item).Inactive = False

            'assign jersey number
            lRet = JerseyCheck(LastTeamToShow, PlayerList.Item(Item).JerseyNum)

            ' When JerseyCheck accepts the player's current number for the signing team, he keeps
            ' it.
            If lRet = True Then

                TempJerseyNum = PlayerList.Item(Item).JerseyNum

            Else

                ' Otherwise the code draws random numbers in a position-based range until
                ' JerseyCheck accepts one. Positions 1 and 2 draw 1..25, position 3 draws 15..44,
                ' position 4 draws 30..54 and position 5 draws 40..54. Since Rnd returns values in
                ' [0, 1), Int(n * Rnd()) + base yields base..base+n-1.
                Do

                    If PlayerList.Item(Item).Position = 1 Then

                        TempJerseyNum = CShort(Int(25 * Rnd()) + 1)

                    ElseIf PlayerList.Item(Item).Position = 2 Then

                        TempJerseyNum = CShort(Int(25 * Rnd()) + 1)

                    ElseIf PlayerList.Item(Item).Position = 3 Then

                        TempJerseyNum = CShort(Int(30 * Rnd()) + 15)

                    ElseIf PlayerList.Item(Item).Position = 4 Then

                        TempJerseyNum = CShort(Int(25 * Rnd()) + 30)

                    ElseIf PlayerList.Item(Item).Position = 5 Then

                        TempJerseyNum = CShort(Int(15 * Rnd()) + 40)

                    End If

                    lRet = JerseyCheck(LastTeamToShow, TempJerseyNum)

                Loop Until lRet = True

            End If

            'assign jersey num
            PlayerList.Item(Item).JerseyNum = TempJerseyNum

            'increase the number of players on team
            TeamList.Item(LastTeamToShow).NumPlayers = TeamList.Item(LastTeamToShow).NumPlayers + 1

            'increase salary
            TeamList.Item(LastTeamToShow).TeamSalary = TeamList.Item(LastTeamToShow).TeamSalary + NewSalary

            ' Cap status is recomputed from the new salary total by tier: SalaryCap minus salary
            ' for teams 1..32, 420,000 minus salary for 33..48, and the team's Cash minus salary
            ' above 48. Example: a 33..48 team at 300,000 that signs at 35,000 reaches 335,000,
            ' giving 85,000. ShowTeam displays this value only for teams 1..32 and above 48.
            If LastTeamToShow <= 32 Then

                'recalculate cap status
                TeamList.Item(LastTeamToShow).CapStatus = League.SalaryCap - TeamList.Item(LastTeamToShow).TeamSalary

            ElseIf LastTeamToShow <= 48 Then

                'recalculate cap status
                TeamList.Item(LastTeamToShow).CapStatus = 420000 - TeamList.Item(LastTeamToShow).TeamSalary

            ElseIf LastTeamToShow > 48 Then

                'recalculate cap status
                TeamList.Item(LastTeamToShow).CapStatus = TeamList.Item(LastTeamToShow).Cash - TeamList.Item(LastTeamToShow).TeamSalary

            End If

            'assign RF
            For J = 1 To TeamList.Item(LastTeamToShow).NumPlayers

                ' NumPlayers already counts the new player. When slots 1..NumPlayers-1 are packed,
                ' the scan therefore finds the last slot empty, and setting J to the bound ends
                ' the loop after the first empty slot is taken. Example: 12 players before and 13
                ' now, with slots 1..12 filled, so the player takes slot 13.
                If TeamList.Item(LastTeamToShow).GetCurrentPlayers(J) = 0 Then

                    TeamList.Item(LastTeamToShow).SetCurrentPlayers(Item, J)
                    J = TeamList.Item(LastTeamToShow).NumPlayers

                End If

            Next J

            'put on depth chart
            For J = 1 To 15

                ' The first empty depth-chart entry among 1..15 gets the player, and setting J to
                ' 15 ends the loop after this pass. When all 15 entries are set, the player is
                ' left off the chart.
                If TeamList.Item(LastTeamToShow).GetDepthChart(J) = 0 Then

                    TeamList.Item(LastTeamToShow).SetDepthChart(Item, J)

                    'exit
                    J = 15

                End If

            Next

            'if AI, setup roster
            PlayerList.Item(Item).AttitudeO = 100
            PlayerList.Item(Item).AttitudeT = 100
            PlayerList.Item(Item).AttitudeC = 100

            ' The signing team's roster is rebuilt through TeamSetup only when its first coach ID
            ' is set.
            If TeamList.Item(LastTeamToShow).GetCoachID(1) > 0 Then

                ' And binds tighter than Or, so this reads: (not local mode and the GM is not
                ' human) or (local mode and the first coach is not human) or League.AutoDepth is
                ' set. A human-run team therefore keeps the manual slot placement above unless
                ' AutoDepth is on.
                If League.LocalMode = False And NonPlayerList.Item(TeamList.Item(LastTeamToShow).GMID).IsHuman = False Or League.LocalMode = True And NonPlayerList.Item(TeamList.Item(LastTeamToShow).GetCoachID(1)).IsHuman = False Or League.AutoDepth = True Then

                    Call TeamSetup.Initialize(LastTeamToShow, False)

                End If

            End If

        End If

        ' This runs on both paths, including the full-roster refusal, so frmRoster is refreshed
        ' and this form closes either way.
        frmRoster.FillForm()
        Me.Close()


    End Sub

    ''' <summary>
    ''' Opens the confirmation frame for the selected player, with contract terms that match the
    ''' signing team's tier. Signing is enabled when League.IsMPLeague is False or UserLoaded is 0.
    ''' Otherwise the text directs the user to the commissioner and butSignFA stays disabled.
    ''' </summary>
    Private Sub butMainSignPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSignPlayer.Click

        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Item 0 means no row is selected. SetupGrid and a team change reset it.
        If Item = 0 Then

            MsgBox("You need to select a player to sign first!")

        Else

            If League.IsMPLeague = False Or UserLoaded = 0 Then

                If LastTeamToShow <= 32 Then

                    ' Format with "0,000" inserts thousands separators and pads to at least four
                    ' digits. For example, 750000 shows as 750,000 and 500 as 0,500.
                    labSign.Text = "You are about to sign " & PlayerList.Item(Item).GetFirstName & " " & PlayerList.Item(Item).GetLastName & " to a one year contract worth $" & Format(League.GetLeagueMin(PlayerList.Item(Item).GetExperience(1)), "0,000") & ". To sign this player, click the 'Sign Player' button or click 'Cancel' to cancel the offer."

                ElseIf LastTeamToShow <= 48 Then

                    labSign.Text = "You are about to sign " & PlayerList.Item(Item).GetFirstName & " " & PlayerList.Item(Item).GetLastName & " to a one year contract worth $35,000. To sign this player, click the 'Sign Player' button or click 'Cancel' to cancel the offer."

                ElseIf LastTeamToShow > 48 Then

                    labSign.Text = "You are about to sign " & PlayerList.Item(Item).GetFirstName & " " & PlayerList.Item(Item).GetLastName & " to a one year contract worth $50,000. To sign this player, click the 'Sign Player' button or click 'Cancel' to cancel the offer."

                End If

                butSignFA.Enabled = True

            Else

                If LastTeamToShow <= 32 Then

                    labSign.Text = "You are about to sign " & PlayerList.Item(Item).GetFirstName & " " & PlayerList.Item(Item).GetLastName & " to a one year contract worth $" & Format(League.GetLeagueMin(PlayerList.Item(Item).GetExperience(1)), "0,000") & ". To sign this player, email your commissioner."

                ElseIf LastTeamToShow <= 48 Then

                    labSign.Text = "You are about to sign " & PlayerList.Item(Item).GetFirstName & " " & PlayerList.Item(Item).GetLastName & " to a one year contract worth $35,000. To sign this player, email your commissioner."

                ElseIf LastTeamToShow > 48 Then

                    labSign.Text = "You are about to sign " & PlayerList.Item(Item).GetFirstName & " " & PlayerList.Item(Item).GetLastName & " to a one year contract worth $50,000. To sign this player, email your commissioner."

                End If

                butSignFA.Enabled = False

            End If

            fraSignFA.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Attached to each column box by AddHandler in Form_Load. Column visibility is applied only
    ''' inside ShowPlayers, so ticking a box re-runs the whole player query.
    ''' </summary>
    Private Sub chkMainItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If AllFiltersOn = False Then

            Call ShowPlayers()

        End If

    End Sub

    ''' <summary>
    ''' Attached to each position box in Form_Load. A change alters which players pass the filter,
    ''' so the list is rebuilt.
    ''' </summary>
    Private Sub chkMainPosition_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If AllFiltersOn = False Then

            Call ShowPlayers()

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds cmbTeams for the chosen league entry, lists its teams sorted by display name, and
    ''' selects League.TeamLoaded when it is in the list. Index 0 lists teams 1..League.NumTeams,
    ''' index 1 lists teams 33..48, and each later index lists a block of eight. The selected value
    ''' is stored in League.LeagueLoaded, which the last branch uses to locate its block.
    ''' </summary>
    Private Sub cmbMainLeagues_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLeagues.SelectedIndexChanged

        Dim J As Short
        Dim X As Short
        ' Both arrays are used from index 1 up to 32, so the first branch needs League.NumTeams of
        ' at most 32. TempTeamID is swapped alongside Team so each ID stays with its name.
        Dim Team(32) As String
        Dim TempTeamID(32) As Short
        Dim TempTeam As String
        Dim TempTeamID2 As Short
        Dim tstart As Short
        Dim tend As Short
        Dim Counter As Short

        League.LeagueLoaded = cmbLeagues.SelectedValue

        TeamsList.Clear()
        ' DataSource is cleared first because a WinForms ComboBox does not allow Items.Clear while
        ' it is data-bound.
        cmbTeams.DataSource = Nothing
        cmbTeams.Items.Clear()

        If cmbLeagues.SelectedIndex = 0 Then

            For J = 1 To League.NumTeams

                'put in array
                Team(J) = TeamList.Item(J).GetCityName & " " & TeamList.Item(J).GetTeamName()
                TempTeamID(J) = TeamList.Item(J).TeamID

            Next J

            ' Bubble sort over the names: each of NumTeams passes compares neighbours
            ' 1..NumTeams-1 and swaps any pair that is out of order.
            For J = 1 To League.NumTeams

                For X = 1 To (League.NumTeams - 1)

                    If Team(X) > Team(X + 1) Then

                        'swap names
                        TempTeam = Team(X)
                        Team(X) = Team(X + 1)
                        Team(X + 1) = TempTeam

                        TempTeamID2 = TempTeamID(X)
                        TempTeamID(X) = TempTeamID(X + 1)
                        TempTeamID(X + 1) = TempTeamID2

                    End If

                Next X

            Next J

            'put in the combo box
            For J = 1 To League.NumTeams

                TempTeam = Team(J)

                TeamsList.Add(New ValueDescriptionPair(TempTeamID(J), TempTeam))

            Next J

            With cmbTeams

                .DisplayMember = "Description"
                .ValueMember = "Value"
                ' Binding changes the cmbTeams selection. Once Loaded is True, that runs the team
                ' handler, which refreshes the grid for the newly selected team.
                .DataSource = TeamsList

            End With

            ' Scans the bound list for the loaded team. When found, its index becomes the
            ' selection; otherwise the entry chosen by the binding stays selected.
            For J = 0 To (League.NumTeams - 1)

                If TeamsList(J).value = League.TeamLoaded Then

                    cmbTeams.SelectedIndex = J

                End If

            Next J

        ElseIf cmbLeagues.SelectedIndex = 1 Then

            ' Teams 33..48 fill slots 1..16 at team ID minus 32.
            For J = 33 To 48

                'put in array
                Team(J - 32) = TeamList.Item(J).GetCityName & " " & TeamList.Item(J).GetTeamName()
                TempTeamID(J - 32) = TeamList.Item(J).TeamID

            Next J


            ' The same bubble sort over a fixed 16 entries: 16 passes of 15 comparisons each.
            For X = 1 To 16

                For J = 1 To 15

                    If Team(J) > Team(J + 1) Then

                        'swap names
                        TempTeam = Team(J)
                        Team(J) = Team(J + 1)
                        Team(J + 1) = TempTeam

                        TempTeamID2 = TempTeamID(J)
                        TempTeamID(J) = TempTeamID(J + 1)
                        TempTeamID(J + 1) = TempTeamID2

                    End If

                Next J

            Next X

            'put in combo box
            For J = 1 To 16

                TempTeam = Team(J)

                TeamsList.Add(New ValueDescriptionPair(TempTeamID(J), TempTeam))

            Next J

            With cmbTeams

                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = TeamsList

            End With

            For J = 0 To 15

                If TeamsList(J).value = League.TeamLoaded Then

                    cmbTeams.SelectedIndex = J

                End If

            Next J

        Else

            Counter = 0

            ' Each later entry maps to a block of eight team IDs starting at 49. LeagueLoaded 3
            ' gives 49..56, 4 gives 57..64, and 11 gives 113..120.
            tstart = (League.LeagueLoaded - 3) * 8 + 49
            tend = tstart + 7
            For J = tstart To tend
                Counter = Counter + 1
                'put in array
                Team(Counter) = TeamList.Item(J).GetCityName & " " & TeamList.Item(J).GetTeamName()
                TempTeamID(Counter) = TeamList.Item(J).TeamID
            Next J


            ' Eight passes of seven comparisons sort the eight names.
            For X = 1 To 8

                For J = 1 To 7

                    If Team(J) > Team(J + 1) Then

                        'swap names
                        TempTeam = Team(J)
                        Team(J) = Team(J + 1)
                        Team(J + 1) = TempTeam

                        TempTeamID2 = TempTeamID(J)
                        TempTeamID(J) = TempTeamID(J + 1)
                        TempTeamID(J + 1) = TempTeamID2

                    End If

                Next J

            Next X

            'put in combo box
            For J = 1 To 8

                TempTeam = Team(J)

                TeamsList.Add(New ValueDescriptionPair(TempTeamID(J), TempTeam))

            Next J

            With cmbTeams

                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = TeamsList

            End With

            For J = 0 To 7

                If TeamsList(J).value = League.TeamLoaded Then

                    cmbTeams.SelectedIndex = J

                End If

            Next J

        End If
    End Sub

    ''' <summary>
    ''' Refreshes the logo, the cap label and the player list for the newly chosen team. The
    ''' SelectedValue check skips moments when the binding has no value.
    ''' </summary>
    Private Sub cmbMainTeams_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTeams.SelectedIndexChanged

        If Loaded = True And cmbTeams.SelectedValue <> Nothing Then

            LastTeamToShow = cmbTeams.SelectedValue
            Item = 0
            Call ShowTeam()
            Call ShowPlayers()

        End If

    End Sub

    ''' <summary>
    ''' The order of steps matters. The checkbox arrays and the grid must exist before the league
    ''' combo is bound, because binding and selecting it run the league handler. Loaded stays False
    ''' until both combos are filled, so the grid is first filled by the explicit calls at the end.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim J As Short

        Loaded = False

        Me.MdiParent = frmBackground
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/freeagents.res")
        ' The confirmation frame is centred horizontally on frmBackground and vertically on this
        ' form.
        fraSignFA.Left = frmBackground.Width / 2 - fraSignFA.Width / 2
        fraSignFA.Top = Me.Height / 2 - fraSignFA.Height / 2

        ' The loops below rely on indexes 1..5 of PosCtrls and 3..32 of ItemCtrls being filled.
        PosCtrls = DirectCast(getControlArray(Me, "chkPosition", ""), CheckBox())
        ItemCtrls = DirectCast(getControlArray(Me, "chkItem", ""), CheckBox())

        'setup arrays
        'positions
        For J = 1 To 5

            ' Handlers are attached at run time because the boxes are reached through arrays
            ' rather than declared Handles clauses.
            AddHandler PosCtrls(J).Click, AddressOf chkMainPosition_Click

        Next J

        'ratings
        For J = 3 To 32

            AddHandler ItemCtrls(J).Click, AddressOf chkMainItem_Click

        Next J

        AllFiltersOn = False

        'start with or
        CurrentGrid = 1

        Call SetupGrid()

        'fill combo box
        LeagueList.Clear()
        cmbLeagues.DataSource = Nothing
        cmbLeagues.Items.Clear()
        ' League entries 1 and 2 always appear, and entries 3..11 are added only when
        ' League.IgnoreForeign is False. The list therefore holds 2 or 11 entries, each at combo
        ' index value - 1.
        For J = 1 To 2
            LeagueList.Add(New ValueDescriptionPair(J, League.GetLeagueName(J)))
        Next J

        If League.IgnoreForeign = False Then
            For J = 3 To 11
                LeagueList.Add(New ValueDescriptionPair(J, League.GetConfName(J)))
            Next J
        End If

        With cmbLeagues

            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = LeagueList

        End With


        ' Selects the league entry of the user's team. Setting SelectedIndex runs the league
        ' handler, which fills cmbTeams and selects that team. Teams above 48 use
        ' GetEuroDivision(...) - 10 as the index.
        If League.TeamLoaded <= 32 Then
            cmbLeagues.SelectedIndex = 0
        ElseIf League.TeamLoaded <= 48 Then
            cmbLeagues.SelectedIndex = 1
        Else
            cmbLeagues.SelectedIndex = GetEuroDivision(League.TeamLoaded) - 10
        End If

        ' Loaded is set only now, so the ShowTeam and ShowPlayers calls below produce the first
        ' grid fill.
        Loaded = True
        LastTeamToShow = cmbTeams.SelectedValue
        Call ShowTeam()
        Call ShowPlayers()

        Me.Top = 133
        Me.Left = 3

    End Sub

    ''' <summary>
    ''' Switches the stat source between CurrentStatsList and DLeagueStatsList for teams up to 48.
    ''' Teams above 48 always use CurrentStatsList.
    ''' </summary>
    Private Sub chkDLStat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDLStat.CheckedChanged

        Call ShowPlayers()

    End Sub

    ''' <summary>
    ''' Builds the dtPlayers schema once, binds it through PlayersGridSource, and sets column
    ''' widths, the hidden columns and the state of the rating boxes. Column order has to match the
    ''' Rows.Add argument order in ShowPlayers and the indexes used by the click handlers (33 = pid)
    ''' and by the header sort.
    ''' </summary>
    Private Sub SetupGrid()

        Dim J As Short

        'setup players list
        Item = 0

        'setup base columns
        'exit sub if already setup
        If dtPlayers.Columns.Count > 0 Then Exit Sub
        ' Columns 0..32 are the visible ones. Stats are stored there as preformatted strings, so
        ' on their own they would sort as text.
        dtPlayers.Columns.Add("Pos", GetType(String))
        dtPlayers.Columns.Add("Player", GetType(String))
        dtPlayers.Columns.Add("HT", GetType(String))
        dtPlayers.Columns.Add("WT", GetType(Short))
        dtPlayers.Columns.Add("Age", GetType(Short))
        dtPlayers.Columns.Add("Exp", GetType(Short))
        dtPlayers.Columns.Add("FGI", GetType(Short))
        dtPlayers.Columns.Add("FGJ", GetType(Short))
        dtPlayers.Columns.Add("FT", GetType(Short))
        dtPlayers.Columns.Add("SCR", GetType(Short))
        dtPlayers.Columns.Add("PAS", GetType(Short))
        dtPlayers.Columns.Add("HDL", GetType(Short))
        dtPlayers.Columns.Add("ORB", GetType(Short))
        dtPlayers.Columns.Add("DRB", GetType(Short))
        dtPlayers.Columns.Add("DEF", GetType(Short))
        dtPlayers.Columns.Add("BLK", GetType(Short))
        dtPlayers.Columns.Add("STL", GetType(Short))
        dtPlayers.Columns.Add("DRFL", GetType(Short))
        dtPlayers.Columns.Add("DI", GetType(Short))
        dtPlayers.Columns.Add("IQ", GetType(Short))
        dtPlayers.Columns.Add("G", GetType(Short))
        dtPlayers.Columns.Add("GS", GetType(Short))
        dtPlayers.Columns.Add("MPG", GetType(String))
        dtPlayers.Columns.Add("PPG", GetType(String))
        dtPlayers.Columns.Add("APG", GetType(String))
        dtPlayers.Columns.Add("RPG", GetType(String))
        dtPlayers.Columns.Add("BPG", GetType(String))
        dtPlayers.Columns.Add("SPG", GetType(String))
        dtPlayers.Columns.Add("TOPG", GetType(String))
        dtPlayers.Columns.Add("FG%", GetType(String))
        dtPlayers.Columns.Add("3P%", GetType(String))
        dtPlayers.Columns.Add("FT%", GetType(String))
        dtPlayers.Columns.Add("LAST", GetType(String))

        ' Hidden columns 33..37: pid is the key read by the click handlers, dpos and dht are
        ' numeric sort keys for position and height, and lname sorts by surname.
        dtPlayers.Columns.Add("pid", GetType(Short))
        dtPlayers.Columns.Add("dpos", GetType(Short))
        dtPlayers.Columns.Add("dht", GetType(Short))
        dtPlayers.Columns.Add("cred", GetType(Short))
        dtPlayers.Columns.Add("lname", GetType(String))

        ' Hidden columns 38..47 hold the numeric values behind MPG..FT%, so a header click orders
        ' those stats by number rather than by text.
        dtPlayers.Columns.Add("dMPG", GetType(Double))
        dtPlayers.Columns.Add("dPPG", GetType(Double))
        dtPlayers.Columns.Add("dAPG", GetType(Double))
        dtPlayers.Columns.Add("dRPG", GetType(Double))
        dtPlayers.Columns.Add("dBPG", GetType(Double))
        dtPlayers.Columns.Add("dSPG", GetType(Double))
        dtPlayers.Columns.Add("dTOPG", GetType(Double))
        dtPlayers.Columns.Add("dFG%", GetType(Double))
        dtPlayers.Columns.Add("d3P%", GetType(Double))
        dtPlayers.Columns.Add("dFT%", GetType(Double))

        ' The grid columns are generated from dtPlayers here, so the index-based formatting below
        ' has to come after the binding.
        PlayersGridSource.DataSource = dtPlayers

        PlayersGrid.DataSource = PlayersGridSource

        'formatting the main columns
        PlayersGrid.Columns.Item(0).Width = 40
        PlayersGrid.Columns.Item(1).Width = 150
        PlayersGrid.Columns.Item(2).Width = 50
        PlayersGrid.Columns.Item(3).Width = 50

        For J = 4 To 31

            PlayersGrid.Columns.Item(J).Width = 40

        Next J

        PlayersGrid.Columns.Item(32).Width = 60

        'formatting the hidden columns
        For J = 33 To 47

            PlayersGrid.Columns.Item(J).Visible = False
            PlayersGrid.Columns.Item(J).Visible = False

        Next J

        'align column
        PlayersGrid.Columns.Item(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        PlayersGrid.Columns.Item(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        PlayersGrid.Columns.Item(32).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        PlayersGrid.Columns.Item(32).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        'hide ratings
        AllFiltersOn = True

        ' Rating boxes 7..20 drive columns 6..19 (FGI through IQ). When League.NoRatings is set
        ' they are unchecked and disabled, so neither the user nor the select-all button can show
        ' those columns.
        If League.NoRatings = False Then

            For J = 7 To 20

                ItemCtrls(J).Checked = True
                ItemCtrls(J).Enabled = True

            Next J

        Else

            For J = 7 To 20

                ItemCtrls(J).Checked = False
                ItemCtrls(J).Enabled = False

            Next J

        End If

        AllFiltersOn = False

    End Sub

    ''' <summary>
    ''' Shows the team's logo and cap status. The cap label is hidden for teams 33..48 and shows
    ''' CapStatus for the other tiers.
    ''' </summary>
    Public Sub ShowTeam()

        'display logo
        Dim OldLogo As Image = imgLogo.Image
        ' The logo path is the league logo folder followed by the team's logo path. When no file
        ' exists there, the picture is cleared.
        If fileExists(League.GetLogoPath() & TeamList.Item(LastTeamToShow).GetLogoPath) = True Then

            imgLogo.Image = Image.FromFile(League.GetLogoPath() & TeamList.Item(LastTeamToShow).GetLogoPath)

        Else

            imgLogo.Image = Nothing

        End If

        ' The previous image is disposed only after the new one is assigned, because
        ' Image.FromFile keeps its file open and holds resources until disposal.
        If OldLogo IsNot Nothing Then OldLogo.Dispose()

        'display salary
        If LastTeamToShow <= 32 Then

            labCap0.Text = "$" & Format(TeamList.Item(LastTeamToShow).CapStatus, "0,000")
            labCap0.Visible = True

        ElseIf LastTeamToShow <= 48 Then

            labCap0.Visible = False

        Else

            labCap0.Text = "$" & Format(TeamList.Item(LastTeamToShow).CapStatus, "0,000")
            labCap0.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Refills dtPlayers with the players the selected team may sign, applies the column boxes and
    ''' sorts by last name. Each tier makes a counting pass and then a fill pass with the same
    ''' filter. When no one passes, the table stays empty and column visibility is left unchanged.
    ''' The stats lists are indexed by the same J as PlayerList, so all three lists have to stay in
    ''' the same order.
    ''' </summary>
    Public Sub ShowPlayers()

        Dim J As Short
        Dim K As Short
        Dim L As Short
        Dim TempString As String
        Dim TempExp As Short
        ' Slots 1..12 of both arrays follow grid columns G..FT%. NewString holds the displayed
        ' text, DoubleVars holds the numbers for the hidden sort columns, and slot 0 is unused.
        Dim DoubleVars(12) As Double
        Dim NewString(12) As String

        ' Clear removes the rows but keeps the columns that SetupGrid built.
        dtPlayers.Clear()

        If LastTeamToShow <= 32 Then

            K = 0

            For J = 1 To PlayerList.Count

                ' Teams 1..32 see players who have no team or are on a 33..48 team and whose
                ' RightsHeld is 0. The player must also be country 1, have GetExperience(1) above
                ' 0, or have a DraftRound above 0.
                If PosCtrls(PlayerList.Item(J).Position).Checked = True And (PlayerList.Item(J).TeamID = 0 Or (PlayerList.Item(J).TeamID >= 33 And PlayerList.Item(J).TeamID <= 48)) And (PlayerList.Item(J).Country = 1 Or PlayerList.Item(J).GetExperience(1) > 0 Or PlayerList.Item(J).DraftRound > 0) And PlayerList.Item(J).RightsHeld = 0 Then

                    K = K + 1

                End If

            Next J

            If K > 0 Then
                K = 0

                For J = 1 To PlayerList.Count

                    If PosCtrls(PlayerList.Item(J).Position).Checked = True And (PlayerList.Item(J).TeamID = 0 Or (PlayerList.Item(J).TeamID >= 33 And PlayerList.Item(J).TeamID <= 48)) And (PlayerList.Item(J).Country = 1 Or PlayerList.Item(J).GetExperience(1) > 0 Or PlayerList.Item(J).DraftRound > 0) And PlayerList.Item(J).RightsHeld = 0 Then

                        K = K + 1

                        If chkDLStat.Checked = False Then

                            With CurrentStatsList.Item(J)

                                NewString(1) = .G
                                NewString(2) = .GS

                                DoubleVars(1) = .G
                                DoubleVars(2) = .GS

                                ' When the stat line has points but GetExperience(1) is 0, every
                                ' per-game and percentage field shows zero and the numeric sort
                                ' values are zeroed too. Example: PPG 8.5 with experience 0 shows
                                ' 0.0 and sorts as 0.
                                If .PPG > 0 And PlayerList.Item(.PlayerID).GetExperience(1) = 0 Then

                                    'DNP
                                    NewString(3) = "0.0"
                                    NewString(4) = "0.0"
                                    NewString(5) = "0.0"
                                    NewString(6) = "0.0"
                                    NewString(7) = "0.0"
                                    NewString(8) = "0.0"
                                    NewString(9) = "0.0"
                                    NewString(10) = ".000"
                                    NewString(11) = ".000"
                                    NewString(12) = ".000"

                                    For L = 3 To 12

                                        DoubleVars(L) = 0

                                    Next L

                                Else

                                    ' Per-game values show one decimal and percentages three. For
                                    ' example, 12.34 shows as 12.3 and 0.4567 as .457.
                                    NewString(3) = Format(.MPG, "0.0")
                                    NewString(4) = Format(.PPG, "0.0")
                                    NewString(5) = Format(.APG, "0.0")
                                    NewString(6) = Format(.RPG, "0.0")
                                    NewString(7) = Format(.BPG, "0.0")
                                    NewString(8) = Format(.SPG, "0.0")
                                    NewString(9) = Format(.TOPG, "0.0")
                                    NewString(10) = Format(.FGPct, ".000")
                                    NewString(11) = Format(.FG3PPct, ".000")
                                    NewString(12) = Format(.FTPct, ".000")

                                    DoubleVars(3) = .MPG
                                    DoubleVars(4) = .PPG
                                    DoubleVars(5) = .APG
                                    DoubleVars(6) = .RPG
                                    DoubleVars(7) = .BPG
                                    DoubleVars(8) = .SPG
                                    DoubleVars(9) = .TOPG
                                    DoubleVars(10) = .FGPct
                                    DoubleVars(11) = .FG3PPct
                                    DoubleVars(12) = .FTPct

                                End If

                            End With

                        Else

                            With DLeagueStatsList.Item(J)

                                NewString(1) = .G
                                NewString(2) = .GS

                                DoubleVars(1) = .G
                                DoubleVars(2) = .GS

                                If .PPG > 0 And PlayerList.Item(.PlayerID).GetExperience(1) = 0 Then

                                    'DNP
                                    NewString(3) = "0.0"
                                    NewString(4) = "0.0"
                                    NewString(5) = "0.0"
                                    NewString(6) = "0.0"
                                    NewString(7) = "0.0"
                                    NewString(8) = "0.0"
                                    NewString(9) = "0.0"
                                    NewString(10) = ".000"
                                    NewString(11) = ".000"
                                    NewString(12) = ".000"

                                    For L = 3 To 12

                                        DoubleVars(L) = 0

                                    Next L

                                Else

                                    NewString(3) = Format(.MPG, "0.0")
                                    NewString(4) = Format(.PPG, "0.0")
                                    NewString(5) = Format(.APG, "0.0")
                                    NewString(6) = Format(.RPG, "0.0")
                                    NewString(7) = Format(.BPG, "0.0")
                                    NewString(8) = Format(.SPG, "0.0")
                                    NewString(9) = Format(.TOPG, "0.0")
                                    NewString(10) = Format(.FGPct, ".000")
                                    NewString(11) = Format(.FG3PPct, ".000")
                                    NewString(12) = Format(.FTPct, ".000")

                                    DoubleVars(3) = .MPG
                                    DoubleVars(4) = .PPG
                                    DoubleVars(5) = .APG
                                    DoubleVars(6) = .RPG
                                    DoubleVars(7) = .BPG
                                    DoubleVars(8) = .SPG
                                    DoubleVars(9) = .TOPG
                                    DoubleVars(10) = .FGPct
                                    DoubleVars(11) = .FG3PPct
                                    DoubleVars(12) = .FTPct

                                End If

                            End With

                        End If

                        With PlayerList.Item(J)

                            TempExp = .GetExperience(1)
                            ' LAST shows the abbreviation of the player's last team when
                            ' LastTeamID is between 1 and 499; otherwise it shows N/A.
                            If (.LastTeamID > 0) And (.LastTeamID < 500) Then
                                TempString = TeamList.Item(.LastTeamID).GetTeamAbbrev()
                            Else
                                TempString = "N/A"
                            End If

                            'add to bs here
                            dtPlayers.Rows.Add(ConvertPosition(.Position), .GetFirstName & " " & .GetLastName(), .GetDisplayHeight(), .Weight, .Age, TempExp, .GetFGI(3), .GetFGJ(3), .GetFT(3), .GetScoring(3), .GetPassing(3), .GetHandling(3), .GetOReb(3), .GetDReb(3), .GetDefender(3), .GetBlock(3), .GetSteal(3), .GetDrawFoul(3), .GetDiscipline(3), .GetBballIQ(3), NewString(1), NewString(2), NewString(3), NewString(4), NewString(5), NewString(6), NewString(7), NewString(8), NewString(9), NewString(10), NewString(11), NewString(12), _
                                                  TempString, .PlayerID, .Position, .Height, .Credits, .GetLastName(), DoubleVars(3), DoubleVars(4), DoubleVars(5), DoubleVars(6), DoubleVars(7), DoubleVars(8), DoubleVars(9), DoubleVars(10), DoubleVars(11), DoubleVars(12))

                        End With

                    End If

                Next J
                ' now do the column visibility
                For J = 3 To 32
                    'hide ratings
                    If ItemCtrls(J).Checked = True Then
                        ' Only columns 2..31 are touched here. Pos, Player and LAST therefore stay
                        ' visible, and the key and sort columns stay hidden.
                        PlayersGrid.Columns.Item(J - 1).Visible = True
                    Else
                        PlayersGrid.Columns.Item(J - 1).Visible = False
                    End If
                Next J
                ' Rows start out sorted by the hidden surname column.
                PlayersGrid.Sort(PlayersGrid.Columns("lname"), System.ComponentModel.ListSortDirection.Ascending)

            End If

        ElseIf LastTeamToShow <= 48 Then

            K = 0

            For J = 1 To PlayerList.Count

                ' Teams 33..48 see only players who have no team, are country 1 and have
                ' RightsHeld 0. Unlike the 1..32 filter, players on other 33..48 teams are
                ' excluded.
                If PosCtrls(PlayerList.Item(J).Position).Checked = True And (PlayerList.Item(J).TeamID = 0 And PlayerList.Item(J).Country = 1) And PlayerList.Item(J).RightsHeld = 0 Then

                    K = K + 1

                End If

            Next J

            If K > 0 Then
                K = 0

                For J = 1 To PlayerList.Count

                    If PosCtrls(PlayerList.Item(J).Position).Checked = True And (PlayerList.Item(J).TeamID = 0 And PlayerList.Item(J).Country = 1) And PlayerList.Item(J).RightsHeld = 0 Then

                        K = K + 1

                        If chkDLStat.Checked = False Then

                            With CurrentStatsList.Item(J)

                                NewString(1) = .G
                                NewString(2) = .GS

                                If .PPG > 0 And PlayerList.Item(.PlayerID).GetExperience(1) = 0 Then

                                    'DNP
                                    NewString(3) = "0.0"
                                    NewString(4) = "0.0"
                                    NewString(5) = "0.0"
                                    NewString(6) = "0.0"
                                    NewString(7) = "0.0"
                                    NewString(8) = "0.0"
                                    NewString(9) = "0.0"
                                    NewString(10) = ".000"
                                    NewString(11) = ".000"
                                    NewString(12) = ".000"

                                Else

                                    NewString(3) = Format(.MPG, "0.0")
                                    NewString(4) = Format(.PPG, "0.0")
                                    NewString(5) = Format(.APG, "0.0")
                                    NewString(6) = Format(.RPG, "0.0")
                                    NewString(7) = Format(.BPG, "0.0")
                                    NewString(8) = Format(.SPG, "0.0")
                                    NewString(9) = Format(.TOPG, "0.0")
                                    NewString(10) = Format(.FGPct, ".000")
                                    NewString(11) = Format(.FG3PPct, ".000")
                                    NewString(12) = Format(.FTPct, ".000")

                                End If

                            End With

                        Else

                            With DLeagueStatsList.Item(J)

                                NewString(1) = .G
                                NewString(2) = .GS

                                If .PPG > 0 And PlayerList.Item(.PlayerID).GetExperience(1) = 0 Then

                                    'DNP
                                    NewString(3) = "0.0"
                                    NewString(4) = "0.0"
                                    NewString(5) = "0.0"
                                    NewString(6) = "0.0"
                                    NewString(7) = "0.0"
                                    NewString(8) = "0.0"
                                    NewString(9) = "0.0"
                                    NewString(10) = ".000"
                                    NewString(11) = ".000"
                                    NewString(12) = ".000"

                                Else

                                    NewString(3) = Format(.MPG, "0.0")
                                    NewString(4) = Format(.PPG, "0.0")
                                    NewString(5) = Format(.APG, "0.0")
                                    NewString(6) = Format(.RPG, "0.0")
                                    NewString(7) = Format(.BPG, "0.0")
                                    NewString(8) = Format(.SPG, "0.0")
                                    NewString(9) = Format(.TOPG, "0.0")
                                    NewString(10) = Format(.FGPct, ".000")
                                    NewString(11) = Format(.FG3PPct, ".000")
                                    NewString(12) = Format(.FTPct, ".000")

                                End If

                            End With

                        End If

                        ' Here the sort values are parsed from the formatted text, so they carry
                        ' its rounding. "12.3" gives 12.3, ".457" gives 0.457, and an empty string
                        ' gives 0.
                        For L = 3 To 12
                            If NewString(L) <> "" Then DoubleVars(L) = CDbl(NewString(L)) Else DoubleVars(L) = 0
                        Next L

                        With PlayerList.Item(J)

                            If LastTeamToShow <= 48 Then

                                TempExp = .GetExperience(1)

                            Else

                                TempExp = .GetExperience(2)

                            End If

                            ' LAST is always N/A for this tier.
                            TempString = "N/A"

                            'add to bs here
                            dtPlayers.Rows.Add(ConvertPosition(.Position), .GetFirstName & " " & .GetLastName(), .GetDisplayHeight(), .Weight, .Age, TempExp, .GetFGI(3), .GetFGJ(3), .GetFT(3), .GetScoring(3), .GetPassing(3), .GetHandling(3), .GetOReb(3), .GetDReb(3), .GetDefender(3), .GetBlock(3), .GetSteal(3), .GetDrawFoul(3), .GetDiscipline(3), .GetBballIQ(3), NewString(1), NewString(2), NewString(3), NewString(4), NewString(5), NewString(6), NewString(7), NewString(8), NewString(9), NewString(10), NewString(11), NewString(12), _
                                                  TempString, .PlayerID, .Position, .Height, .Credits, .GetLastName(), DoubleVars(3), DoubleVars(4), DoubleVars(5), DoubleVars(6), DoubleVars(7), DoubleVars(8), DoubleVars(9), DoubleVars(10), DoubleVars(11), DoubleVars(12))

                        End With

                    End If

                Next J
                ' now do the column visibility
                For J = 3 To 32
                    'hide ratings
                    If ItemCtrls(J).Checked = True Then
                        PlayersGrid.Columns.Item(J - 1).Visible = True
                    Else
                        PlayersGrid.Columns.Item(J - 1).Visible = False
                    End If
                Next J
                PlayersGrid.Sort(PlayersGrid.Columns("lname"), System.ComponentModel.ListSortDirection.Ascending)
            End If

        ElseIf LastTeamToShow > 48 Then

            K = 0

            For J = 1 To PlayerList.Count

                ' Teams above 48 see players with no team whose country matches the team's, plus
                ' country-1 players with Credits of at most 200. RightsHeld is not checked here,
                ' and stats always come from CurrentStatsList.
                If PosCtrls(PlayerList.Item(J).Position).Checked = True And (PlayerList.Item(J).TeamID = 0 And (PlayerList.Item(J).Country = TeamList.Item(LastTeamToShow).Country Or (PlayerList.Item(J).Country = 1 And PlayerList.Item(J).Credits <= 200))) Then

                    K = K + 1

                End If

            Next J

            If K > 0 Then
                K = 0

                For J = 1 To PlayerList.Count

                    If PosCtrls(PlayerList.Item(J).Position).Checked = True And (PlayerList.Item(J).TeamID = 0 And (PlayerList.Item(J).Country = TeamList.Item(LastTeamToShow).Country Or (PlayerList.Item(J).Country = 1 And PlayerList.Item(J).Credits <= 200))) Then

                        K = K + 1

                        'figure last stat
                        With CurrentStatsList.Item(J)

                            NewString(1) = .G
                            NewString(2) = .GS

                            ' The zero-stat case tests GetExperience(2), matching the experience
                            ' figure that this tier shows.
                            If .PPG > 0 And PlayerList.Item(.PlayerID).GetExperience(2) = 0 Then

                                'DNP
                                NewString(3) = "0.0"
                                NewString(4) = "0.0"
                                NewString(5) = "0.0"
                                NewString(6) = "0.0"
                                NewString(7) = "0.0"
                                NewString(8) = "0.0"
                                NewString(9) = "0.0"
                                NewString(10) = ".000"
                                NewString(11) = ".000"
                                NewString(12) = ".000"

                            Else

                                NewString(3) = Format(.MPG, "0.0")
                                NewString(4) = Format(.PPG, "0.0")
                                NewString(5) = Format(.APG, "0.0")
                                NewString(6) = Format(.RPG, "0.0")
                                NewString(7) = Format(.BPG, "0.0")
                                NewString(8) = Format(.SPG, "0.0")
                                NewString(9) = Format(.TOPG, "0.0")
                                NewString(10) = Format(.FGPct, ".000")
                                NewString(11) = Format(.FG3PPct, ".000")
                                NewString(12) = Format(.FTPct, ".000")

                            End If

                        End With

                        For L = 3 To 12
                            If NewString(L) <> "" Then DoubleVars(L) = CDbl(NewString(L)) Else DoubleVars(L) = 0
                        Next L

                        With PlayerList.Item(J)

                            TempExp = .GetExperience(2)
                            TempString = "N/A"

                            'add to bs here
                            dtPlayers.Rows.Add(ConvertPosition(.Position), .GetFirstName & " " & .GetLastName(), .GetDisplayHeight(), .Weight, .Age, TempExp, .GetFGI(3), .GetFGJ(3), .GetFT(3), .GetScoring(3), .GetPassing(3), .GetHandling(3), .GetOReb(3), .GetDReb(3), .GetDefender(3), .GetBlock(3), .GetSteal(3), .GetDrawFoul(3), .GetDiscipline(3), .GetBballIQ(3), NewString(1), NewString(2), NewString(3), NewString(4), NewString(5), NewString(6), NewString(7), NewString(8), NewString(9), NewString(10), NewString(11), NewString(12), _
                                                  TempString, .PlayerID, .Position, .Height, .Credits, .GetLastName(), DoubleVars(3), DoubleVars(4), DoubleVars(5), DoubleVars(6), DoubleVars(7), DoubleVars(8), DoubleVars(9), DoubleVars(10), DoubleVars(11), DoubleVars(12))

                        End With

                    End If

                Next J
                ' now do the column visibility
                For J = 3 To 32
                    'hide ratings
                    If ItemCtrls(J).Checked = True Then
                        PlayersGrid.Columns.Item(J - 1).Visible = True
                    Else
                        PlayersGrid.Columns.Item(J - 1).Visible = False
                    End If
                Next J
                PlayersGrid.Sort(PlayersGrid.Columns("lname"), System.ComponentModel.ListSortDirection.Ascending)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Stores the pid from hidden column 33 of the clicked row, so any cell selects the row's
    ''' player. Header clicks arrive with RowIndex -1 and are ignored.
    ''' </summary>
    Private Sub PlayersGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PlayersGrid.CellClick

        If e.RowIndex > -1 Then

            Item = PlayersGrid.Item(33, e.RowIndex).Value

        End If

    End Sub

    ''' <summary>
    ''' Zeroes PlayerOrder slots 1..1800 and then copies the pid of every grid row into slots
    ''' 1..RowCount, in the current sort order. The zeroing therefore covers at most 1800 rows. K is
    ''' the clicked row's 1-based position in that order, and it is passed to ShowCard together with
    ''' the card's txtPID.
    ''' </summary>
    Private Sub PlayersGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PlayersGrid.CellDoubleClick

        'show player card
        Dim J As Short
        Dim K As Short

        If e.RowIndex > -1 Then

            'update order
            For J = 1 To 1800

                PlayerOrder(J) = 0

            Next J

            For J = 1 To PlayersGrid.RowCount

                PlayerOrder(J) = PlayersGrid.Item(33, J - 1).Value

            Next J

            Call PlayNonLoopSound(True, "\audio\interface\beep.wav")

            K = e.RowIndex + 1

            'set and show card
            frmPlayerCard.txtPID.Text = PlayersGrid.Item(33, e.RowIndex).Value
            frmPlayerCard.Visible = False
            frmPlayerCard.FormatCard()
            frmPlayerCard.ShowCard(K, True)

        End If

    End Sub

    ''' <summary>
    ''' Headers 0, 1, 2 and 22..31 sort by their hidden numeric or surname keys, so position, name,
    ''' height and stats order by value rather than by text. Position and name sort ascending.
    ''' Height, the stats and every other column sort descending on their own values.
    ''' </summary>
    Private Sub PlayersGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles PlayersGrid.ColumnHeaderMouseClick
        If e.ColumnIndex = 0 Then
            PlayersGrid.Sort(PlayersGrid.Columns("dpos"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 1 Then
            PlayersGrid.Sort(PlayersGrid.Columns("lname"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 2 Then
            PlayersGrid.Sort(PlayersGrid.Columns("dht"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 22 Then
            PlayersGrid.Sort(PlayersGrid.Columns("dMPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 23 Then
            PlayersGrid.Sort(PlayersGrid.Columns("dPPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 24 Then
            PlayersGrid.Sort(PlayersGrid.Columns("dAPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 25 Then
            PlayersGrid.Sort(PlayersGrid.Columns("dRPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 26 Then
            PlayersGrid.Sort(PlayersGrid.Columns("dBPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 27 Then
            PlayersGrid.Sort(PlayersGrid.Columns("dSPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 28 Then
            PlayersGrid.Sort(PlayersGrid.Columns("dTOPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 29 Then
            PlayersGrid.Sort(PlayersGrid.Columns("dFG%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 30 Then
            PlayersGrid.Sort(PlayersGrid.Columns("d3P%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 31 Then
            PlayersGrid.Sort(PlayersGrid.Columns("dFT%"), System.ComponentModel.ListSortDirection.Descending)
        Else
            PlayersGrid.Sort(PlayersGrid.Columns(e.ColumnIndex), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub

End Class
