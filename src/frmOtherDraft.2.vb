Option Strict Off
Option Explicit On
Partial Public Class frmOtherDraft
    Inherits System.Windows.Forms.Form

    Private dod As Short
    Private doe As Short
    Private dog As Short
    Private doh As Short
    Private doi(33) As Short
    Private doj(33) As String
    Private dok(33) As String
    Private BA0AA(33, 12) As String
    Private CA0A1(33, 12) As String
    Dim dol(33) As Boolean
    Dim dom(1500) As ae
    Dim don(33) As ad
    Dim dop As Boolean
    Private doq As Short
    Dim dor() As PictureBox
    Dim dos() As Label
    Dim dot() As Label
    Dim dou() As Label
    Dim B00AA() As Label
    Dim C00A1() As Label
    Dim dov() As CheckBox
    Dim dow As New DataTable


    ''' <summary>
    ''' Sets up one of two draft modes, chosen by League.GameDate: 0 drafts from players on teams
    ''' 1-32, anything else drafts free agents among teams 33-48.
    ''' </summary>
    Private Sub frmOtherDraft_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        Me.BackgroundImage = Bitmap.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/otherdraft.res")
        ' Panels are centred horizontally on frmBackground's width but vertically on this form's
        ' height. For example, a 1024-wide background and a 400-wide panel give Left = 312.
        fraDraftInfo.Left = (frmBackground.Width / 2) - (fraDraftInfo.Width / 2)
        fraDraftInfo.Top = (Me.Height / 2) - (fraDraftInfo.Height / 2)
        fraSuggest.Left = (frmBackground.Width / 2) - (fraSuggest.Width / 2)
        fraSuggest.Top = (Me.Height / 2) - (fraSuggest.Height / 2)

        dor = CType(ControlArrayUtils.getControlArray(Me, "imgPickLogo", ""), PictureBox())
        dos = CType(ControlArrayUtils.getControlArray(Me, "labPick", ""), Label())
        dot = CType(ControlArrayUtils.getControlArray(Me, "labPickCollege", ""), Label())
        dou = CType(ControlArrayUtils.getControlArrayPanel(Me, fraDraftInfo, "labTeamOrder", ""), Label())
        B00AA = CType(ControlArrayUtils.getControlArray(Me, "labPlayer", ""), Label())
        C00A1 = CType(ControlArrayUtils.getControlArrayPanel(Me, fraSuggest, "labSuggested", ""), Label())
        dov = CType(ControlArrayUtils.getControlArray(Me, "chkPosition", ""), CheckBox())

        Dim nextSlot As Short
        Dim tempPlayer As ae
        Dim suggestIndex As Integer
        ' The suggestion labels and position checkboxes are used as slots 1 to 5, so any element 0
        ' in these arrays gets no handler.
        For suggestIndex = 1 To 5
            AddHandler C00A1(suggestIndex).Click, AddressOf labSuggested_Click
            AddHandler dov(suggestIndex).Click, AddressOf chkPosition_Click
        Next suggestIndex

        Dim orderIndex As Integer
        ' All 32 order labels get a click handler here, even though the first dog of them are
        ' disabled further down.
        For orderIndex = 1 To 32
            AddHandler dou(orderIndex).Click, AddressOf labTeamOrder_Click
        Next orderIndex

        Dim humanIndex As Integer
        ' Human flags are cleared for slots 1 to 33 before the team loop. In free-agent mode only
        ' slots 1 to 16 are refilled, so the rest stay False.
        For humanIndex = 1 To 33
            dol(humanIndex) = False
        Next humanIndex

        Array.Clear(dom, 0, dom.Length)
        Array.Clear(BA0AA, 0, BA0AA.Length)
        Array.Clear(CA0A1, 0, CA0A1.Length)

        'Used to find how many available players there are.
        doh = 0
        If League.GameDate = 0 Then
            ' dou holds the 32 order labels wired above, so League.NumTeams must not exceed 32 or
            ' the disabling loop below runs past the array.
            dog = League.NumTeams

            Dim countIndex As Integer
            For countIndex = 1 To PlayerList.Count()
                ' This filter must match the one in the player-loading loop, so that doh equals
                ' the number of dom slots actually filled.
                If PlayerList.Item(countIndex).TeamID <= 32 Then doh = doh + 1
            Next countIndex
            chkRegular.CheckState = System.Windows.Forms.CheckState.Checked
            chkSnaked.CheckState = System.Windows.Forms.CheckState.Unchecked
            butViewOrder.Enabled = True
            doq = 0
        Else
            ' Free-agent mode always works with exactly 16 teams, league IDs 33 to 48.
            dog = 16
            ' Every free agent is loaded below, so the count is simply the list size.
            doh = FAList.Count()
            chkRegular.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkSnaked.CheckState = System.Windows.Forms.CheckState.Checked
            butViewOrder.Enabled = False
            ' 32 is the same offset subtracted from team IDs 33-48 below, so team 33 lands in slot
            ' 1.
            doq = 32
        End If

        Dim teamOrderIndex As Integer
        For teamOrderIndex = 1 To dog
            dou(teamOrderIndex).Enabled = False
        Next teamOrderIndex

        If League.GameDate = 0 Then
            Dim teamIndex As Integer
            For teamIndex = 1 To League.NumTeams
                ' A team without a first coach gets defaults: pressure 5 with normal spending and
                ' patience.
                If TeamList.Item(teamIndex).GetCoachID(1) > 0 Then
                    don(teamIndex).DPressure = NonPlayerList.Item(TeamList.Item(teamIndex).GetCoachID(1)).DefIntesity
                    doj(teamIndex) = TeamList.Item(teamIndex).GetCityName & " " & TeamList.Item(teamIndex).GetTeamName
                    dok(teamIndex) = TeamList.Item(teamIndex).GetLogoPath
                    dol(teamIndex) = NonPlayerList.Item(TeamList.Item(teamIndex).GMID).IsHuman
                    ' Only values 1 to 5 are mapped. Any other value leaves Spend as it was in
                    ' that slot. The patience mapping below follows the same rule.
                    If TeamList.Item(teamIndex).OwnerSpend = 1 Then
                        don(teamIndex).Spend = "very low"
                    ElseIf TeamList.Item(teamIndex).OwnerSpend = 2 Then
                        don(teamIndex).Spend = "low"
                    ElseIf TeamList.Item(teamIndex).OwnerSpend = 3 Then
                        don(teamIndex).Spend = "normal"
                    ElseIf TeamList.Item(teamIndex).OwnerSpend = 4 Then
                        don(teamIndex).Spend = "high"
                    ElseIf TeamList.Item(teamIndex).OwnerSpend = 5 Then
                        don(teamIndex).Spend = "very high"
                    End If
                    If TeamList.Item(teamIndex).OwnerPatience = 1 Then
                        don(teamIndex).Patience = "very low"
                    ElseIf TeamList.Item(teamIndex).OwnerPatience = 2 Then
                        don(teamIndex).Patience = "low"
                    ElseIf TeamList.Item(teamIndex).OwnerPatience = 3 Then
                        don(teamIndex).Patience = "normal"
                    ElseIf TeamList.Item(teamIndex).OwnerPatience = 4 Then
                        don(teamIndex).Patience = "high"
                    ElseIf TeamList.Item(teamIndex).OwnerPatience = 5 Then
                        don(teamIndex).Patience = "very high"
                    End If
                Else
                    don(teamIndex).DPressure = 5
                    doj(teamIndex) = TeamList.Item(teamIndex).GetCityName & " " & TeamList.Item(teamIndex).GetTeamName
                    dok(teamIndex) = TeamList.Item(teamIndex).GetLogoPath
                    dol(teamIndex) = NonPlayerList.Item(TeamList.Item(teamIndex).GMID).IsHuman
                    don(teamIndex).Spend = "normal"
                    don(teamIndex).Patience = "normal"
                End If
            Next teamIndex
        Else
            Dim teamIndex As Integer
            For teamIndex = 33 To 48
                ' Team IDs 33-48 are stored in slots 1-16: team 33 goes to slot 1 and team 48 to
                ' slot 16.
                don(teamIndex - 32).DPressure = NonPlayerList.Item(TeamList.Item(teamIndex).GetCoachID(1)).DefIntesity
                doj(teamIndex - 32) = TeamList.Item(teamIndex).GetCityName & " " & TeamList.Item(teamIndex).GetTeamName
                dok(teamIndex - 32) = TeamList.Item(teamIndex).GetLogoPath
                dol(teamIndex - 32) = NonPlayerList.Item(TeamList.Item(teamIndex).GMID).IsHuman
                If TeamList.Item(teamIndex).OwnerSpend = 1 Then
                    don(teamIndex - 32).Spend = "very low"
                ElseIf TeamList.Item(teamIndex).OwnerSpend = 2 Then
                    don(teamIndex - 32).Spend = "low"
                ElseIf TeamList.Item(teamIndex).OwnerSpend = 3 Then
                    don(teamIndex - 32).Spend = "normal"
                ElseIf TeamList.Item(teamIndex).OwnerSpend = 4 Then
                    don(teamIndex - 32).Spend = "high"
                ElseIf TeamList.Item(teamIndex).OwnerSpend = 5 Then
                    don(teamIndex - 32).Spend = "very high"
                End If
                If TeamList.Item(teamIndex).OwnerPatience = 1 Then
                    don(teamIndex - 32).Patience = "very low"
                ElseIf TeamList.Item(teamIndex).OwnerPatience = 2 Then
                    don(teamIndex - 32).Patience = "low"
                ElseIf TeamList.Item(teamIndex).OwnerPatience = 3 Then
                    don(teamIndex - 32).Patience = "normal"
                ElseIf TeamList.Item(teamIndex).OwnerPatience = 4 Then
                    don(teamIndex - 32).Patience = "high"
                ElseIf TeamList.Item(teamIndex).OwnerPatience = 5 Then
                    don(teamIndex - 32).Patience = "very high"
                End If
            Next teamIndex
        End If

        ' Slots are 1-based. After loading, nextSlot is one past the last filled slot, so the
        ' player count is nextSlot - 1.
        nextSlot = 1
        If League.GameDate = 0 Then
            Dim playerIndex As Integer
            For playerIndex = 1 To PlayerList.Count()
                If PlayerList.Item(playerIndex).TeamID <= 32 Then
                    dom(nextSlot).PID = PlayerList.Item(playerIndex).PlayerID
                    dom(nextSlot).FirstName = PlayerList.Item(playerIndex).GetFirstName
                    dom(nextSlot).LastName = PlayerList.Item(playerIndex).GetLastName
                    dom(nextSlot).PositionNumber = PlayerList.Item(playerIndex).Position
                    dom(nextSlot).College = PlayerList.Item(playerIndex).GetCollege
                    ' Position numbers 1 to 5 map to PG, SG, SF, PF and C. Any other number leaves
                    ' Position unset for that slot.
                    If PlayerList.Item(playerIndex).Position = 1 Then
                        dom(nextSlot).Position = "PG"
                    ElseIf PlayerList.Item(playerIndex).Position = 2 Then
                        dom(nextSlot).Position = "SG"
                    ElseIf PlayerList.Item(playerIndex).Position = 3 Then
                        dom(nextSlot).Position = "SF"
                    ElseIf PlayerList.Item(playerIndex).Position = 4 Then
                        dom(nextSlot).Position = "PF"
                    ElseIf PlayerList.Item(playerIndex).Position = 5 Then
                        dom(nextSlot).Position = "C"
                    End If
                    dom(nextSlot).DepthPG = PlayerList.Item(playerIndex).DepthPG
                    dom(nextSlot).DepthSG = PlayerList.Item(playerIndex).DepthSG
                    dom(nextSlot).DepthSF = PlayerList.Item(playerIndex).DepthSF
                    dom(nextSlot).DepthPF = PlayerList.Item(playerIndex).DepthPF
                    dom(nextSlot).DepthC = PlayerList.Item(playerIndex).DepthC
                    dom(nextSlot).Age = PlayerList.Item(playerIndex).Age
                    dom(nextSlot).Experience = PlayerList.Item(playerIndex).GetExperience(1)
                    dom(nextSlot).JerseyNum = PlayerList.Item(playerIndex).JerseyNum
                    dom(nextSlot).DisplayHeight = PlayerList.Item(playerIndex).GetDisplayHeight
                    dom(nextSlot).Height = PlayerList.Item(playerIndex).Height
                    dom(nextSlot).Weight = PlayerList.Item(playerIndex).Weight
                    dom(nextSlot).FGI = PlayerList.Item(playerIndex).GetFGI(3)
                    dom(nextSlot).FT = PlayerList.Item(playerIndex).GetFT(3)
                    dom(nextSlot).FGJ = PlayerList.Item(playerIndex).GetFGJ(3)
                    dom(nextSlot).Scoring = PlayerList.Item(playerIndex).GetScoring(3)
                    dom(nextSlot).Passing = PlayerList.Item(playerIndex).GetPassing(3)
                    dom(nextSlot).Handling = PlayerList.Item(playerIndex).GetHandling(3)
                    dom(nextSlot).OReb = PlayerList.Item(playerIndex).GetOReb(3)
                    dom(nextSlot).DReb = PlayerList.Item(playerIndex).GetDReb(3)
                    dom(nextSlot).Block = PlayerList.Item(playerIndex).GetBlock(3)
                    dom(nextSlot).Steal = PlayerList.Item(playerIndex).GetSteal(3)
                    dom(nextSlot).Defender = PlayerList.Item(playerIndex).GetDefender(3)
                    dom(nextSlot).DrawFoul = PlayerList.Item(playerIndex).GetDrawFoul(3)
                    dom(nextSlot).Discipline = PlayerList.Item(playerIndex).GetDiscipline(3)
                    dom(nextSlot).IQ = PlayerList.Item(playerIndex).GetBballIQ(3)
                    dom(nextSlot).Contract = PlayerList.Item(playerIndex).GetContractYear(1)
                    dom(nextSlot).Credits = PlayerList.Item(playerIndex).Credits
                    dom(nextSlot).CoachCredits = PlayerList.Item(playerIndex).Credits
                    dom(nextSlot).Drafted = False
                    dom(nextSlot).Team = 0
                    nextSlot = nextSlot + 1
                End If
            Next playerIndex
        Else
            Dim agentIndex As Integer
            For agentIndex = 1 To FAList.Count()
                With PlayerList.Item(FAList.Item(agentIndex).PlayerID)
                    dom(nextSlot).PID = .PlayerID
                    dom(nextSlot).FirstName = .GetFirstName
                    dom(nextSlot).LastName = .GetLastName
                    dom(nextSlot).PositionNumber = .Position
                    dom(nextSlot).College = .GetCollege
                    If .Position = 1 Then
                        dom(nextSlot).Position = "PG"
                    ElseIf .Position = 2 Then
                        dom(nextSlot).Position = "SG"
                    ElseIf .Position = 3 Then
                        dom(nextSlot).Position = "SF"
                    ElseIf .Position = 4 Then
                        dom(nextSlot).Position = "PF"
                    ElseIf .Position = 5 Then
                        dom(nextSlot).Position = "C"
                    End If
                    dom(nextSlot).DepthPG = .DepthPG
                    dom(nextSlot).DepthSG = .DepthSG
                    dom(nextSlot).DepthSF = .DepthSF
                    dom(nextSlot).DepthPF = .DepthPF
                    dom(nextSlot).DepthC = .DepthC
                    dom(nextSlot).Age = .Age
                    dom(nextSlot).Experience = .GetExperience(1)
                    dom(nextSlot).JerseyNum = .JerseyNum
                    dom(nextSlot).DisplayHeight = .GetDisplayHeight
                    dom(nextSlot).Height = .Height
                    dom(nextSlot).Weight = .Weight
                    ' Hiding ratings only applies to free agents. In the other mode, ratings are
                    ' always copied.
                    If League.NoRatings = True Then
                        dom(nextSlot).FGI = 0
                        dom(nextSlot).FT = 0
                        dom(nextSlot).FGJ = 0
                        dom(nextSlot).Scoring = 0
                        dom(nextSlot).Passing = 0
                        dom(nextSlot).Handling = 0
                        dom(nextSlot).OReb = 0
                        dom(nextSlot).DReb = 0
                        dom(nextSlot).Block = 0
                        dom(nextSlot).Steal = 0
                        dom(nextSlot).Defender = 0
                        dom(nextSlot).DrawFoul = 0
                        dom(nextSlot).Discipline = 0
                        dom(nextSlot).IQ = 0
                    Else
                        dom(nextSlot).FGI = .GetFGI(3)
                        dom(nextSlot).FT = .GetFT(3)
                        dom(nextSlot).FGJ = .GetFGJ(3)
                        dom(nextSlot).Scoring = .GetScoring(3)
                        dom(nextSlot).Passing = .GetPassing(3)
                        dom(nextSlot).Handling = .GetHandling(3)
                        dom(nextSlot).OReb = .GetOReb(3)
                        dom(nextSlot).DReb = .GetDReb(3)
                        dom(nextSlot).Block = .GetBlock(3)
                        dom(nextSlot).Steal = .GetSteal(3)
                        dom(nextSlot).Defender = .GetDefender(3)
                        dom(nextSlot).DrawFoul = .GetDrawFoul(3)
                        dom(nextSlot).Discipline = .GetDiscipline(3)
                        dom(nextSlot).IQ = .GetBballIQ(3)
                    End If
                    ' Free agents carry no contract year, unlike the other mode, which copies
                    ' GetContractYear(1).
                    dom(nextSlot).Contract = 0
                    dom(nextSlot).Credits = .Credits
                    dom(nextSlot).CoachCredits = .Credits
                    dom(nextSlot).Drafted = False
                    dom(nextSlot).Team = 0
                    nextSlot = nextSlot + 1
                End With
            Next agentIndex
        End If

        Dim sortPass As Integer
        ' This bubble sort orders players by surname, ascending. It makes count passes over the
        ' adjacent pairs 1..count-1; for 3 players that is 3 passes over pairs (1,2) and (2,3).
        ' Equal surnames are never swapped, so their load order is kept. With no players, neither
        ' loop runs.
        For sortPass = 1 To nextSlot - 1
            Dim sortIndex As Integer
            For sortIndex = 1 To nextSlot - 2
                If dom(sortIndex).LastName > dom(sortIndex + 1).LastName Then
                    tempPlayer = dom(sortIndex)
                    dom(sortIndex) = dom(sortIndex + 1)
                    dom(sortIndex + 1) = tempPlayer
                End If
            Next sortIndex
        Next sortPass

        ' Column order matters, because widths and alignment below are set by index. Columns 0-20
        ' are shown. Columns 21-25 (posid, id, cred, lname, dht) carry lookup values beside each
        ' row. Adding, removing or reordering columns shifts every index used below.
        dow.Columns.Add("Pos", GetType(String))
        dow.Columns.Add("Name", GetType(String))
        dow.Columns.Add("College", GetType(String))
        dow.Columns.Add("Age", GetType(Short))
        dow.Columns.Add("Exp", GetType(Short))
        dow.Columns.Add("HT", GetType(String))
        dow.Columns.Add("WT", GetType(Short))
        dow.Columns.Add("FGI", GetType(Short))
        dow.Columns.Add("FGJ", GetType(Short))
        dow.Columns.Add("FT", GetType(Short))
        dow.Columns.Add("SCR", GetType(Short))
        dow.Columns.Add("PAS", GetType(Short))
        dow.Columns.Add("HDL", GetType(Short))
        dow.Columns.Add("ORB", GetType(Short))
        dow.Columns.Add("DRB", GetType(Short))
        dow.Columns.Add("DEF", GetType(Short))
        dow.Columns.Add("BLK", GetType(Short))
        dow.Columns.Add("STL", GetType(Short))
        dow.Columns.Add("DRFL", GetType(Short))
        dow.Columns.Add("DI", GetType(Short))
        dow.Columns.Add("IQ", GetType(Short))
        dow.Columns.Add("posid", GetType(Short))
        dow.Columns.Add("id", GetType(Integer))
        dow.Columns.Add("cred", GetType(Short))
        dow.Columns.Add("lname", GetType(String))
        dow.Columns.Add("dht", GetType(Short))

        DraftGridSource.DataSource = dow
        DraftGrid.DataSource = DraftGridSource
        DraftGrid.Columns(0).Width = 28
        DraftGrid.Columns(1).Width = 116
        DraftGrid.Columns(2).Width = 113
        DraftGrid.Columns(3).Width = 28
        DraftGrid.Columns(4).Width = 28
        DraftGrid.Columns(5).Width = 30
        Dim columnIndex As Integer
        ' Indexes 6 to 17 are WT through STL.
        For columnIndex = 6 To 17
            DraftGrid.Columns(columnIndex).Width = 28
        Next
        ' Indexes 18 to 20 are DRFL, DI and IQ.
        DraftGrid.Columns(18).Width = 32
        DraftGrid.Columns(19).Width = 23
        DraftGrid.Columns(20).Width = 23
        ' Indexes 21 to 25 are the lookup columns posid, id, cred, lname and dht.
        For columnIndex = 21 To 25
            DraftGrid.Columns(columnIndex).Visible = False
        Next
        ' Name and College are text, so they are left-aligned; the numeric columns keep the grid
        ' default.
        DraftGrid.Columns(1).HeaderCell.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(2).HeaderCell.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(1).CellTemplate.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(2).CellTemplate.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft


        ' These counters and the doi table are reset only after the players, teams and grid are
        ' fully set up, just before MakeRandomOrder and DraftListMake run.
        dod = 1
        doe = 0
        Dim pickTeamIndex As Integer
        For pickTeamIndex = 1 To 33
            doi(pickTeamIndex) = 0
        Next pickTeamIndex
        Dim pickIndex As Integer
        For pickIndex = 1 To 32
            ' A single space clears the pick labels for all 32 picks.
            dos(pickIndex).Text = " "
            dot(pickIndex).Text = " "
        Next pickIndex
        Dim rosterIndex As Integer
        For rosterIndex = 1 To 15
            ' Roster lines are numbered 1 to 15.
            B00AA(rosterIndex).Text = rosterIndex & "."
        Next rosterIndex

        ' MakeRandomOrder and DraftListMake are called last, after the player list is sorted and the grid columns exist.
        MakeRandomOrder()
        DraftListMake()

        ' The form is positioned only once loading has finished.
        Me.Top = 26
        Me.Left = 3
    End Sub

    Private Sub butCloseDraftOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCloseDraftOrder.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraDraftInfo.Visible = False
    End Sub
    Private Sub butCloseSuggest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCloseSuggest.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraSuggest.Visible = False
    End Sub
    ''' <summary>
    ''' Finishes the draft by computer. From this point every team's pick is made by MakeDraftPick, and the
    ''' pick buttons stay disabled for the rest of the draft.
    ''' </summary>
    Private Sub butCPUFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCPUFinish.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        dop = True
        txtCPUFinish.Text = "Yes"
        butCPUFinish.Enabled = False
        butCPUPick.Enabled = False
        butSkipPick.Enabled = False
        Dim teamIndex As Short
        ' Clearing the human flags for teams 1-32 means no team is left waiting for a human
        ' choice.
        For teamIndex = 1 To 32
            dol(teamIndex) = False
        Next
        ' The loop ends only when txtIsDraftGoing.Text becomes "No". Each pass calls MakeDraftPick once on
        ' the UI thread, so the form does not respond until the loop exits.
        Do Until txtIsDraftGoing.Text = "No"
            MakeDraftPick()
        Loop
    End Sub
    ''' <summary>
    ''' Makes a single computer pick, for the team currently on the clock.
    ''' </summary>
    Private Sub butCPUPick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCPUPick.Click
        Call MakeDraftPick()
    End Sub
End Class
