' Works out each season award winner for every league and, unless foreign leagues are ignored, for
' conferences 3 to 11, then shows a rotating featured-winner panel. On load the form fills the
' league combo box and calls LoadAwards, which opens the progress popup, calls SortPlayerLeaders
' for each award and group, and copies the top entries of PlayerListSorted into the ml award
' arrays. The load handler closes the popup once the work is done. AwardTimer then cycles the five
' winner panels into the _5 panel, and Continue saves, advances the date by one and closes the
' form.
Partial Public Class frmAwards
#Region "Variables"
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Counts timer ticks through a five-step cycle. It holds 0 between cycles, and the value after
    ''' each increment selects which source panel is shown.
    ''' </summary>
    Dim iFeaturedStep As Short
    ''' <summary>
    ''' Backing list of ValueDescriptionPair items bound to cmbLeague. It is cleared on every load,
    ''' so reopening the form never adds duplicate entries.
    ''' </summary>
    Dim cmbLeagueItems As New ArrayList
#End Region
#Region "Auto-Developed Code"
    Friend WithEvents labAPG2_0 As System.Windows.Forms.Label
    Friend WithEvents labPPG2_0 As System.Windows.Forms.Label
    Friend WithEvents labInfo2_0 As System.Windows.Forms.Label
    Friend WithEvents labTeamName2_0 As System.Windows.Forms.Label
    Friend WithEvents imgTeamLogo2_0 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlayer2_0 As System.Windows.Forms.PictureBox
#End Region
#Region "Timer"
    ''' <summary>
    ''' Each tick adds one to the step and copies panel _(step-1) into panel _5. For example, step 0
    ''' becomes 1 and _0 is shown; step 4 becomes 5 and _4 is shown, then the counter resets. The _5
    ''' panel is replaced every tick and cycles through the five panels in order.
    ''' </summary>
    Private Sub AwardTimer_Tick(ByVal e As System.Object, ByVal i As System.EventArgs) Handles AwardTimer.Tick
        iFeaturedStep = iFeaturedStep + 1
        If iFeaturedStep = 1 Then
            Me.labPlayerName2_5.Text = Me.labPlayerName2_0.Text
            Me.labTeamName2_5.Text = Me.labTeamName2_0.Text
            Me.labInfo2_5.Text = Me.labInfo2_0.Text
            Me.labPPG2_5.Text = Me.labPPG2_0.Text
            Me.labAPG2_5.Text = Me.labAPG2_0.Text
            Me.labRPG2_5.Text = Me.labRPG2_0.Text
            Me.labSPG2_5.Text = Me.labSPG2_0.Text
            Me.labBPG2_5.Text = Me.labBPG2_0.Text
            Me.imgPlayer2_5.Image = Me.imgPlayer2_0.Image
            Me.imgTeamLogo2_5.Image = Me.imgTeamLogo2_0.Image
        ElseIf iFeaturedStep = 2 Then
            Me.labPlayerName2_5.Text = Me.labPlayerName2_1.Text
            Me.labTeamName2_5.Text = Me.labTeamName2_1.Text
            Me.labInfo2_5.Text = Me.labInfo2_1.Text
            Me.labPPG2_5.Text = Me.labPPG2_1.Text
            Me.labAPG2_5.Text = Me.labAPG2_1.Text
            Me.labRPG2_5.Text = Me.labRPG2_1.Text
            Me.labSPG2_5.Text = Me.labSPG2_1.Text
            Me.labBPG2_5.Text = Me.labBPG2_1.Text
            Me.imgPlayer2_5.Image = Me.imgPlayer2_1.Image
            Me.imgTeamLogo2_5.Image = Me.imgTeamLogo2_1.Image
        ElseIf iFeaturedStep = 3 Then
            Me.labPlayerName2_5.Text = Me.labPlayerName2_2.Text
            Me.labTeamName2_5.Text = Me.labTeamName2_2.Text
            Me.labInfo2_5.Text = Me.labInfo2_2.Text
            Me.labPPG2_5.Text = Me.labPPG2_2.Text
            Me.labAPG2_5.Text = Me.labAPG2_2.Text
            Me.labRPG2_5.Text = Me.labRPG2_2.Text
            Me.labSPG2_5.Text = Me.labSPG2_2.Text
            Me.labBPG2_5.Text = Me.labBPG2_2.Text
            Me.imgPlayer2_5.Image = Me.imgPlayer2_2.Image
            Me.imgTeamLogo2_5.Image = Me.imgTeamLogo2_2.Image
        ElseIf iFeaturedStep = 4 Then
            Me.labPlayerName2_5.Text = Me.labPlayerName2_3.Text
            Me.labTeamName2_5.Text = Me.labTeamName2_3.Text
            Me.labInfo2_5.Text = Me.labInfo2_3.Text
            Me.labPPG2_5.Text = Me.labPPG2_3.Text
            Me.labAPG2_5.Text = Me.labAPG2_3.Text
            Me.labRPG2_5.Text = Me.labRPG2_3.Text
            Me.labSPG2_5.Text = Me.labSPG2_3.Text
            Me.labBPG2_5.Text = Me.labBPG2_3.Text
            Me.imgPlayer2_5.Image = Me.imgPlayer2_3.Image
            Me.imgTeamLogo2_5.Image = Me.imgTeamLogo2_3.Image
        ElseIf iFeaturedStep = 5 Then
            Me.labPlayerName2_5.Text = Me.labPlayerName2_4.Text
            Me.labTeamName2_5.Text = Me.labTeamName2_4.Text
            Me.labInfo2_5.Text = Me.labInfo2_4.Text
            Me.labPPG2_5.Text = Me.labPPG2_4.Text
            Me.labAPG2_5.Text = Me.labAPG2_4.Text
            Me.labRPG2_5.Text = Me.labRPG2_4.Text
            Me.labSPG2_5.Text = Me.labSPG2_4.Text
            Me.labBPG2_5.Text = Me.labBPG2_4.Text
            Me.imgPlayer2_5.Image = Me.imgPlayer2_4.Image
            Me.imgTeamLogo2_5.Image = Me.imgTeamLogo2_4.Image
        End If
        ' Wrapping to 0 after the fifth copy makes the next tick show panel _0 again. The >= test
        ' also resets a value above 5, which would match no branch.
        If iFeaturedStep >= 5 Then iFeaturedStep = 0
    End Sub
#End Region
#Region "Form load/close"
    ''' <summary>
    ''' The order matters here: the combo box is bound before the awards are computed. cmbAward's
    ''' selection is set only after LoadAwards has filled the award arrays, and the popup that
    ''' LoadAwards opened is closed last.
    ''' </summary>
    Private Sub frmAwards_Load(ByVal e As System.Object, ByVal i As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        Me.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/awards.res")
        cmbLeagueItems.Clear()
        ' The DataSource is detached before Items.Clear, because WinForms does not allow changes
        ' to Items while a data source is bound.
        cmbLeague.DataSource = Nothing
        cmbLeague.Items.Clear()
        Dim x As Short
        ' Leagues 1 and 2 are stored with their own number as the value.
        For x = 1 To 2
            cmbLeagueItems.Add(New ValueDescriptionPair(x, League.GetLeagueName(x)))
        Next x
        If League.IgnoreForeign = False Then
            For x = 3 To 11
                ' Conferences are stored with the value x + 9, so conference 3 becomes 12 and
                ' conference 11 becomes 20. This keeps their values apart from the league values 1
                ' and 2.
                cmbLeagueItems.Add(New ValueDescriptionPair(x + 9, League.GetConfName(x)))
            Next
        End If
        With cmbLeague
            .DisplayMember = "Description"
            .ValueMember = "Value"
            ' DisplayMember and ValueMember are set before DataSource, so the combo box binds with
            ' the right properties from the first item.
            .DataSource = cmbLeagueItems
        End With
        cmbLeague.SelectedIndex = 0
        LoadAwards()
        cmbAward.SelectedIndex = 0
        frmPopup.Close()
        ' Puts the form at a fixed spot inside the MDI background.
        Me.Top = 133
        Me.Left = 3
    End Sub
    Private Sub butContinue_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butContinue.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Awards are saved before the date advances and the form closes.
        SaveData()
        ' The date advances only after SaveData, so the saved awards belong to the season just
        ' shown.
        Call AdvanceDate(1)
        Me.Close()
    End Sub
#End Region
#Region "Load/create award briefings"
    ''' <summary>
    ''' d is the number of groups to award: 11 when foreign leagues count, otherwise 2. The progress
    ''' total is d * 6 + 2. That covers six per-group loops (MVP, DPOY, Sixth Man, Coach,
    ''' All-League, All-Defense), plus one step for ROY and one for the rookie teams. With d = 2 the
    ''' bar expects 14 increments. After each SortPlayerLeaders call, PlayerListSorted(1) is taken
    ''' as that group's winner.
    ''' </summary>
    Private Sub LoadAwards()
        Dim d As Short, x As Short
        If League.IgnoreForeign = False Then : d = 11
        Else : d = 2
        End If
        With frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
            iProgress = ((d * 6) + 2)
            iIncrements = 0
        End With
        ' Yields to the message loop so the popup can paint before the long sorts begin.
        PSDoevents()
        frmPopup.labMessage.Text = "Preparing Awards..."
        For x = 1 To d
            SortPlayerLeaders("MVP", x)
            mlMVP(x) = PlayerListSorted(1)
            iIncrements = iIncrements + 1
            frmPopup.MoveBar()
        Next x
        For x = 1 To d
            SortPlayerLeaders("DPOY", x)
            mlDPOY(x) = PlayerListSorted(1)
            iIncrements = iIncrements + 1
            frmPopup.MoveBar()
        Next x
        ' Rookie of the Year is computed only for group 1, so mlROY is a single value and not an
        ' array.
        SortPlayerLeaders("ROY", 1)
        mlROY = PlayerListSorted(1)
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
        For x = 1 To d
            SortPlayerLeaders("SixthMan", x)
            mlSmanOY(x) = PlayerListSorted(1)
            iIncrements = iIncrements + 1
            frmPopup.MoveBar()
        Next
        For x = 1 To d
            SortPlayerLeaders("Coach", x)
            mlCoY(x) = PlayerListSorted(1)
            iIncrements = iIncrements + 1
            frmPopup.MoveBar()
        Next
        ' For each of the five positions (1 PG to 5 C), this fills the first and second All-League
        ' teams per group. The third team is filled only for group 1. Each group counts as one
        ' progress step, even though it runs five sorts.
        For x = 1 To d
            SortPlayerLeaders("AllLeaguePG", x)
            mlAllLeague1(1, x) = PlayerListSorted(1)
            mlAllLeague2(1, x) = PlayerListSorted(2)
            If x = 1 Then mlAllLeague3(1) = PlayerListSorted(3)
            SortPlayerLeaders("AllLeagueSG", x)
            mlAllLeague1(2, x) = PlayerListSorted(1)
            mlAllLeague2(2, x) = PlayerListSorted(2)
            If x = 1 Then mlAllLeague3(2) = PlayerListSorted(3)
            SortPlayerLeaders("AllLeagueSF", x)
            mlAllLeague1(3, x) = PlayerListSorted(1)
            mlAllLeague2(3, x) = PlayerListSorted(2)
            If x = 1 Then mlAllLeague3(3) = PlayerListSorted(3)
            SortPlayerLeaders("AllLeaguePF", x)
            mlAllLeague1(4, x) = PlayerListSorted(1)
            mlAllLeague2(4, x) = PlayerListSorted(2)
            If x = 1 Then mlAllLeague3(4) = PlayerListSorted(3)
            SortPlayerLeaders("AllLeagueC", x)
            mlAllLeague1(5, x) = PlayerListSorted(1)
            mlAllLeague2(5, x) = PlayerListSorted(2)
            If x = 1 Then mlAllLeague3(5) = PlayerListSorted(3)
            iIncrements = iIncrements + 1
            frmPopup.MoveBar()
        Next
        ' Same layout as All-League, but with only a first and a second All-Defense team per
        ' group.
        For x = 1 To d
            SortPlayerLeaders("DefLeaguePG", x)
            mlAllDefense1(1, x) = PlayerListSorted(1)
            mlAllDefense2(1, x) = PlayerListSorted(2)
            SortPlayerLeaders("DefLeagueSG", x)
            mlAllDefense1(2, x) = PlayerListSorted(1)
            mlAllDefense2(2, x) = PlayerListSorted(2)
            SortPlayerLeaders("DefLeagueSF", x)
            mlAllDefense1(3, x) = PlayerListSorted(1)
            mlAllDefense2(3, x) = PlayerListSorted(2)
            SortPlayerLeaders("DefLeaguePF", x)
            mlAllDefense1(4, x) = PlayerListSorted(1)
            mlAllDefense2(4, x) = PlayerListSorted(2)
            SortPlayerLeaders("DefLeagueC", x)
            mlAllDefense1(5, x) = PlayerListSorted(1)
            mlAllDefense2(5, x) = PlayerListSorted(2)
            iIncrements = iIncrements + 1
            frmPopup.MoveBar()
        Next
        ' Rookie teams are built only for group 1, from the top two of each position sort.
        SortPlayerLeaders("RookieLeaguePG", 1)
        mlAllRookie1(1) = PlayerListSorted(1)
        mlAllRookie2(1) = PlayerListSorted(2)
        SortPlayerLeaders("RookieLeagueSG", 1)
        mlAllRookie1(2) = PlayerListSorted(1)
        mlAllRookie2(2) = PlayerListSorted(2)
        SortPlayerLeaders("RookieLeagueSF", 1)
        mlAllRookie1(3) = PlayerListSorted(1)
        mlAllRookie2(3) = PlayerListSorted(2)
        SortPlayerLeaders("RookieLeaguePF", 1)
        mlAllRookie1(4) = PlayerListSorted(1)
        mlAllRookie2(4) = PlayerListSorted(2)
        SortPlayerLeaders("RookieLeagueC", 1)
        mlAllRookie1(5) = PlayerListSorted(1)
        mlAllRookie2(5) = PlayerListSorted(2)
        Dim bPlaysPosition As Boolean, bAlreadyPicked As Boolean, f As Short, g As Short
        ' For any rookie slot still 0 after sorting, this scans PlayerList in order and takes the
        ' first qualifying player. That player must have GetExperience(1) = 0, a primary Position
        ' of x or the matching depth flag, a TeamID from 1 to League.NumTeams, and no place yet on
        ' either rookie team. If no one qualifies, the slot stays 0.
        For x = 1 To 5
            If mlAllRookie1(x) = 0 Then
                For f = 1 To PlayerList.Count
                    bPlaysPosition = False
                    ' x follows the same position order as the sorts: 1 PG, 2 SG, 3 SF, 4 PF, 5 C.
                    ' A player counts for a slot through either this depth flag or his primary
                    ' Position.
                    If x = 1 And PlayerList.Item(f).DepthPG = True Then : bPlaysPosition = True
                    ElseIf x = 2 And PlayerList.Item(f).DepthSG = True Then : bPlaysPosition = True
                    ElseIf x = 3 And PlayerList.Item(f).DepthSF = True Then : bPlaysPosition = True
                    ElseIf x = 4 And PlayerList.Item(f).DepthPF = True Then : bPlaysPosition = True
                    ElseIf x = 5 And PlayerList.Item(f).DepthC = True Then : bPlaysPosition = True
                    End If
                    bAlreadyPicked = False
                    ' bAlreadyPicked marks a player already on either rookie team, so one player never fills
                    ' two slots.
                    For g = 1 To 5
                        If mlAllRookie1(g) = PlayerList.Item(f).PlayerID Then : bAlreadyPicked = True
                        ElseIf mlAllRookie2(g) = PlayerList.Item(f).PlayerID Then : bAlreadyPicked = True
                        End If
                    Next g
                    If PlayerList.Item(f).GetExperience(1) = 0 And (PlayerList.Item(f).Position = x Or bPlaysPosition = True) And bAlreadyPicked = False And PlayerList.Item(f).TeamID > 0 And PlayerList.Item(f).TeamID <= League.NumTeams Then
                        mlAllRookie1(x) = PlayerList.Item(f).PlayerID
                        ' Setting f to Count makes Next f step past the end, so the first match
                        ' ends the scan.
                        f = PlayerList.Count
                    End If
                Next f
            End If
            ' This runs after the first-team fill for the same x, so that pick is already in mlAllRookie1
            ' and is skipped here.
            If mlAllRookie2(x) = 0 Then
                For f = 1 To PlayerList.Count
                    bPlaysPosition = False
                    If x = 1 And PlayerList.Item(f).DepthPG = True Then : bPlaysPosition = True
                    ElseIf x = 2 And PlayerList.Item(f).DepthSG = True Then : bPlaysPosition = True
                    ElseIf x = 3 And PlayerList.Item(f).DepthSF = True Then : bPlaysPosition = True
                    ElseIf x = 4 And PlayerList.Item(f).DepthPF = True Then : bPlaysPosition = True
                    ElseIf x = 5 And PlayerList.Item(f).DepthC = True Then : bPlaysPosition = True
                    End If
                    bAlreadyPicked = False
                    For g = 1 To 5
                        If mlAllRookie1(g) = PlayerList.Item(f).PlayerID Then : bAlreadyPicked = True
                        ElseIf mlAllRookie2(g) = PlayerList.Item(f).PlayerID Then : bAlreadyPicked = True
                        End If
                    Next g
                    ' Same test as the first-team fill. Because the first-team pick is now in
                    ' mlAllRookie1, it fails the already-picked check here.
                    If PlayerList.Item(f).GetExperience(1) = 0 And (PlayerList.Item(f).Position = x Or bPlaysPosition = True) And bAlreadyPicked = False And PlayerList.Item(f).TeamID > 0 And PlayerList.Item(f).TeamID <= League.NumTeams Then
                        mlAllRookie2(x) = PlayerList.Item(f).PlayerID
                        f = PlayerList.Count
                    End If
                Next f
            End If
        Next x
        ' This final step brings iIncrements up to the iProgress total set at the start.
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
    End Sub
#End Region
End Class
