' Runs the offseason free-agent offer screen, where the user builds a contract of up to six yearly
' salaries for the selected player and submits or withdraws it for the loaded team. The preset
' buttons (minimum, maximum and two exception amounts derived from the league salary cap) first
' withdraw any standing offer through SignPlayer. They then fill the year boxes and set the raise
' and length limits that butGenerate enforces. butMakeOffer stores the salaries, final-year option
' and exception flag on the player's free-agent entry and lowers the team's running cap figure,
' and SignPlayer reverses both. Load must build the control arrays and attach their handlers
' before any of this runs.
Partial Public Class frmFreeAgentsOffseason
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtContract2 As System.Windows.Forms.TextBox
    Friend WithEvents txtContract1 As System.Windows.Forms.TextBox
    Friend WithEvents butGenerate As System.Windows.Forms.Button
    Friend WithEvents txtRaise As System.Windows.Forms.TextBox
    Friend WithEvents txtYears As System.Windows.Forms.TextBox
    Friend WithEvents txtContract0 As System.Windows.Forms.TextBox
    Friend WithEvents imgInterest As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlayingTime As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlayForWinner As System.Windows.Forms.PictureBox
    Friend WithEvents imgLoyalty As System.Windows.Forms.PictureBox
    Friend WithEvents imgGreed As System.Windows.Forms.PictureBox
    Friend WithEvents labBestTeam As System.Windows.Forms.Label
    Friend WithEvents labDemand As System.Windows.Forms.Label
    Friend WithEvents labInfo2 As System.Windows.Forms.Label
    Friend WithEvents labInfo1 As System.Windows.Forms.Label
    Friend WithEvents labInfo0 As System.Windows.Forms.Label
    Friend WithEvents imgPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents labPosition As System.Windows.Forms.Label
    Friend WithEvents labCap1 As System.Windows.Forms.Label
    Friend WithEvents labPlayer As System.Windows.Forms.Label
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents cmbOption As System.Windows.Forms.ComboBox
    Friend WithEvents PlayersGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RosterGrid As System.Windows.Forms.DataGridView
    Friend WithEvents labRightsHeld As System.Windows.Forms.Label

    ''' <summary>
    ''' Largest yearly raise percentage that butGenerate accepts. Only the two exception buttons set
    ''' it here, to 8.
    ''' </summary>
    Private RaisedSalary As Double
    ''' <summary>
    ''' Longest contract, in years, that butGenerate accepts: 2 after butLow and 5 after butMid.
    ''' </summary>
    Private YearsAvailable As Short
    ''' <summary>
    ''' Running cap figure per team, indexed directly by team ID (0 to 120). Submitting an offer
    ''' lowers it by the first-year salary and withdrawing one raises it again.
    ''' </summary>
    Private CapTakenThisYear(120) As Integer
    Private CurrentPlayer As Short
    ''' <summary>
    ''' True only after butMid. butMakeOffer uses it to tell a mid-exception offer from an ordinary
    ''' one with the same first-year amount.
    ''' </summary>
    Private CurrentException As Boolean
    Private TempTeamLoaded As Short
    Private bSettingChecks As Boolean
    ''' <summary>
    ''' True only after butLow. It plays the same role for the low-exception amount that
    ''' CurrentException plays for the mid amount.
    ''' </summary>
    Private SalaryAvailable As Boolean
    Private TotalCapAvailable As Integer
    ''' <summary>
    ''' Per-year minimum salaries, indexed 1 to 6 by contract year. Only index 1 is read in this
    ''' file, by butMin and by the butGenerate floor check.
    ''' </summary>
    Private NewSalary(6) As Integer
    ''' <summary>
    ''' Per-year maximum salaries, indexed 1 to 6. butMax copies them into the enabled year boxes,
    ''' and butGenerate caps the base amount at index 1.
    ''' </summary>
    Private MaxSalary(6) As Integer
    Private IsLoading As Boolean
    Private Leagues As New ArrayList
    Private chkPosition() As CheckBox
    Private chkItem() As CheckBox
    ''' <summary>
    ''' Salary boxes for contract years 1 to 6. Index 0 holds the base amount that butGenerate
    ''' expands into the yearly figures.
    ''' </summary>
    Private txtContract() As TextBox
    Private labLow() As Label
    Private labHigh() As Label

    ''' <summary>
    ''' Withdraws the loaded team's standing offer to CurrentPlayer, reversing what butMakeOffer
    ''' stored. The clear button and all four preset buttons call it first, so each preset starts
    ''' from an empty offer.
    ''' </summary>
    Private Sub SignPlayer()
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Dim PlayerValue As Short

        Dim i, S As Short

        S = FAList.Count()

        ' Finds the player's position in FAList. Setting i to the count ends the loop at the first
        ' match.
        For i = 1 To S
            If FAList.Item(i).PlayerID = CurrentPlayer Then
                PlayerValue = i
                i = FAList.Count()
            End If
        Next

        If FAList.Item(PlayerValue).GetSalaryOffer(TempTeamLoaded, 1) > 0 Then
            ' A withdrawn exception offer is recognised by its first-year amount. For example,
            ' with a salary cap of 50,000,000 the mid amount is Int(5,055,000 / 100000) * 100000 =
            ' 5,000,000, and the low amount is Int(1,687,000 / 10000) * 10000 = 1,680,000.
            ' Clearing the Offered flag lets the team offer that exception again.
            If FAList.Item(PlayerValue).GetException(TempTeamLoaded) = True And FAList.Item(PlayerValue).GetSalaryOffer(TempTeamLoaded, 1) = Int(League.SalaryCap * 0.1011 / 100000) * 100000 Then
                TeamList.Item(TempTeamLoaded).OfferedMidException = False
            ElseIf FAList.Item(PlayerValue).GetException(TempTeamLoaded) = True And FAList.Item(PlayerValue).GetSalaryOffer(TempTeamLoaded, 1) = Int(League.SalaryCap * 0.03374 / 10000) * 10000 Then
                TeamList.Item(TempTeamLoaded).OfferedLowException = False
            End If

            CurrentException = False
            SalaryAvailable = False

            ' Adds back exactly what butMakeOffer subtracted. For the player's last team that is
            ' only the amount above his current first contract year: an old salary of 2,000,000
            ' and an offer of 3,000,000 returns 1,000,000.
            If PlayerList.Item(CurrentPlayer).LastTeamID = TempTeamLoaded Then
                'To retain requirements for moving specific dollars into exceptions
                'Only pass the difference in salary in order to receive cap dollars
                If FAList.Item(PlayerValue).GetSalaryOffer(TempTeamLoaded, 1) > PlayerList.Item(CurrentPlayer).GetContractYear(1) Then
                    CapTakenThisYear(TempTeamLoaded) = CapTakenThisYear(TempTeamLoaded) + FAList.Item(PlayerValue).GetSalaryOffer(TempTeamLoaded, 1) - PlayerList.Item(CurrentPlayer).GetContractYear(1)
                End If
            Else
                CapTakenThisYear(TempTeamLoaded) = CapTakenThisYear(TempTeamLoaded) + FAList.Item(PlayerValue).GetSalaryOffer(TempTeamLoaded, 1)
            End If

            ' Format with "0,000" would show a zero as "0,000", so zero is written out as plain
            ' "0".
            If CapTakenThisYear(TempTeamLoaded) = 0 Then
                labCap0.Text = "0"
                labCap1.Text = "0"

            Else
                labCap0.Text = Format(CapTakenThisYear(TempTeamLoaded), "0,000")
                labCap1.Text = Format(CapTakenThisYear(TempTeamLoaded), "0,000")
            End If

            FAList.Item(PlayerValue).SetTotalSalary(0, TempTeamLoaded)
            FAList.Item(PlayerValue).SetSalaryYears(0, TempTeamLoaded)
            FAList.Item(PlayerValue).SetException(False, TempTeamLoaded)

            ' Clears every salary and option year stored for this team. The six boxes are reset as
            ' well, so the panel matches the stored offer.
            For i = 1 To 6
                FAList.Item(PlayerValue).SetSalaryOffer(0, TempTeamLoaded, i)
                FAList.Item(PlayerValue).SetOptionOffer(0, TempTeamLoaded, i)

                txtContract(i).Text = 0

            Next i

            cmbOption.SelectedIndex = 0

            ' The exception buttons are only re-enabled while GameDate is at most 46, and only for
            ' an exception the team has neither used nor currently offered.
            If League.GameDate <= 46 Then
                If TeamList.Item(TempTeamLoaded).UsedMidException = False And TeamList.Item(TempTeamLoaded).OfferedMidException = False Then
                    butMid.Enabled = True
                Else
                    butMid.Enabled = False
                End If
                If TeamList.Item(TempTeamLoaded).UsedLowException = False And TeamList.Item(TempTeamLoaded).OfferedLowException = False Then
                    butLow.Enabled = True
                Else
                    butLow.Enabled = False
                End If
            Else
                butMid.Enabled = False
                butLow.Enabled = False
            End If

        Else

            ' With no standing offer there is nothing to undo, so only the boxes are zeroed.
            For i = 1 To 6
                txtContract(i).Text = 0

            Next i

        End If

        UpdateNetCap()

    End Sub

    Private Sub frmFreeAgentsOffseason_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short

        IsLoading = False

        Me.MdiParent = frmBackground
        Me.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath + "/graphics/resource/faoffseason.res")

        ' Builds the indexed control arrays that the rest of the form addresses by number. The
        ' three contract-related arrays are collected from inside the fraOffer panel.
        chkPosition = ControlArrayUtils.getControlArray(Me, "chkPosition", "")
        chkItem = ControlArrayUtils.getControlArray(Me, "chkItem", "")
        txtContract = ControlArrayUtils.getControlArrayPanel(Me, fraOffer, "txtContract", "")
        labLow = ControlArrayUtils.getControlArrayPanel(Me, fraOffer, "labLow", "")
        labHigh = ControlArrayUtils.getControlArrayPanel(Me, fraOffer, "labHigh", "")

        For i = 1 To 5
            AddHandler chkPosition(i).Click, AddressOf chkPosition_Click
        Next i

        ' Only filter boxes 3 to 32 get click handlers, matching the range butClearAll resets.
        For i = 3 To 32
            AddHandler chkItem(i).Click, AddressOf chkItem_Click
        Next i

        ' Handlers are attached to years 1 to 6 only. The base box at index 0 is used only by
        ' butGenerate.
        For i = 1 To 6
            AddHandler txtContract(i).TextChanged, AddressOf txtContract_TextChanged
            AddHandler txtContract(i).LostFocus, AddressOf txtContract_LostFocus
        Next i

        bSettingChecks = False
        TotalCapAvailable = 1

        If League.GameDate <= 46 Then
            labSession.Text = "Session ends on August 4"
        Else
            labSession.Text = "Session ends on August 19"
        End If

        Call BuildGrids()
        UpdateCap()

        Leagues.Clear()
        cmbLeagues.DataSource = Nothing
        cmbLeagues.Items.Clear()

        ' Entries 1 and 2 come from league names. Entries 3 to 11 come from conference names and
        ' are added only when foreign leagues are not ignored.
        For i = 1 To 2
            Leagues.Add(New ValueDescriptionPair(i, League.GetLeagueName(i)))
        Next i

        If League.IgnoreForeign = False Then
            For i = 3 To 11
                Leagues.Add(New ValueDescriptionPair(i, League.GetConfName(i)))
            Next i
        End If

        With cmbLeagues
            .DisplayMember = "Description"
            .ValueMember = "Value"

            .DataSource = Leagues

        End With

        ' Team IDs up to 32 select the first entry and IDs up to 48 the second. Higher IDs take
        ' their index from GetEuroDivision minus 10.
        If League.TeamLoaded <= 32 Then
            cmbLeagues.SelectedIndex = 0
        ElseIf League.TeamLoaded <= 48 Then
            cmbLeagues.SelectedIndex = 1
        Else
            cmbLeagues.SelectedIndex = GetEuroDivision(League.TeamLoaded) - 10
        End If

        IsLoading = True

        Call ShowPlayers()

        ' From here on, every offer and cap figure in this form is keyed on TempTeamLoaded rather
        ' than League.TeamLoaded.
        TempTeamLoaded = League.TeamLoaded

        Call ShowTeam()

        Me.Top = 133
        Me.Left = 3

    End Sub

    Private Sub butAddTarget_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAddTarget.Click
        Dim x As Short
        Dim TargetSet, AlreadyAdded As Boolean

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        If CurrentPlayer > 0 Then

            TargetSet = False
            AlreadyAdded = False

            ' Scans the 50 target slots and puts the player in the first empty one. A matching
            ' entry blocks the insert only if it comes before that empty slot, because setting x
            ' to 50 ends the scan once a slot is filled.
            For x = 1 To 50

                If TeamList.Item(League.TeamLoaded).GetTargets(x) = 0 And AlreadyAdded = False Then

                    TeamList.Item(League.TeamLoaded).SetTargets(CurrentPlayer, x)

                    TargetSet = True
                    x = 50

                ElseIf TeamList.Item(League.TeamLoaded).GetTargets(x) = CurrentPlayer Then
                    AlreadyAdded = True

                End If

            Next x

            ' No slot filled and no match means every slot was taken. No slot filled but a match
            ' means the player was already listed.
            If TargetSet = False And AlreadyAdded = False Then
                MsgBox("Your target list is full")
            ElseIf TargetSet = False And AlreadyAdded = True Then
                MsgBox("Player is already on target list")
            End If

        End If
    End Sub

    Private Sub butCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCancel.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        fraOffer.Visible = False
    End Sub

    Private Sub butClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClear.Click
        SignPlayer()
    End Sub

    Private Sub butClearAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClearAll.Click
        Dim i As Short

        ' bSettingChecks is True only while the filter boxes are being unchecked. The lists are then
        ' redrawn once.
        bSettingChecks = True

        For i = 3 To 32
            chkItem(i).Checked = False
        Next i

        For i = 1 To 5
            chkPosition(i).Checked = False
        Next i

        bSettingChecks = False

        ShowPlayers()
        ShowTeam()

    End Sub

    Private Sub butExport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butExport.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Export runs only in a multiplayer league, and only when the loaded user is the GM of the
        ' team being shown.
        If League.IsMPLeague = True And NonPlayerList.Item(UserLoaded).TeamID = League.TeamLoaded And NonPlayerList.Item(UserLoaded).IsGM = True Then

            CreateMPBinary()

        End If

    End Sub

    Private Sub butGenerate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butGenerate.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Blank fields default to one year, no raise and a zero base, so the checks below always
        ' have numbers to compare.
        If txtYears.Text = "" Then txtYears.Text = 1
        If txtRaise.Text = "" Then txtRaise.Text = 0
        If txtContract(0).Text = "" Then txtContract(0).Text = 0

        ' An out-of-range base is clamped in the box and the routine exits, so the user has to
        ' press Generate again to build the years.
        If Val(txtContract(0).Text) > MaxSalary(1) Then
            txtContract(0).Text = MaxSalary(1)
            MsgBox("You cannot offer more than the max contract allowed")
            Exit Sub
        ElseIf Val(txtContract(0).Text) < NewSalary(1) Then
            txtContract(0).Text = NewSalary(1)
            MsgBox("You cannot offer less than the minimum contract allowed")
            Exit Sub
        ElseIf txtYears.Text > YearsAvailable Then
            MsgBox("You cannot offer more than " & YearsAvailable & " years.")
            Exit Sub
        ElseIf txtRaise.Text > RaisedSalary Then
            MsgBox("You cannot raise this contract more than " & RaisedSalary & "% each season.")
            Exit Sub
        Else
            Dim ContractRaise As Integer, i As Short

            txtContract(1).Text = txtContract(0).Text

            ' The raise is a fixed amount worked out once from the base, not compounded. A base of
            ' 1,000,000 at 8% over 3 years gives 1,000,000, 1,080,000 and 1,160,000. Boxes past
            ' the chosen length keep their old text.
            ContractRaise = Int(txtContract(1).Text * (txtRaise.Text / 100))

            For i = 2 To txtYears.Text
                txtContract(i).Text = Format(Int(txtContract(i - 1).Text + ContractRaise), "0")
            Next i
        End If
    End Sub

    Private Sub butLow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLow.Click
        Dim i As Short

        ' Year 1 ends disabled because the loop below disables every box after it is enabled. Only
        ' year 2 stays editable, and year 1 is fixed at the low-exception amount.
        SignPlayer()
        Me.txtContract(1).Enabled = True

        For i = 1 To 6
            txtContract(i).Enabled = False
            txtContract(i).Text = "0"
        Next i

        txtContract(2).Enabled = True

        RaisedSalary = 8
        YearsAvailable = 2

        CurrentException = False
        SalaryAvailable = True

        txtContract(1).Text = Int(League.SalaryCap * 0.03374 / 10000) * 10000

    End Sub

    Private Sub butMakeOffer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butMakeOffer.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Dim AlreadyAdded, ReadyToSubmit As Boolean
        Dim PlayerValue As Short
        Dim R As Integer

        Dim i, S As Short

        S = FAList.Count()

        ' Same lookup as in SignPlayer: i is pushed to the count to stop at the first match.
        For i = 1 To S
            If FAList.Item(i).PlayerID = CurrentPlayer Then
                PlayerValue = i
                i = FAList.Count()
            End If
        Next

        ' Nothing is stored unless ValidContract approves the boxes.
        ReadyToSubmit = ValidContract()

        If ReadyToSubmit = True Then

            AlreadyAdded = False

            ' Adds the player to the target list the same way butAddTarget does, but without any
            ' messages.
            For i = 1 To 50

                If TeamList.Item(League.TeamLoaded).GetTargets(i) = 0 And AlreadyAdded = False Then

                    TeamList.Item(League.TeamLoaded).SetTargets(CurrentPlayer, i)
                    i = 50

                ElseIf TeamList.Item(League.TeamLoaded).GetTargets(i) = CurrentPlayer Then
                    AlreadyAdded = True

                End If
            Next i

            S = 0
            R = 0

            ' The contract length is the run of positive years starting at year 1. The first zero
            ' stops the count, so later nonzero boxes are ignored. S is the number of years and R
            ' their total.
            For i = 1 To 6

                If Val(txtContract(i).Text) > 0 Then
                    S = S + 1
                    R = R + Val(txtContract(i).Text)

                Else
                    i = 6
                End If
            Next i

            ' An offer counts as an exception offer only when year 1 equals the exception amount
            ' and the matching preset button was used. Marking it Offered disables that button
            ' until SignPlayer withdraws the offer.
            If txtContract(1).Text = Int(League.SalaryCap * 0.1011 / 100000) * 100000 And CurrentException = True Then
                TeamList.Item(TempTeamLoaded).OfferedMidException = True
                FAList.Item(PlayerValue).SetException(True, TempTeamLoaded)
            ElseIf txtContract(1).Text = Int(League.SalaryCap * 0.03374 / 10000) * 10000 And SalaryAvailable = True Then
                TeamList.Item(TempTeamLoaded).OfferedLowException = True
                FAList.Item(PlayerValue).SetException(True, TempTeamLoaded)
            Else
                FAList.Item(PlayerValue).SetException(False, TempTeamLoaded)
            End If

            FAList.Item(PlayerValue).SetTotalSalary(R, TempTeamLoaded)
            FAList.Item(PlayerValue).SetSalaryYears(S, TempTeamLoaded)

            ' Stores each year's salary. The option chosen in cmbOption applies only to the final
            ' year, and earlier years get option 0.
            For i = 1 To S
                FAList.Item(PlayerValue).SetSalaryOffer(Int(Val(txtContract(i).Text)), TempTeamLoaded, i)

                If i < S Then
                    FAList.Item(PlayerValue).SetOptionOffer(0, TempTeamLoaded, i)
                ElseIf i = S Then
                    FAList.Item(PlayerValue).SetOptionOffer(cmbOption.SelectedIndex, TempTeamLoaded, i)
                End If
            Next i

            ' This mirrors SignPlayer's adjustment. For the player's last team, only the amount
            ' above his current first contract year is taken from the cap figure, and a lower
            ' offer takes nothing.
            If PlayerList.Item(CurrentPlayer).LastTeamID = TempTeamLoaded Then
                'To retain requirements for moving specific dollars into exceptions
                'Only pass the difference in salary in order to receive cap dollars
                If Val(txtContract(1).Text) < PlayerList.Item(CurrentPlayer).GetContractYear(1) Then
                    CapTakenThisYear(TempTeamLoaded) = CapTakenThisYear(TempTeamLoaded)
                Else
                    CapTakenThisYear(TempTeamLoaded) = CapTakenThisYear(TempTeamLoaded) - Val(txtContract(1).Text) + PlayerList.Item(CurrentPlayer).GetContractYear(1)
                End If
            Else
                CapTakenThisYear(TempTeamLoaded) = CapTakenThisYear(TempTeamLoaded) - Val(txtContract(1).Text)
            End If

            If CapTakenThisYear(TempTeamLoaded) = 0 Then
                labCap0.Text = "0"
                labCap1.Text = "0"

            Else
                labCap0.Text = Format(CapTakenThisYear(TempTeamLoaded), "0,000")
                labCap1.Text = Format(CapTakenThisYear(TempTeamLoaded), "0,000")
            End If

            UpdateNetCap()

            fraOffer.Visible = False

        End If
    End Sub

    Private Sub butMax_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butMax.Click
        Dim i As Short

        ' After the standing offer is cleared, year 1 is enabled and both exception flags are
        ' dropped, so this offer is not treated as an exception.
        SignPlayer()
        txtContract(1).Enabled = True

        CurrentException = False
        SalaryAvailable = False

        SetOfferLimits()

        ' Fills MaxSalary into consecutive enabled boxes from year 1 and stops at the first
        ' disabled one.
        For i = 1 To 6
            If txtContract(i).Enabled = True Then
                txtContract(i).Text = MaxSalary(i)
            Else
                i = 6
            End If
        Next i
    End Sub

    Private Sub butMid_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butMid.Click
        Dim i As Integer

        SignPlayer()

        ' Years 2 to 5 stay editable. Year 1 is locked at the mid-exception amount and year 6 is
        ' locked at zero, which caps the contract at five years.
        For i = 1 To 5
            txtContract(i).Enabled = True
            txtContract(i).Text = "0"
        Next i

        txtContract(1).Enabled = False
        txtContract(6).Enabled = False
        txtContract(6).Text = "0"

        RaisedSalary = 8
        YearsAvailable = 5

        CurrentException = True
        SalaryAvailable = False

        txtContract(1).Text = Int(League.SalaryCap * 0.1011 / 100000) * 100000
    End Sub

    ''' <summary>
    ''' Clears any standing offer, then puts the year-1 minimum from NewSalary into the first box as
    ''' an ordinary, non-exception offer.
    ''' </summary>
    Private Sub butMin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butMin.Click
        SignPlayer()

        CurrentException = False
        SalaryAvailable = False

        SetOfferLimits()

        txtContract(1).Text = NewSalary(1)

    End Sub

End Class
