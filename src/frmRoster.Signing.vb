' Handles roster actions on the form: exercising a rookie or team option, signing a draft pick or
' making a qualifying offer, switching among four info panels, and reacting to mouse and drag
' events on the sub-matrix number labels. Both signing handlers copy erx into iSelectedPID and
' change that PlayerList entry and the loaded team's TeamList entry. They then add a
' clsTransaction to TransactionList, reset iSelectedPID to 0, call ShowRosterOption and hide their
' frame. Picking up a rookie option also writes a row to the Transactions table of the working
' save through DAO. The panel buttons keep one frame visible and hide the button for the frame
' being shown.
Option Strict Off
Option Explicit On

Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index into PlayerList for the player being acted on; each signing handler sets it from erx
    ''' on entry and sets it back to 0 before refreshing the roster.
    ''' </summary>
    Private iSelectedPID As Short
    Private erx As Short
    ''' <summary>
    ''' Salary added as the extra contract year when a rookie option is picked up; it is also added
    ''' to ContractValue and printed in the transaction text.
    ''' </summary>
    Private lngOfferAmount As Integer
    ''' <summary>
    ''' Flat per-year salary given to a draft pick when the loaded team number is above 48.
    ''' </summary>
    Private lngEuroOffer As Integer


    ''' <summary>
    ''' The sender arrives as e and the event args as i; the branch taken depends on
    ''' butRookieOption's caption, not on this button's own text.
    ''' </summary>
    Private Sub butSignOption_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butSignOption.Click

        Dim db As DAO.Database
        Dim TransactionObj As New clsTransaction

        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        'get the selected player
        iSelectedPID = erx

        Dim rc As DAO.Recordset
        Dim strTransaction As String

        If butRookieOption.Text = "Rookie Option" Then

            'picked up rookie option

            With PlayerList(iSelectedPID)

                ' Writes the new salary into the slot one past the years left, e.g. 2 years left
                ' puts lngOfferAmount in year 3; any other ContractYearsLeft writes no slot, yet
                ' both counters below still grow.
                If .ContractYearsLeft = 3 Then
                    .SetContractYear(lngOfferAmount, 4)
                ElseIf .ContractYearsLeft = 2 Then
                    .SetContractYear(lngOfferAmount, 3)
                ElseIf .ContractYearsLeft = 1 Then
                    .SetContractYear(lngOfferAmount, 2)
                End If

                ' Both the total and the remaining years grow by one, so a 3-year deal with 3 left
                ' becomes 4 with 4 left.
                .ContractYears = .ContractYears + 1
                .ContractYearsLeft = .ContractYearsLeft + 1

                .ContractValue = .ContractValue + lngOfferAmount

                ' Only when the contract reaches four years is the option marked taken and no
                ' longer available, and the player made extendable.
                If .ContractYears = 4 Then

                    .RookieOptionAvailable = False
                    .RookieOptionTaken = True
                    .CanBeExtended = True

                End If

                'update transactions database
                DAODBEngine_definst.SetOption(62, 15000)
                ' Opens the working save exclusively and writable; the SetOption call just before
                ' it has to come first so it is in effect for this open.
                db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                ' Opens the Transactions table, and AddNew followed by Update appends exactly one
                ' row.
                rc = db.OpenRecordset("Transactions")

                rc.AddNew()
                rc.Fields("PlayerID").Value = .UniqueID
                rc.Fields("PlayerName").Value = .GetFirstName & " " & .GetLastName
                rc.Fields("Day").Value = League.GameDate
                rc.Fields("Season").Value = League.SeasonID
                ' The amount is formatted with thousands separators and the game date is converted
                ' for display inside the stored text.
                rc.Fields("Transaction").Value = "Had rookie option picked up by the " & TeamList(League.TeamLoaded).GetTeamName & " for $" & Format(lngOfferAmount, "0,000") & " (" & ConvertDate(League.GameDate) & ")"
                rc.Fields("TeamID").Value = TeamList(League.TeamLoaded).TeamID
                rc.Update(1, False)
                rc.Close()

                ' The recordset is closed and released before the database it came from, so no COM
                ' reference is left behind once the handler ends.
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rc)

                db.Close()

                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

            End With

            'add to transactions
            strTransaction = "The " & TeamList(League.TeamLoaded).GetTeamName & " have picked up the rookie option on " & PlayerList(iSelectedPID).GetFirstName & " " & PlayerList(iSelectedPID).GetLastName

            ' This in-memory log entry is separate from the database row written above; a fresh
            ' instance replaces the one made at declaration.
            TransactionObj = New clsTransaction
            TransactionObj.GameDate = League.GameDate
            TransactionObj.TeamID = TeamList(League.TeamLoaded).TeamID
            TransactionObj.Season = League.SeasonID
            TransactionObj.SetAction(strTransaction)
            TransactionList.Add(TransactionObj)

        ElseIf butRookieOption.Text = "Team Option" Then

            'pick up fourth year team option
            With PlayerList(iSelectedPID)

                ' The team-option branch only changes the option type and logs the move; contract
                ' years, salary and the save file are left untouched.
                .SetOptionType(0, 1)

                'add to transactions
                strTransaction = "The " & TeamList(League.TeamLoaded).GetTeamName & " have picked up the option on " & PlayerList(iSelectedPID).GetFirstName & " " & PlayerList(iSelectedPID).GetLastName & " for the final year of his contract"

                TransactionObj = New clsTransaction
                TransactionObj.GameDate = League.GameDate
                TransactionObj.TeamID = TeamList(League.TeamLoaded).TeamID
                TransactionObj.Season = League.SeasonID
                TransactionObj.SetAction(strTransaction)
                TransactionList.Add(TransactionObj)

            End With

        End If

        ' Cleared before the roster refresh so that later code starts with no selection.
        iSelectedPID = 0

        Call ShowRosterOption()

        fraRookieOption.Visible = False

    End Sub

    ''' <summary>
    ''' Signs a drafted rookie or extends a qualifying offer, depending on butSignDraftPick's
    ''' caption; the sender arrives as e and the args as i.
    ''' </summary>
    Private Sub butSignPick_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butSignPick.Click

        Dim intNewAmount As Integer
        Dim intBirdSalary As Integer
        Dim TransactionObj As New clsTransaction

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        'get the selected player
        iSelectedPID = erx

        ' Under "Sign Rookie", team numbers up to 32 and above 48 are handled; 33 to 48 pass both
        ' tests and nothing changes.
        If butSignDraftPick.Text = "Sign Rookie" Then

            'sign rookie
            If League.TeamLoaded <= 32 Then

                ' Unchecked signs a contract now; checked only records the loaded team in
                ' RightsHeld and leaves salaries alone.
                If chkRights.Checked = False Then

                    ' Val turns non-numeric text into 0, so an empty box gives a zero-year
                    ' contract while year 1 is still written below.
                    PlayerList(iSelectedPID).ContractYears = Val(txtDraftPickYears.Text)
                    PlayerList(iSelectedPID).ContractYearsLeft = Val(txtDraftPickYears.Text)
                    ' Scale contract: year 1 is GetLeagueMin(0), year 2 is Int(GetLeagueMin(0) *
                    ' 1.04), year 3 is Int(GetLeagueMin(1) * 1.04); e.g. a minimum of 1,000,000
                    ' gives 1,040,000 in year 2.
                    PlayerList(iSelectedPID).SetContractYear(League.GetLeagueMin(0), 1)

                    If PlayerList(iSelectedPID).ContractYears > 1 Then

                        PlayerList(iSelectedPID).SetContractYear(Int(League.GetLeagueMin(0) * 1.04), 2)

                        If PlayerList(iSelectedPID).ContractYears > 2 Then
                            PlayerList(iSelectedPID).SetContractYear(Int(League.GetLeagueMin(1) * 1.04), 3)
                        End If

                    End If

                    ' ContractValue adds only years 1 to 3, so any longer term typed in the box is
                    ' not counted.
                    PlayerList(iSelectedPID).ContractValue = PlayerList(iSelectedPID).GetContractYear(1) + PlayerList(iSelectedPID).GetContractYear(2) + PlayerList(iSelectedPID).GetContractYear(3)
                    PlayerList(iSelectedPID).RightsHeld = 0

                    ' Payroll grows by the first-year salary only, and CapStatus is recomputed as
                    ' cap minus payroll, so a negative value means over the cap.
                    TeamList(League.TeamLoaded).TeamSalary = TeamList(League.TeamLoaded).TeamSalary + PlayerList(iSelectedPID).GetContractYear(1)
                    TeamList(League.TeamLoaded).CapStatus = League.SalaryCap - TeamList(League.TeamLoaded).TeamSalary

                Else
                    'retained rights
                    PlayerList(iSelectedPID).RightsHeld = League.TeamLoaded

                End If
            ElseIf League.TeamLoaded > 48 Then

                'D league
                PlayerList(iSelectedPID).ContractYears = Val(txtDraftPickYears.Text)
                PlayerList(iSelectedPID).ContractYearsLeft = Val(txtDraftPickYears.Text)

                ' Every signed year gets the same lngEuroOffer, up to three years.
                PlayerList(iSelectedPID).SetContractYear(lngEuroOffer, 1)

                If PlayerList(iSelectedPID).ContractYears > 1 Then

                    PlayerList(iSelectedPID).SetContractYear(lngEuroOffer, 2)

                    If PlayerList(iSelectedPID).ContractYears > 2 Then
                        PlayerList(iSelectedPID).SetContractYear(lngEuroOffer, 3)
                    End If

                End If

                PlayerList(iSelectedPID).ContractValue = PlayerList(iSelectedPID).GetContractYear(1) + PlayerList(iSelectedPID).GetContractYear(2) + PlayerList(iSelectedPID).GetContractYear(3)

                TeamList(League.TeamLoaded).TeamSalary = TeamList(League.TeamLoaded).TeamSalary + PlayerList(iSelectedPID).GetContractYear(1)
                ' Here CapStatus is measured against the team's Cash rather than League.SalaryCap.
                TeamList(League.TeamLoaded).CapStatus = TeamList(League.TeamLoaded).Cash - TeamList(League.TeamLoaded).TeamSalary

            End If

        ElseIf butSignDraftPick.Text = "Qualifying Offer" Then

            'is it raised bird rights?
            If PlayerList(iSelectedPID).BirdYears = 4 Then

                ' The current year-1 salary is kept so the payroll can swap it for the new amount
                ' later.
                intBirdSalary = PlayerList(iSelectedPID).GetContractYear(1)

                'raised bird rights
                PlayerList(iSelectedPID).IsRFA = True

                'set to conditional value; 40% (or 1/2.5)
                PlayerList(iSelectedPID).SetContractYear(Int(PlayerList(iSelectedPID).GetContractYear(1) / 2.5), 1)

                ' Year 1 already holds the 40% value when this runs, e.g. 5,000,000 becomes
                ' 2,000,000; the returned amount then overwrites it.
                intNewAmount = CInt(GetQualifyingOffer(PlayerList(iSelectedPID).PlayerID))

                'set salary to the qualifying rate
                PlayerList(iSelectedPID).SetContractYear(intNewAmount, 1)

                'add to the team salary and check salary cap status
                TeamList(League.TeamLoaded).TeamSalary = TeamList(League.TeamLoaded).TeamSalary - intBirdSalary + intNewAmount
                ' Payroll swap: with old salary 5,000,000 and offer 2,000,000, payroll drops by
                ' 3,000,000 and cap room rises by the same.
                TeamList(League.TeamLoaded).CapStatus = League.SalaryCap - TeamList(League.TeamLoaded).TeamSalary

            ElseIf PlayerList(iSelectedPID).BirdYears = 2 Then

                ' Saved before year 1 is cut so the payroll change below uses the old figure.
                intBirdSalary = PlayerList(iSelectedPID).GetContractYear(1)

                'set to conditional value; 96% of previous year
                intNewAmount = Int(PlayerList(iSelectedPID).GetContractYear(1) * 0.96)

                PlayerList(iSelectedPID).IsRFA = True

                'set salary to the qualifying rate
                PlayerList(iSelectedPID).SetContractYear(intNewAmount, 1)

                'add to the team salary and check salary cap status
                TeamList(League.TeamLoaded).TeamSalary = TeamList(League.TeamLoaded).TeamSalary - intBirdSalary + intNewAmount
                TeamList(League.TeamLoaded).CapStatus = League.SalaryCap - TeamList(League.TeamLoaded).TeamSalary

            End If

            'add to transactions
            Dim strTransaction As String
            ' The entry is credited to the player's LastTeamID, not the loaded team. It is logged
            ' even when BirdYears is neither 4 nor 2, in which case no salary changes.
            strTransaction = "The " & TeamList(PlayerList(iSelectedPID).LastTeamID).GetTeamName & " have extended a qualifying offer to restricted free agent " & PlayerList(iSelectedPID).GetFirstName & " " & PlayerList(iSelectedPID).GetLastName

            TransactionObj = New clsTransaction
            TransactionObj.GameDate = League.GameDate
            TransactionObj.TeamID = PlayerList(iSelectedPID).LastTeamID
            TransactionObj.Season = League.SeasonID
            TransactionObj.SetAction(strTransaction)
            TransactionList.Add(TransactionObj)

        End If

        ' Clearing the selection, refreshing the roster and hiding the frame come after both
        ' branches, so they run whichever caption was shown.
        iSelectedPID = 0
        Call ShowRosterOption()
        fraSignPick.Visible = False

    End Sub

    ''' <summary>
    ''' Each of the four panel handlers shows its own frame, hides the other three, hides its own
    ''' button and shows the other three buttons.
    ''' </summary>
    Private Sub butTeamInfo_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butTeamInfo.Click

        fraTeamInfo.Visible = True
        fraDepthChart.Visible = False
        fraSubMatrix.Visible = False
        fraKey.Visible = False

        butTeamInfo.Visible = False
        butDepthChart.Visible = True
        butSubMatrix.Visible = True
        butKey.Visible = True

    End Sub

    Private Sub butDepthChart_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butDepthChart.Click

        fraTeamInfo.Visible = False
        fraDepthChart.Visible = True
        fraSubMatrix.Visible = False
        fraKey.Visible = False

        butTeamInfo.Visible = True
        butDepthChart.Visible = False
        butSubMatrix.Visible = True
        butKey.Visible = True

    End Sub

    Private Sub butSubMatrix_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butSubMatrix.Click

        fraTeamInfo.Visible = False
        fraDepthChart.Visible = False
        fraSubMatrix.Visible = True
        fraKey.Visible = False

        butTeamInfo.Visible = True
        butDepthChart.Visible = True
        butSubMatrix.Visible = False
        butKey.Visible = True

    End Sub

    Private Sub butKey_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butKey.Click

        fraTeamInfo.Visible = False
        fraDepthChart.Visible = False
        fraSubMatrix.Visible = False
        fraKey.Visible = True

        butTeamInfo.Visible = True
        butDepthChart.Visible = True
        butSubMatrix.Visible = True
        butKey.Visible = False

    End Sub

#Region "Drag&Drop"

    'Drag & Drop Court
    Private Sub lblC1_MouseDown(ByVal e As Object, ByVal i As System.EventArgs)

        ' Stays 0 if the sender's name matches no label; otherwise the loop ends on the last index
        ' from 1 to 6 whose Name equals the sender's.
        Dim intPosition As Short = 0

        For loopCounter As Short = 1 To 6

            ' e is an untyped Object, and e.name is late bound, which Option Strict Off allows.
            If labPGNums(loopCounter).Name = e.name Then
                intPosition = loopCounter
            End If

        Next

        ' The first argument names the matching label array: 1 for labPGNums, 2 labSGNums, 3 labSFNums, 4 labPFNums, 5
        ' labCNums.
        PlaceInSubMatrix(1, intPosition)

    End Sub

    Private Sub lblC1_DragOver(ByVal e As Object, ByVal i As System.Windows.Forms.DragEventArgs)

        Dim intPosition As Short

        For loopCounter As Short = 1 To 6

            If labPGNums(loopCounter).Name = e.name Then
                intPosition = loopCounter
            End If

        Next

        ' Every drag over these labels is accepted as a move.
        i.Effect = System.Windows.Forms.DragDropEffects.Move

    End Sub

    ''' <summary>
    ''' Same search over labSGNums; the position found goes to PlaceInSubMatrix with array number 2.
    ''' </summary>
    Private Sub lblI1_MouseDown(ByVal e As Object, ByVal i As System.EventArgs)

        Dim intPosition As Short = 0

        For loopCounter As Short = 1 To 6

            If labSGNums(loopCounter).Name = e.name Then
                intPosition = loopCounter
            End If

        Next

        PlaceInSubMatrix(2, intPosition)

    End Sub

    Private Sub lblI1_DragOver(ByVal e As Object, ByVal i As System.Windows.Forms.DragEventArgs)

        Dim intPosition As Short

        For loopCounter As Short = 1 To 6

            If labSGNums(loopCounter).Name = e.name Then
                intPosition = loopCounter
            End If

        Next

        ' Drags over the second row of labels are also accepted as a move.
        i.Effect = System.Windows.Forms.DragDropEffects.Move

    End Sub

    ''' <summary>
    ''' Same search over labSFNums, passed as array number 3.
    ''' </summary>
    Private Sub lblR1_MouseDown(ByVal e As Object, ByVal i As System.EventArgs)

        Dim intPosition As Short = 0

        For loopCounter As Short = 1 To 6

            If labSFNums(loopCounter).Name = e.name Then
                intPosition = loopCounter
            End If

        Next

        PlaceInSubMatrix(3, intPosition)

    End Sub

    Private Sub lblR1_DragOver(ByVal e As Object, ByVal i As System.Windows.Forms.DragEventArgs)

        Dim intPosition As Short

        For loopCounter As Short = 1 To 6

            If labSFNums(loopCounter).Name = e.name Then
                intPosition = loopCounter
            End If

        Next

        ' Drags over the third row are also accepted as a move.
        i.Effect = System.Windows.Forms.DragDropEffects.Move

    End Sub


    ''' <summary>
    ''' Same search over labPFNums, passed as array number 4.
    ''' </summary>
    Private Sub lblO1_MouseDown(ByVal e As Object, ByVal i As System.EventArgs)

        Dim intPosition As Short = 0

        For loopCounter As Short = 1 To 6

            If labPFNums(loopCounter).Name = e.name Then
                intPosition = loopCounter
            End If

        Next

        PlaceInSubMatrix(4, intPosition)

    End Sub

    Private Sub lblO1_DragOver(ByVal e As Object, ByVal i As System.Windows.Forms.DragEventArgs)

        Dim intPosition As Short

        For loopCounter As Short = 1 To 6

            If labPFNums(loopCounter).Name = e.name Then
                intPosition = loopCounter
            End If

        Next

        ' Drags over the fourth row are also accepted as a move.
        i.Effect = System.Windows.Forms.DragDropEffects.Move

    End Sub

    ''' <summary>
    ''' Same search over labCNums, passed as array number 5, the last of the five label arrays.
    ''' </summary>
    Private Sub lblW1_MouseDown(ByVal e As Object, ByVal i As System.EventArgs)

        Dim intPosition As Short = 0

        For loopCounter As Short = 1 To 6

            If labCNums(loopCounter).Name = e.name Then
                intPosition = loopCounter
            End If

        Next

        PlaceInSubMatrix(5, intPosition)

    End Sub

    Private Sub lblW1_DragOver(ByVal e As Object, ByVal i As System.Windows.Forms.DragEventArgs)

        Dim intPosition As Short

        For loopCounter As Short = 1 To 6

            If labCNums(loopCounter).Name = e.name Then
                intPosition = loopCounter
            End If

        Next

        ' Drags over the fifth row are also accepted as a move.
        i.Effect = System.Windows.Forms.DragDropEffects.Move

    End Sub
#End Region
End Class
