' Runs the staff office form for the currently loaded team and handles coach actions: naming
' yourself head coach, demoting a coach one slot, entering a salary and extending a contract. Load
' gathers the numbered controls into arrays, wires their handlers, fills the league combo and
' builds the grid's table before ShowGM runs. Demotion takes two steps: butDemote_Click stores the
' slot in DemoteSlot and the outcome in CantDemote and opens fraDemote, then butDemoteOK_Click
' applies the move from those fields. NewSalary and SelectedCoachID carry the chosen salary and
' coach to the confirm handlers. In a multiplayer league with a user loaded, confirm buttons are
' disabled or the user is sent to the commissioner.
Option Strict Off
Option Explicit On

Partial Public Class frmStaff
	Inherits Form

    ''' <summary>
    ''' Per-slot buttons numbered 0 to 3. butDemote_Click finds the clicked slot by comparing the
    ''' sender's Name with the entries of butMoveDown, so each name must stay unique.
    ''' </summary>
    Friend WithEvents butDemote0 As System.Windows.Forms.Button
    Friend WithEvents butFire0 As System.Windows.Forms.Button
    Friend WithEvents butFire1 As System.Windows.Forms.Button
    Friend WithEvents butDemote1 As System.Windows.Forms.Button
    Friend WithEvents butPromote1 As System.Windows.Forms.Button
    Friend WithEvents butHireExtend1 As System.Windows.Forms.Button
    Friend WithEvents butFire2 As System.Windows.Forms.Button
    Friend WithEvents butDemote2 As System.Windows.Forms.Button
    Friend WithEvents butPromote2 As System.Windows.Forms.Button
    Friend WithEvents butHireExtend2 As System.Windows.Forms.Button
    Friend WithEvents butFire3 As System.Windows.Forms.Button
    Friend WithEvents butDemote3 As System.Windows.Forms.Button
    Friend WithEvents butPromote3 As System.Windows.Forms.Button
    Friend WithEvents butHireExtend3 As System.Windows.Forms.Button
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents CoachGrid As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' 1-based slot of the coach being demoted. butDemote_Click sets it and butDemoteOK_Click reads
    ''' it; the coach moves from DemoteSlot to DemoteSlot + 1.
    ''' </summary>
    Private DemoteSlot As Short
    ''' <summary>
    ''' 0 when the coach agreed to the demotion and 1 when he refused. butDemoteOK_Click uses it to
    ''' choose between the smaller attitude loss and the larger loss plus the chance that he quits.
    ''' </summary>
    Private CantDemote As Short

    ''' <summary>
    ''' OKDir stays False while the league combo is filled and its index set, and turns
    ''' True only afterwards. Handlers that check this flag can tell setup apart from user changes.
    ''' </summary>
    Private Sub frmStaff_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim x As Integer

        OKDir = False

        MdiParent = frmBackground
        ' Image.FromFile throws if the resource file is missing under the application folder, and
        ' the form then fails to load.
        Me.BackgroundImage = System.Drawing.Image.FromFile((My.Application.Info.DirectoryPath & "/graphics/resource/staff.res"))
        ' Centres the frame on frmBackground's width and on this form's height. For example, a
        ' background 1000 wide and a frame 400 wide give Left = 300.
        fraAvailable.Left = frmBackground.Width / 2 - fraAvailable.Width / 2
        fraAvailable.Top = (Me.Height - fraAvailable.Height) / 2

        ' The arrays must be filled before the AddHandler loops below, because those loops index
        ' into them.
        RatingBars = ControlArrayUtils.getControlArray(Me, "imgRating", "")
        butMoveDown = ControlArrayUtils.getControlArray(Me, "butDemote", "")
        butMoveUp = ControlArrayUtils.getControlArray(Me, "butPromote", "")
        butFire = ControlArrayUtils.getControlArray(Me, "butFire", "")
        butHireCoach = ControlArrayUtils.getControlArray(Me, "butHireExtend", "")

        ' The check boxes are read from the fraAvailable panel, not from the form itself.
        chkCoachLevel = ControlArrayUtils.getControlArrayPanel(Me, fraAvailable, "chkPosition", "")
        imgStaff = ControlArrayUtils.getControlArray(Me, "imgStaff", "")
        labName = ControlArrayUtils.getControlArray(Me, "labName", "")
        labAge = ControlArrayUtils.getControlArray(Me, "labAge", "")
        labContract = ControlArrayUtils.getControlArray(Me, "labContractYears", "")
        ' The names cross over: labContract holds the labContractYears controls, and labSalary
        ' holds the labContract controls.
        labSalary = ControlArrayUtils.getControlArray(Me, "labContract", "")

        ' The coach-level check boxes use indices 1 to 4, so index 0 is never wired.
        For x = 1 To 4
            AddHandler chkCoachLevel(x).Click, AddressOf chkCoachLevel_Click
        Next x
        ' Joined here, once the arrays it reads exist (InitializeComponent sets the box's text).
        AddHandler txtSelfYears.TextChanged, AddressOf txtSelfYears_TextChanged

        ' A single handler of each kind serves all four slots, and each one works out its slot
        ' from the sender.
        For x = 0 To 3
            AddHandler butMoveDown(x).Click, AddressOf butDemote_Click
            AddHandler butMoveUp(x).Click, AddressOf butPromoteCoach_Click
            AddHandler butHireCoach(x).Click, AddressOf butHireCoach_Click
            AddHandler butFire(x).Click, AddressOf butFire_Click

        Next x

        For x = 0 To 4
            AddHandler labName(x).DoubleClick, AddressOf labName_DoubleClick

        Next x

        ' The list and the binding are cleared before rebuilding so a reload does not duplicate
        ' entries. Items.Clear is only allowed once DataSource is Nothing.
        LeagueList.Clear()
        cmbLeague.DataSource = Nothing
        cmbLeague.Items.Clear()

        Dim lvp As ValueDescriptionPair

        ' Values 1 and 2 are the two leagues, each labelled by GetLeagueName.
        For x = 1 To 2
            lvp = New ValueDescriptionPair(x, League.GetLeagueName(CShort(x)))

            LeagueList.Add(lvp)
        Next
        ' Conference values 3 to 11 are added only when foreign leagues are not ignored, so the
        ' list holds either 2 or 11 entries.
        If League.IgnoreForeign = False Then
            For x = 3 To 11
                lvp = New ValueDescriptionPair(x, League.GetConfName(CShort(x)))

                LeagueList.Add(lvp)
            Next
        End If
        ' DisplayMember and ValueMember are set before DataSource so the binding uses them at
        ' once.
        With cmbLeague
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = LeagueList
        End With


        ' The index is chosen from the team number. Teams 1 to 32 select index 0 and teams 33 to
        ' 48 select index 1. Above 48, the index is GetEuroDivision minus 10, so a result of 12
        ' selects index 2, the first conference entry (value 3).
        If League.TeamLoaded <= 32 Then
            cmbLeague.SelectedIndex = 0
        ElseIf League.TeamLoaded <= 48 Then
            cmbLeague.SelectedIndex = 1
        Else
            cmbLeague.SelectedIndex = GetEuroDivision(League.TeamLoaded) - 10
        End If

        ' Setting OKDir here, after SelectedIndex, means a selection change during setup sees it
        ' still False.
        OKDir = True

        ' The order of the columns sets the grid's column positions. The width and visibility
        ' settings below refer to positions 0 to 9 in this order.
        CoachTable.Columns.Add("Name", GetType(String))
        CoachTable.Columns.Add("Age", GetType(Short))
        CoachTable.Columns.Add("Exp", GetType(Short))
        CoachTable.Columns.Add("EvalOff", GetType(Short))
        CoachTable.Columns.Add("EvalDef", GetType(Short))
        CoachTable.Columns.Add("EvalPot", GetType(Short))
        CoachTable.Columns.Add("DevPlayer", GetType(Short))
        CoachTable.Columns.Add("Strategy", GetType(Short))
        ' npid and lname ride along in each row but are hidden as grid columns 8 and 9.
        CoachTable.Columns.Add("npid", GetType(Short))
        CoachTable.Columns.Add("lname", GetType(String))

        ' The grid is bound through CoachGridSource. Its columns are generated from the table only
        ' at this point, so the column settings below must come after it.
        CoachGridSource.DataSource = CoachTable
        CoachGrid.DataSource = CoachGridSource

        CoachGrid.Columns.Item(0).Width = 192

        ' Columns 1 to 6 (Age through DevPlayer) are 100 wide, and Strategy in column 7 is 51.
        For x = 1 To 6
            CoachGrid.Columns.Item(x).Width = 100
        Next
        CoachGrid.Columns.Item(7).Width = 51

        CoachGrid.Columns.Item(8).Visible = False
        CoachGrid.Columns.Item(8).Visible = False

        CoachGrid.Columns.Item(9).Visible = False
        CoachGrid.Columns.Item(9).Visible = False

        ' Only the Name column is left-aligned, in both its header and its cells.
        CoachGrid.Columns.Item(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        CoachGrid.Columns.Item(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' ShowGM is called only after the arrays, the combo and the grid all exist.
        ShowGM()

        Left = 3
        Top = 133

    End Sub

    ''' <summary>
    ''' Works out the salary offered to the user for becoming head coach from the GM's record and
    ''' ratings, then shows fraHireSelf with that figure.
    ''' </summary>
    Private Sub butBecomeCoach_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butBecomeCoach.Click
        Dim TeamOffer As Integer

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Dim bHuman As Boolean

        bHuman = False

        IDHire = TeamList.Item(League.TeamLoaded).GMID
        If IDHire > 0 Then
            If NonPlayerList.Item(IDHire).IsHuman = True Then
                bHuman = True
            End If
        End If

        ' The offer is computed from the team's GM record, which is the same ID stored in IDHire.
        SelectedCoachID = TeamList.Item(League.TeamLoaded).GMID

        TeamOffer = 0

        ' Each game above .500 is worth 10,000, clamped to plus or minus 2,000,000. For example,
        ' 150 wins and 100 losses give 500,000.
        TeamOffer = ((NonPlayerList.Item(SelectedCoachID).GetWins(1) - NonPlayerList.Item(SelectedCoachID).GetLosses(1)) * 10000)

        If TeamOffer > 2000000 Then
            TeamOffer = 2000000
        ElseIf TeamOffer < -2000000 Then
            TeamOffer = -2000000
        End If

        ' Each experience unit adds 50,000, each title 250,000 and each playoff 10,000. Ratings
        ' are scaled from 0 to 100: strategy 80 adds 0.8 × 750,000 = 600,000, and each evaluation
        ' or development rating of 50 adds 200,000.
        TeamOffer = TeamOffer + (NonPlayerList.Item(SelectedCoachID).GetExperience(1) * 50000)
        TeamOffer = TeamOffer + (NonPlayerList.Item(SelectedCoachID).GetTitles(1) * 250000)
        TeamOffer = TeamOffer + (NonPlayerList.Item(SelectedCoachID).GetPlayoffs(1) * 10000)
        TeamOffer = CInt(TeamOffer + ((NonPlayerList.Item(SelectedCoachID).GetStrategy(1) / 100) * 750000))
        TeamOffer = CInt(TeamOffer + ((NonPlayerList.Item(SelectedCoachID).GetEvalOff(1) / 100) * 400000))
        TeamOffer = CInt(TeamOffer + ((NonPlayerList.Item(SelectedCoachID).GetEvalDef(1) / 100) * 400000))
        TeamOffer = CInt(TeamOffer + ((NonPlayerList.Item(SelectedCoachID).GetEvalPot(1) / 100) * 400000))
        TeamOffer = CInt(TeamOffer + ((NonPlayerList.Item(SelectedCoachID).GetDevPlayer(1) / 100) * 400000))

        ' Lower coach levels cut the offer: level 2 to half, level 3 to 35% and level 4 to 25%.
        ' Int rounds down. Level 1 and any other value leave it unchanged.
        If NonPlayerList.Item(SelectedCoachID).CoachLevel = 1 Then
            TeamOffer = TeamOffer * 1
        ElseIf NonPlayerList.Item(SelectedCoachID).CoachLevel = 2 Then
            TeamOffer = Int(TeamOffer * 0.5)
        ElseIf NonPlayerList.Item(SelectedCoachID).CoachLevel = 3 Then
            TeamOffer = Int(TeamOffer * 0.35)
        ElseIf NonPlayerList.Item(SelectedCoachID).CoachLevel = 4 Then
            TeamOffer = Int(TeamOffer * 0.25)
        End If

        ' Teams 1 to 32 keep the full offer. Teams 33 to 48 get 5%, held between 25,000 and
        ' 100,000, so 1,000,000 becomes 50,000. Teams above 48 get 25% with a floor of 50,000.
        If League.TeamLoaded > 32 And League.TeamLoaded <= 48 Then
            TeamOffer = Int(TeamOffer * 0.05)

            If TeamOffer >= 100000 Then
                TeamOffer = 100000
            ElseIf TeamOffer <= 25000 Then
                TeamOffer = 25000
            End If

        ElseIf League.TeamLoaded > 48 Then
            TeamOffer = Int(TeamOffer * 0.25)

            If TeamOffer <= 50000 Then
                TeamOffer = 50000
            End If
        End If

        Dim GreedVal As Short

        ' A Greed of 70 or more adds 15% to the salary, and otherwise 8%. For example, 1,000,000
        ' becomes 1,150,000 or 1,080,000.
        If NonPlayerList.Item(IDHire).Greed >= 70 Then
            GreedVal = 15
        Else
            GreedVal = 8
        End If

        NewSalary = Int(TeamOffer * (1 + (GreedVal / 100)))

        ' Only single-player leagues, or sessions with no user loaded, may confirm here. Otherwise
        ' the button is disabled and the text points to the commissioner.
        If League.IsMPLeague = False Or UserLoaded = 0 Then
            labHireSelf.Text = "You are about to name yourself as the head coach of your basketball team. If you wish to do so you will be assigned a salary of " & Format(NewSalary, "$0,000") & " per season. You may select the number of seasons you wish to hire yourself for below. If you wish to name yourself coach, click the 'Hire Self' button or click 'Cancel' to return to the coach office screen."
            butHireSelf.Enabled = True
        Else
            labHireSelf.Text = "You are about to name yourself as the head coach of your basketball team. If you wish to do so you will be assigned a salary of " & Format(NewSalary, "$0,000") & " per season. You may select the number of seasons you wish to hire yourself for below. If you wish to name yourself coach, email the contract information to your commissioner."
            butHireSelf.Enabled = False
        End If

        fraHireSelf.Left = frmBackground.Width / 2 - fraHireSelf.Width / 2
        fraHireSelf.Top = (Me.Height - fraHireSelf.Height) / 2
        fraHireSelf.Visible = True


    End Sub


    ''' <summary>
    ''' Hides only the available-coaches frame; the form stays open.
    ''' </summary>
    Private Sub butClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        fraAvailable.Visible = False

    End Sub

    ''' <summary>
    ''' Val reads the leading number and gives 0 for text that is not numeric, and butExtendOK_Click
    ''' rejects a NewSalary of 0. The "0,000" format pads small values, so 500 shows as "$0,500" and
    ''' 250000 shows as "$250,000".
    ''' </summary>
    Private Sub butContract_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butContract.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        labOffer.Text = "$" & Format(Val(txtContract.Text), "0,000")
        NewSalary = Val(txtContract.Text)


    End Sub
    ''' <summary>
    ''' Shared by all four demote buttons. It decides whether the coach accepts a move one slot
    ''' down, charges the attitude cost right away, and opens fraDemote for butDemoteOK_Click to
    ''' confirm.
    ''' </summary>
    Private Sub butDemote_Click(ByVal Button As System.Object, ByVal Arguments As System.EventArgs)
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Dim DemoteCoach As Short

        ' If no name matches, DemoteCoach stays 0 and the head coach slot is used.
        For x As Short = 0 To 3
            If butMoveDown(x).Name = Button.name Then
                DemoteCoach = x
            End If
        Next

        ' Button index 0 maps to slot 1, so the head coach moves to slot 2.
        DemoteSlot = DemoteCoach + 1
        SelectedCoachID = TeamList.Item(League.TeamLoaded).GetCoachID(DemoteCoach + 1)

        ' The attitude loss in every branch is applied when the dialog opens, so cancelling does
        ' not refund it.
        If League.IsMPLeague = False Or UserLoaded = 0 Then
            butDemoteOK.Enabled = True

            ' The test comes down to CoachLevel >= DemoteSlot together with fewer than 75 wins. A
            ' coach in slot 2 with level 2 and 40 wins accepts. With level 1 he refuses, because 1
            ' − 3 = −2 is below −1.
            If NonPlayerList.Item(SelectedCoachID).CoachLevel - (DemoteCoach + 2) >= -1 And NonPlayerList.Item(SelectedCoachID).GetWins(1) < 75 Then
                labDemote.Text = NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName & " is regretfully willing to accept this demotion in the coaching hierarchy however he wants you to know that the idea of demoting him has caused him some grief and following through will certainly hurt his attitude in the short run. If you wish to demote the coach, click 'Demote'. If you have changed your mind, click 'Cancel'."
                CantDemote = 0
                NonPlayerList.Item(SelectedCoachID).Attitude = NonPlayerList.Item(SelectedCoachID).Attitude - 10

            Else
                labDemote.Text = NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName & " is unwilling to accept this demotion in the coaching hierarchy. He wants you to know that the idea of demoting him has upset him and if you follow through with it then he will likely quit and you will be forced to buyout 75% of his entire contract. If you wish to demote the coach, click 'Demote'. If you have changed your mind, click 'Cancel'."
                CantDemote = 1
                NonPlayerList.Item(SelectedCoachID).Attitude = NonPlayerList.Item(SelectedCoachID).Attitude - 15

            End If
        Else
            If NonPlayerList.Item(SelectedCoachID).CoachLevel - (DemoteCoach + 2) >= -1 And NonPlayerList.Item(SelectedCoachID).GetWins(1) < 75 Then
                labDemote.Text = NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName & " is regretfully willing to accept this demotion in the coaching hierarchy however he wants you to know that the idea of demoting him has caused him some grief and following through will certainly hurt his attitude in the short run. If you wish to demote the coach, please email your commissioner."
                CantDemote = 0
                NonPlayerList.Item(SelectedCoachID).Attitude = NonPlayerList.Item(SelectedCoachID).Attitude - 10
            Else
                labDemote.Text = NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName & " is unwilling to accept this demotion in the coaching hierarchy. He wants you to know that the idea of demoting him has upset him and if you follow through with it then he will likely quit and you will be forced to buyout 75% of his entire contract. If you wish to demote the coach, please email your commissioner."
                CantDemote = 1
                NonPlayerList.Item(SelectedCoachID).Attitude = NonPlayerList.Item(SelectedCoachID).Attitude - 15

            End If
            butDemoteOK.Enabled = False
        End If

        ' Attitude is not allowed to go below 0 after the penalty.
        If NonPlayerList.Item(SelectedCoachID).Attitude < 0 Then
            NonPlayerList.Item(SelectedCoachID).Attitude = 0
        End If

        fraDemote.Left = frmBackground.Width / 2 - fraDemote.Width / 2
        fraDemote.Top = (Me.Height - fraDemote.Height) / 2
        fraDemote.Visible = True

    End Sub

    ''' <summary>
    ''' Applies the demotion prepared by butDemote_Click. It uses DemoteSlot, SelectedCoachID and
    ''' CantDemote, so that handler must have run first.
    ''' </summary>
    Private Sub butDemoteOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butDemoteOK.Click
        Dim x As Short
        Dim TotalYears As Integer
        Dim RandVal As Short

        Dim tr_t As New clsTransaction

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Dim OldTitle As String = ""

        ' Both branches move the coach from DemoteSlot to DemoteSlot + 1. An accepted demotion
        ' costs 10 more attitude, for 20 in total with the dialog. A refused one costs 20 more,
        ' for 35 in total.
        If CantDemote = 0 Then
            TeamList.Item(League.TeamLoaded).SetCoachID(0, DemoteSlot)
            TeamList.Item(League.TeamLoaded).SetCoachID(SelectedCoachID, DemoteSlot + 1)

            NonPlayerList.Item(SelectedCoachID).Attitude = NonPlayerList.Item(SelectedCoachID).Attitude - 10
        Else
            TeamList.Item(League.TeamLoaded).SetCoachID(0, DemoteSlot)
            TeamList.Item(League.TeamLoaded).SetCoachID(SelectedCoachID, DemoteSlot + 1)

            NonPlayerList.Item(SelectedCoachID).Attitude = NonPlayerList.Item(SelectedCoachID).Attitude - 20

            ' RandVal is 1 to 100, and the coach quits when it is at most 140 minus his attitude.
            ' Attitude 100 gives a 40% chance. Attitude 40 or lower, including negative values not
            ' yet clamped, makes quitting certain.
            RandVal = CShort(Int(Rnd() * 100) + 1)

            If RandVal <= (100 - (NonPlayerList.Item(SelectedCoachID).Attitude) + 40) Then

                ' Quitting clears the new slot as well, so the team has no coach in either
                ' position. It also ends his ties to the team: no team, no chances left, and all
                ' seven contract years zeroed, with 75% of their total charged to the team's cash
                ' as the buyout the dialog warned of.
                TeamList.Item(League.TeamLoaded).SetCoachID(0, DemoteSlot + 1)

                NonPlayerList.Item(SelectedCoachID).TeamID = 0

                NonPlayerList.Item(SelectedCoachID).SetChancesLeft(0, League.TeamLoaded)
                NonPlayerList.Item(SelectedCoachID).FireRating = 0

                NonPlayerList.Item(SelectedCoachID).ContractYears = 0

                TotalYears = 0

                ' All seven years are added up before they are zeroed. For example, a total of
                ' 1,000,000 takes 750,000 from the team's cash.
                For x = 1 To 7
                    TotalYears = TotalYears + NonPlayerList.Item(SelectedCoachID).GetContractYear(x)
                    NonPlayerList.Item(SelectedCoachID).SetContractYear(0, x)
                Next x
                TeamList.Item(League.TeamLoaded).Cash = TeamList.Item(League.TeamLoaded).Cash - Int(TotalYears * 0.75)

                ' Only when the team's GM is the loaded user is a coachquit call written to that
                ' user's .coa save, named after the GM's first and last name. CheckPhone runs
                ' afterwards.
                If (TeamList.Item(League.TeamLoaded).GMID = UserLoaded) Then

                    Dim FilePath As String = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GMID).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GMID).GetLastName & ".coa"

                    Dim COADB As DAO.Database

                    Dim SaveRec As DAO.Recordset

                    ' The DAO lock limit is raised before the save file is opened.
                    DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)

                    ' The second argument, True, opens the file exclusively, and False makes it
                    ' writable.
                    COADB = DAODBEngine_definst.OpenDatabase(FilePath, True, False, ";pwd=YOUR_PASSWORD_HERE")

                    SaveRec = COADB.OpenRecordset("Calls")

                    SaveRec.AddNew()

                    ' The new call record is from sender 0 on day 1, names the quitting coach as
                    ' UserID, and is marked not yet taken.
                    SaveRec.Fields("From").Value = 0
                    SaveRec.Fields("Subject").Value = "coachquit"
                    SaveRec.Fields("Day").Value = 1
                    SaveRec.Fields("UserID").Value = SelectedCoachID
                    SaveRec.Fields("Taken").Value = False

                    SaveRec.Update()

                    ' The recordset is closed and released before the database so the COM objects
                    ' do not keep the save file open.
                    SaveRec.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(SaveRec)
                    COADB.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(COADB)

                    CheckPhone()


                End If

            End If

        End If

        ' The title describes the new slot, DemoteSlot + 1. For example, demoting from slot 1
        ' gives "1st assistant coach".
        If DemoteSlot + 1 = 1 Then
            OldTitle = "head coach"
        ElseIf DemoteSlot + 1 = 2 Then
            OldTitle = "1st assistant coach"
        ElseIf DemoteSlot + 1 = 3 Then
            OldTitle = "2nd assistant coach"
        ElseIf DemoteSlot + 1 = 4 Then
            OldTitle = "3rd assistant coach"
        End If

        ' The demotion is logged as a transaction even when the coach quit.
        Dim sMessage As String = "The " & TeamList.Item(League.TeamLoaded).GetTeamName & " have demoted " & NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName & " to the position of " & OldTitle

        tr_t = New clsTransaction()

        tr_t.GameDate = League.GameDate
        tr_t.TeamID = TeamList.Item(League.TeamLoaded).TeamID
        tr_t.Season = League.SeasonID
        tr_t.SetAction(sMessage)
        TransactionList.Add(tr_t)


        ' This clamp covers the extra penalty taken above.
        If NonPlayerList.Item(SelectedCoachID).Attitude < 0 Then
            NonPlayerList.Item(SelectedCoachID).Attitude = 0
        End If

        ' The staff display is redrawn and the dialog closed only after all the changes.
        ShowGM()

        fraDemote.Visible = False
    End Sub


    ''' <summary>
    ''' Validates the offered extension (ContractYears, which is separate from the coach's own
    ''' ContractYears property, and NewSalary), checks it against the coach's demands, and on
    ''' acceptance appends the years and logs a transaction.
    ''' </summary>
    Private Sub butExtendOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butExtendOK.Click
        Dim Contract As Short
        Dim ContractPay As Integer

        Dim _clstrans As New clsTransaction

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Dim AcceptOffer As Boolean
        AcceptOffer = True

        ' Lengths from 1 to 5 years pass. Each failed check shows its own message, so more than
        ' one message can appear.
        If ContractYears > 5 Then
            MsgBox("Your cannot offer more than a 5 year extension")
            AcceptOffer = False
        ElseIf ContractYears = 0 Then
            MsgBox("Your cannot offer a 0 year extension")
            AcceptOffer = False
        End If

        If NewSalary = 0 Then
            MsgBox("Your cannot offer a $0 contract")
            AcceptOffer = False
        End If
        If League.IsMPLeague = False Or UserLoaded = 0 Then

            If NonPlayerList.Item(SelectedCoachID).IsHuman = True And AcceptOffer = True Then
                AcceptOffer = True
            End If

            If AcceptOffer = True Then
                ' With more than one chance left, an offer below the current salary or years
                ' demand brings up a counter offer. With one chance or fewer, it is judged against
                ' the minimums, and falling short sets the chances to 0 and shows the demand.
                If NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) > 1 Then
                    If NewSalary < NonPlayerList.Item(SelectedCoachID).GetCurrentDemand(League.TeamLoaded) Or ContractYears < NonPlayerList.Item(SelectedCoachID).GetYearsDemand(League.TeamLoaded) Then
                        ShowCounterOffer()
                        AcceptOffer = False
                    Else
                        AcceptOffer = True
                    End If
                Else
                    If NewSalary < NonPlayerList.Item(SelectedCoachID).GetMinimumAccepting(League.TeamLoaded) Or ContractYears < NonPlayerList.Item(SelectedCoachID).GetMinimumYears(League.TeamLoaded) Then
                        AcceptOffer = False
                        NonPlayerList.Item(SelectedCoachID).SetChancesLeft(0, League.TeamLoaded)
                        labReply.Text = "Sorry, that offer just isn't acceptable."
                        ShowCoachDemand()
                    Else
                        AcceptOffer = True
                    End If
                End If
            End If

            If AcceptOffer = True Then
                ContractPay = 0

                labReply.Text = "I accept your offer!"

                ' The new years are placed after the existing ones. A coach with 2 years given a
                ' 3-year extension has years 3, 4 and 5 set to NewSalary.
                For Contract = 1 To ContractYears
                    NonPlayerList.Item(SelectedCoachID).SetContractYear(NewSalary, NonPlayerList.Item(SelectedCoachID).ContractYears + Contract)
                    ContractPay = ContractPay + NewSalary
                Next Contract

                NonPlayerList.Item(SelectedCoachID).ContractYears = NonPlayerList.Item(SelectedCoachID).ContractYears + ContractYears
                ' Acceptance adds 30 to attitude, capped at 100.
                NonPlayerList.Item(SelectedCoachID).Attitude = NonPlayerList.Item(SelectedCoachID).Attitude + 30

                If NonPlayerList.Item(SelectedCoachID).Attitude > 100 Then
                    NonPlayerList.Item(SelectedCoachID).Attitude = 100
                End If

                Dim sMessage As String = "The " & TeamList.Item(League.TeamLoaded).GetTeamName & " have extended the contract of " & NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName

                _clstrans = New clsTransaction()

                _clstrans.GameDate = League.GameDate
                _clstrans.TeamID = TeamList.Item(League.TeamLoaded).TeamID
                _clstrans.Season = League.SeasonID
                _clstrans.SetAction(sMessage)
                TransactionList.Add(_clstrans)

                ' Once an offer is accepted the button is disabled, so another click cannot append
                ' the years again.
                butExtendOK.Enabled = False
            End If

        Else
            ' In a multiplayer league with a user loaded, nothing is applied; the validation
            ' messages above still appear first.
            MsgBox("To make this contract offer please email your commissioner with the appropriate details", MsgBoxStyle.OkOnly)
        End If


    End Sub

End Class
