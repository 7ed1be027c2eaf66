''' <summary>
''' Presents a login list of the league's human-controlled non-players plus a Commissioner's Office
''' entry, and on Continue sets League.TeamLoaded from the chosen entry and unlocks the top bar. The
''' Load handler collects the human non-players, sorts them by full name and binds them to cmbUsers,
''' so SelectedValue is a NonPlayerID, or 0 for the commissioner. Choosing an entry enables Continue
''' and copies the value into UserLoaded. In a multiplayer league Continue also compares txtPassword
''' with that non-player's password, or with the league password for the commissioner; otherwise the
''' password box is disabled and never checked.
''' </summary>
Public Class frmLoadLeague
    ''' <summary>
    ''' Bound to cmbUsers as its DataSource; each ValueDescriptionPair carries a NonPlayerID, or 0
    ''' for the commissioner, as Value and a display name as Description.
    ''' </summary>
    Private ValuePairList As New ArrayList

    Private Sub butContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butContinue.Click
        ' Demo builds refuse multiplayer leagues and any league whose SeasonID is not 2010 before
        ' any user is considered.
        If (IsDemo = True) Then
            If League.IsMPLeague Then
                MsgBox("Multiplayer Leagues cannot be loaded with the demo version")
                Exit Sub
            ElseIf League.SeasonID <> 2010 Then
                MsgBox("You cannot load a non-demo league with the demo")
                Exit Sub
            End If
        End If
        ' A positive value is the selected NonPlayerID and is passed straight to
        ' NonPlayerList.Item; 0 is the Commissioner's Office entry appended last in the Load
        ' handler.
        If (cmbUsers.SelectedValue > 0) Then
            If (League.IsMPLeague = False) Then
                ' A non-player whose TeamID is 0 or less loads with TeamLoaded -1, kept apart from
                ' the commissioner's 0.
                If (NonPlayerList.Item(cmbUsers.SelectedValue).TeamID > 0) Then
                    League.TeamLoaded = NonPlayerList.Item(cmbUsers.SelectedValue).TeamID
                Else
                    League.TeamLoaded = -1
                End If
                frmTopBar.LoadUser()
                Me.Close()
            ElseIf (txtPassword.Text = NonPlayerList.Item(cmbUsers.SelectedValue).GetNPPassword) Then
                If (NonPlayerList.Item(cmbUsers.SelectedValue).TeamID > 0) Then
                    League.TeamLoaded = NonPlayerList.Item(cmbUsers.SelectedValue).TeamID
                Else
                    League.TeamLoaded = -1
                End If
                frmTopBar.LoadUser()
                Me.Close()
            Else
                MsgBox("The password entered is incorrect!")
                Exit Sub
            End If
        ElseIf (cmbUsers.SelectedValue = 0) Then
            If (League.IsMPLeague = False) Then
                League.TeamLoaded = 0
                frmTopBar.LoadUser()
                Me.Close()
            ElseIf (txtPassword.Text = League.GetLeaguePassword) Then
                League.TeamLoaded = 0
                frmTopBar.LoadUser()
                Me.Close()
            Else
                MsgBox("The password entered is incorrect!")
                Exit Sub
            End If
        Else
            MsgBox("You need to select a valid user!")
            Exit Sub
        End If
        ' Reached only after a successful login, since each failing branch exits first; it
        ' switches the top bar to its in-league background and shows the league buttons.
        With frmTopBar
            .BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/topbar2.res")
            .butCreate.Enabled = True
            .butLoad.Enabled = True
            .butSave.Enabled = True
            .butDelete.Enabled = True
            .butOptions.Enabled = True
            .cmbUser.Visible = True
            .butClipboard.Visible = True
            .labCurrentDate.Visible = True
            .butAdvance.Visible = True
            .butAction.Visible = True
            .butPlaySim.Visible = True
            .butOffice.Visible = True
            .butStaff.Visible = True
            .butRoster.Visible = True
            .butSchedule.Visible = True
            .butTeamInfo.Visible = True
            .butTeamHistory.Visible = True
            .butStandings.Visible = True
            .butLeaders.Visible = True
            .butNews.Visible = True
            .butLeagueFinances.Visible = True
            .butAlmanac.Visible = True
            .butSearch.Visible = True
        End With
    End Sub
    Private Sub cmbUsers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUsers.SelectedIndexChanged
        butContinue.Enabled = True
        ' UserLoaded changes on every selection, before Continue has checked any password.
        UserLoaded = cmbUsers.SelectedValue
    End Sub

    Private Sub frmLoadLeague_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim iCount, iIndex, x, iFirstNonHinIndex, iTopLoop, iBottomLoop As Int16
        Dim tmpHVal As String
        Dim tmpIVal As Int16
        ' Sized to NonPlayerList.Count and filled from index 1, so there is room even when every
        ' non-player is human.
        Dim HVal(NonPlayerList.Count) As String
        Dim IVal(NonPlayerList.Count) As Int16

        Me.MdiParent = frmBackground
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/login.res")

        iCount = 0
        ' The password box is usable only in multiplayer leagues, the only case where Continue
        ' checks it.
        If (League.IsMPLeague = True) Then
            txtPassword.Enabled = True
        Else
            txtPassword.Enabled = False
        End If
        For iIndex = 1 To NonPlayerList.Count
            If (NonPlayerList.Item(iIndex).IsHuman = True) Then
                iCount = iCount + 1
                HVal(iCount) = NonPlayerList.Item(iIndex).GetFirstName & " " & NonPlayerList.Item(iIndex).GetLastName
                IVal(iCount) = NonPlayerList.Item(iIndex).NonPlayerID
            End If
        Next iIndex
        'Now lets do an alphabetical sort
        'First by name
        For iTopLoop = 1 To iCount
            ' Bubble sort on names with string comparison, swapping IVal alongside so each ID
            ' stays with its name; for example ("Zed Ray", "Amy Lo") becomes ("Amy Lo", "Zed Ray")
            ' with their two IDs exchanged as well.
            For iBottomLoop = 1 To iCount - 1
                If (HVal(iBottomLoop) > HVal(iBottomLoop + 1)) Then
                    tmpHVal = HVal(iBottomLoop)
                    HVal(iBottomLoop) = HVal(iBottomLoop + 1)
                    HVal(iBottomLoop + 1) = tmpHVal
                    'And by Non Player Index!
                    tmpIVal = IVal(iBottomLoop)
                    IVal(iBottomLoop) = IVal(iBottomLoop + 1)
                    IVal(iBottomLoop + 1) = tmpIVal
                End If
            Next iBottomLoop
        Next iTopLoop
        cmbUsers.Items.Clear()
        For iIndex = 1 To iCount
            ValuePairList.Add(New ValueDescriptionPair(IVal(iIndex), HVal(iIndex)))
        Next
        ' Added after the sorted names, so Commissioner's Office always sits at the end of the
        ' list with value 0.
        ValuePairList.Add(New ValueDescriptionPair(0, "Commissioner's Office"))
        With cmbUsers
            ' DisplayMember and ValueMember are set before DataSource, so the list shows
            ' Description and SelectedValue returns Value.
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = ValuePairList
        End With

        Me.Top = 26
        Me.Left = 3
    End Sub
End Class
