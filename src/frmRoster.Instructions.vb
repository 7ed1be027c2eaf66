' Handles the roster screen's buttons for the loaded team: assigning training instructions that
' shift a player's preference values, opening and judging contract extension offers, showing an
' injury report, recalling a player from the affiliate team, and opening the renounce dialog. The
' selected player id lives in iSelectedPID through intPlayer, where 0 means no selection.
' butExtension_Click copies it into intOfferPlayer so butOfferExtension_Click can restore it
' later. The offer amount, years and raise fields are reset when the dialog opens and read when
' the offer is made. Accepted extensions and recalls are logged both to TransactionList and to the
' Transactions table of the working save through DAO.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
#If Not Win32 Then
Imports Microsoft.Win32
#End If
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads and writes go straight to iSelectedPID. Handlers treat a value above 0 as a selected
    ''' player and set it back to 0 to clear the selection.
    ''' </summary>
    Private Property intPlayer As Short
        Get
            Return iSelectedPID
        End Get
        Set(ByVal value As Short)
            iSelectedPID = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the player whose renounce dialog is open, stored in MClickedRenounce, so the
    ''' confirmation acts on that player even if the selection changes.
    ''' </summary>
    Private Property intRenounced As Short
        Get
            Return MClickedRenounce
        End Get
        Set(ByVal value As Short)
            MClickedRenounce = value
        End Set
    End Property
    ''' <summary>
    ''' Player the open extension dialog refers to, captured when the dialog opens and copied back
    ''' into intPlayer when the offer is submitted.
    ''' </summary>
    Dim intOfferPlayer As Short
    ''' <summary>
    ''' Per-season amount offered, backed by lngOfferAmount. On acceptance the year loop raises it
    ''' in place, so afterwards it holds the amount for the year after the last one written.
    ''' </summary>
    Private Property lngOffer As Integer
        Get
            Return lngOfferAmount
        End Get
        Set(ByVal value As Integer)
            lngOfferAmount = value
        End Set
    End Property
    Dim lngDemand As Integer
    ''' <summary>
    ''' Number of extension years offered, backed by iOfferYears.
    ''' </summary>
    Private Property intOffer As Short
        Get
            Return iOfferYears
        End Get
        Set(ByVal value As Short)
            iOfferYears = value
        End Set
    End Property
    ''' <summary>
    ''' Yearly raise in whole percent, parsed from txtRaise by butRaise_Click and capped at 10 when
    ''' an offer is submitted.
    ''' </summary>
    Dim intRaise As Short
    ''' <summary>
    ''' When False, a recall also rebuilds the loaded team's roster setup.
    ''' </summary>
    Dim blnNewRoster As Boolean


    ''' <summary>
    ''' Adds a timed instruction for the chosen player and moves preference points from the expense
    ''' category to the instruction category. Categories are indexed 0 to 3 as perimeter, jumper,
    ''' post and drive, using slot 2 of each preference. SuggestionID packs both choices as
    ''' (instruction+1)*10 + (expense+1). For example, instruction index 1 with expense index 2
    ''' gives 23, and Int(23/10) = 2 recovers the instruction.
    ''' </summary>
    Private Sub butAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDoInstruction.Click
        Dim blnCheck As Boolean
        Dim lngLength As Integer
        Dim NewSuggestion As clsSuggestion
        Dim intLength As Short
        Dim i As Short
        Dim lngExpense As Short
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' All three combo boxes need a selection. The Or evaluates every test, which is harmless
        ' here because each one only reads SelectedIndex.
        If cmbLength.SelectedIndex < 0 Or cmbInstruction.SelectedIndex < 0 Or cmbExpense.SelectedIndex < 0 Then
            MsgBox("You must select all options first!")
        Else
            blnCheck = True
            ' Rejects a second active instruction of the same kind for the same player, whatever
            ' its expense choice. An entry counts as active while Length > TimeExpired.
            For i = 1 To SuggestionList.Count
                If SuggestionList.Item(i).Player = cmbPlayer.SelectedValue And SuggestionList.Item(i).Length > SuggestionList.Item(i).TimeExpired And Int(SuggestionList.Item(i).SuggestionID / 10) = cmbInstruction.SelectedIndex + 1 Then
                    blnCheck = False
                End If
            Next
            If blnCheck = True Then
                NewSuggestion = New clsSuggestion
                With NewSuggestion
                    ' Length steps by 7 for each combo index, so index 0 gives 7 and index 2 gives
                    ' 21.
                    .Length = (cmbLength.SelectedIndex + 1) * 7
                    .Player = cmbPlayer.SelectedValue
                    .SuggestedBy = 3
                    .SuggestedTo = 3
                    .SuggestionID = (cmbInstruction.SelectedIndex + 1) * 10 + (cmbExpense.SelectedIndex + 1)
                    .TeamID = League.TeamLoaded
                    .TimeExpired = 0
                End With
                SuggestionList.Add(NewSuggestion)
                With PlayerList.Item(cmbPlayer.SelectedValue)
                    ' The amount moved starts at 5 and is lowered to the expense preference's
                    ' current value when that is below 5, so the expense preference cannot drop
                    ' below zero. For example, a perimeter value of 3 gives an amount of 3.
                    lngExpense = 5
                    If cmbExpense.SelectedIndex = 0 Then
                        If .GetPrefPerim(2) < 5 Then
                            lngExpense = .GetPrefPerim(2)
                        End If
                    ElseIf cmbExpense.SelectedIndex = 1 Then
                        If .GetPrefJumper(2) < 5 Then
                            lngExpense = .GetPrefJumper(2)
                        End If
                    ElseIf cmbExpense.SelectedIndex = 2 Then
                        If .GetPrefPost(2) < 5 Then
                            lngExpense = .GetPrefPost(2)
                        End If
                    ElseIf cmbExpense.SelectedIndex = 3 Then
                        If .GetPrefDrive(2) < 5 Then
                            lngExpense = .GetPrefDrive(2)
                        End If
                    End If
                    ' The same amount is added to the instruction category and then subtracted
                    ' from the expense category, so the sum of the four preferences is unchanged.
                    ' For example, Post 10, Perim 3, instruction Post and expense Perim give Post
                    ' 13 and Perim 0. If both choices name the same category, the net change is
                    ' zero.
                    If cmbInstruction.SelectedIndex = 0 Then
                        .SetPrefPerim(.GetPrefPerim(2) + lngExpense, 2)
                    ElseIf cmbInstruction.SelectedIndex = 1 Then
                        .SetPrefJumper(.GetPrefJumper(2) + lngExpense, 2)
                    ElseIf cmbInstruction.SelectedIndex = 2 Then
                        .SetPrefPost(.GetPrefPost(2) + lngExpense, 2)
                    ElseIf cmbInstruction.SelectedIndex = 3 Then
                        .SetPrefDrive(.GetPrefDrive(2) + lngExpense, 2)
                    End If

                    If cmbExpense.SelectedIndex = 0 Then
                        .SetPrefPerim(.GetPrefPerim(2) - lngExpense, 2)
                    ElseIf cmbExpense.SelectedIndex = 1 Then
                        .SetPrefJumper(.GetPrefJumper(2) - lngExpense, 2)
                    ElseIf cmbExpense.SelectedIndex = 2 Then
                        .SetPrefPost(.GetPrefPost(2) - lngExpense, 2)
                    ElseIf cmbExpense.SelectedIndex = 3 Then
                        .SetPrefDrive(.GetPrefDrive(2) - lngExpense, 2)
                    End If
                    ' Instructions longer than the shortest carry a risk. A roll from 1 to 90
                    ' above Personality lowers AttitudeC by the length index, 1 or more. A player
                    ' with Personality of 90 or more never loses attitude.
                    If cmbLength.SelectedIndex > 0 Then
                        intLength = Int(Rnd() * 90) + 1
                        If intLength > .Personality Then
                            .AttitudeC = .AttitudeC - cmbLength.SelectedIndex
                        End If
                    End If
                End With
                ' Calls the selection handler directly so the player panel redraws with the new
                ' preferences and suggestion.
                cmbPlayer_SelectedIndexChanged(cmbPlayer, New System.EventArgs())
            Else
                MsgBox("You have already assigned this instruction to this player!")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the extension dialog only when a player is selected. It blanks the inputs and zeroes
    ''' the offer fields first, so no values from an earlier offer carry over.
    ''' </summary>
    Private Sub butExtension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butExtension.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        If intPlayer > 0 Then
            labReply.Text = " "
            txtContract.Text = " "
            txtYears.Text = " "
            txtRaise.Text = " "
            lngDemand = 0
            lngOffer = 0
            intOffer = 0
            intRaise = 0
            labContract.Text = "$0"
            labYears.Text = "0 years"
            labRaise.Text = "0% raise"
            ShowExtension()
            ' Centres the frame horizontally on frmBackground's width but vertically on this
            ' form's height.
            fraExtension.Left = frmBackground.Width / 2 - fraExtension.Width / 2
            fraExtension.Top = Me.Height / 2 - fraExtension.Height / 2
            fraExtension.Visible = True
            intOfferPlayer = intPlayer
        End If
    End Sub
    ''' <summary>
    ''' Builds a text report of every injured player on the loaded team's current roster. Each line
    ''' shows the name, the injury, an effectiveness percentage and the days injured.
    ''' </summary>
    Private Sub butInjury_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butInjury.Click
        Dim i As Short
        Dim lngCurEndurance As Integer
        Dim lngCurScoring As Integer
        Dim lngInjuryWeek As Integer
        Dim lngInjuryScoring As Integer
        Dim objInjuredPlayer As clsPlayer
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        labInjuries.Text = ""
        For i = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
            objInjuredPlayer = PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(i))
            If objInjuredPlayer.InjuryID > 0 Then
                ' Past the halfway point of the injury, or beyond 30 days, the injury's own effect
                ' values are used unchanged. Before that, the values are interpolated.
                If (objInjuredPlayer.TimeInjured / objInjuredPlayer.InjuryLength >= 0.5) Or objInjuredPlayer.TimeInjured > 30 Then
                    ' The percentage is half the endurance share plus half the scoring effect. For
                    ' example, EnduranceMax 100, endurance effect 80 and scoring effect 70 give
                    ' Int(100*0.8/2) + Int(70/2) = 40 + 35 = 75.
                    labInjuries.Text = labInjuries.Text & objInjuredPlayer.GetFirstName & " " & objInjuredPlayer.GetLastName & " - " & InjuryList.Item(objInjuredPlayer.InjuryID).GetInjuryName & " (" & CStr(Int(((Int(objInjuredPlayer.EnduranceMax * (InjuryList.Item(objInjuredPlayer.InjuryID).EffEndurance / 100) / 2)) + (Int(InjuryList.Item(objInjuredPlayer.InjuryID).EffScoring / 2))))) & "% - " & CInt(objInjuredPlayer.TimeInjured) & " days)" & vbNewLine
                Else
                    ' The value moves linearly from 100 at TimeInjured = 0 to the effect value at
                    ' half of InjuryLength. For example, effect 60, length 20 and time 5 give
                    ' Int(40 * (10-5)/10) + 60 = 80.
                    lngCurEndurance = Int((100 - InjuryList.Item(objInjuredPlayer.InjuryID).EffEndurance) * ((objInjuredPlayer.InjuryLength / 2 - objInjuredPlayer.TimeInjured) / (objInjuredPlayer.InjuryLength / 2))) + InjuryList.Item(objInjuredPlayer.InjuryID).EffEndurance
                    lngCurScoring = Int((100 - InjuryList.Item(objInjuredPlayer.InjuryID).EffScoring) * ((objInjuredPlayer.InjuryLength / 2 - objInjuredPlayer.TimeInjured) / (objInjuredPlayer.InjuryLength / 2))) + InjuryList.Item(objInjuredPlayer.InjuryID).EffScoring
                    labInjuries.Text = labInjuries.Text & objInjuredPlayer.GetFirstName & " " & objInjuredPlayer.GetLastName & " - " & InjuryList.Item(objInjuredPlayer.InjuryID).GetInjuryName & " (" & CStr(Int(((Int(objInjuredPlayer.EnduranceMax * (lngCurEndurance / 100) / 2)) + (Int(lngCurScoring / 2))))) & "% - " & CInt(objInjuredPlayer.TimeInjured) & " days)" & vbNewLine
                End If
            End If
        Next

        ' Same centring rule as the extension frame: horizontal on frmBackground, vertical on this
        ' form.
        fraInjuryReport.Left = frmBackground.Width / 2 - fraInjuryReport.Width / 2
        fraInjuryReport.Top = Me.Height / 2 - fraInjuryReport.Height / 2
        fraInjuryReport.Visible = True
    End Sub
    ''' <summary>
    ''' Cancels the cut by clearing the selection and hiding the warning.
    ''' </summary>
    Private Sub butNoCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNoCut.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        intPlayer = 0
        fraCutWarning.Visible = False
    End Sub
    ''' <summary>
    ''' Closes the extension dialog without an offer, clears the selection and refreshes the roster
    ''' option buttons.
    ''' </summary>
    Private Sub butNoExtension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNoExtension.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        intPlayer = 0
        ShowRosterOption()
        fraExtension.Visible = False
    End Sub
    ''' <summary>
    ''' Checks an extension offer, runs the player's response, and on acceptance writes the new
    ''' contract years and logs the transaction. It is only available outside multiplayer leagues or
    ''' when no user is loaded.
    ''' </summary>
    Private Sub butOfferExtension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOfferExtension.Click
        Dim blnCheck As Boolean
        Dim objOffer As clsTransaction
        Dim objExistContract As Short
        Dim intYearCounter As Short
        Dim lngRaise As Integer
        Dim lngIncrease As Integer
        Dim i As Short
        Dim rsTransactions As DAO.Recordset
        Dim dbCurrent As DAO.Database
        Dim intAction As Short
        Dim strAction As String
        Dim objTransaction As New clsTransaction
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        If League.IsMPLeague = False Or UserLoaded = 0 Then
            intPlayer = intOfferPlayer
            blnCheck = True
            ' Existing years left plus the new years may not exceed 6. For example, with 2 years
            ' left the message allows at most 4.
            If intOffer + PlayerList.Item(intPlayer).ContractYearsLeft > 6 Then
                MsgBox("You cannot offer more than a " & CStr(6 - PlayerList.Item(intPlayer).ContractYearsLeft) & " year extension")
                blnCheck = False
            ElseIf intOffer = 0 Then
                MsgBox("You cannot offer a 0 year extension")
                blnCheck = False
            End If
            If intRaise > 10 Then
                MsgBox("You cannot offer more than a 10% raise")
                blnCheck = False
            End If
            ' Finds the last of contract slots 1 to 7 that holds a salary, which is used as the
            ' current contract amount. If every slot is 0, objExistContract stays 0.
            For i = 1 To 7
                If PlayerList.Item(intPlayer).GetContractYear(i) > 0 Then
                    objExistContract = i
                End If
            Next
            ' Players with GetExperience(1) above 4 are held to 10.5% over the current amount, so
            ' 1,000,000 allows up to 1,105,000. Otherwise the league maximum from GetLeagueMax(4)
            ' applies. Because of the ElseIf, a failed cap check skips the later amount checks.
            If lngOffer > PlayerList.Item(intPlayer).GetContractYear(objExistContract) * 1.105 And PlayerList.Item(intPlayer).GetExperience(1) > 4 Then
                MsgBox("You cannot offer more than a 10.5% increase from the current contract")
                blnCheck = False
            ElseIf lngOffer > League.GetLeagueMax(4) Then
                MsgBox("You cannot offer more than the league maximum of $" & Format(League.GetLeagueMax(4), "0,000") & " per season")
                blnCheck = False
            ElseIf lngOffer = 0 Then
                MsgBox("You cannot offer a $0 contract")
                blnCheck = False
            End If
            If blnCheck = True Then
                ' With more than one chance left, the offer is measured against the player's
                ' current demands and ReplyExtension answers a short offer. On the last chance it
                ' is measured against the minimums instead, and failing ends talks by setting
                ' ChancesLeft to 0 and cutting AttitudeO by 10.
                If PlayerList.Item(intPlayer).ChancesLeft > 1 Then
                    If lngOffer < PlayerList.Item(intPlayer).CurrentDemand Or intOffer < PlayerList.Item(intPlayer).YearsDemand Or intRaise < PlayerList.Item(intPlayer).RaiseDemand Then
                        ReplyExtension()
                        blnCheck = False
                    Else
                        blnCheck = True
                    End If
                Else
                    If lngOffer < PlayerList.Item(intPlayer).MinimumAccepting Or intOffer < PlayerList.Item(intPlayer).MinimumYears Or intRaise < PlayerList.Item(intPlayer).MinimumRaise Then
                        blnCheck = False
                        PlayerList.Item(intPlayer).ChancesLeft = 0
                        labReply.Text = "Sorry, that offer just isn't acceptable."
                        PlayerList.Item(intPlayer).AttitudeO = PlayerList.Item(intPlayer).AttitudeO - 10
                        ShowExtension()
                    Else
                        blnCheck = True
                    End If
                End If
            End If
            If blnCheck = True Then
                lngRaise = 0
                labReply.Text = "I accept your offer!"
                ' The raise is a fixed amount worked out once from the first year, so it does not
                ' compound. For example, 1,000,000 at 5% over 3 years writes 1,000,000, 1,050,000
                ' and 1,100,000, and lngRaise ends as their total of 3,150,000.
                lngIncrease = Int(lngOffer * (intRaise / 100))
                For intYearCounter = 1 To intOffer
                    ' New years go into the slots after the existing ContractYearsLeft. That count
                    ' is only increased after the loop, so the slot numbers stay correct.
                    PlayerList.Item(intPlayer).SetContractYear(lngOffer, PlayerList.Item(intPlayer).ContractYearsLeft + intYearCounter)
                    PlayerList.Item(intPlayer).ContractValue = PlayerList.Item(intPlayer).ContractValue + lngOffer
                    lngRaise = lngRaise + lngOffer
                    lngOffer = lngOffer + lngIncrease
                Next
                PlayerList.Item(intPlayer).ContractYears = PlayerList.Item(intPlayer).ContractYears + intOffer
                PlayerList.Item(intPlayer).ContractYearsLeft = PlayerList.Item(intPlayer).ContractYearsLeft + intOffer
                PlayerList.Item(intPlayer).CanBeExtended = False
                PlayerList.Item(intPlayer).AttitudeO = 100
                PlayerList.Item(intPlayer).Motivation = PlayerList.Item(intPlayer).Motivation - 5
                DAODBEngine_definst.SetOption(62, 15000)
                ' Opens the working save exclusively and read-write, appends one Transactions row,
                ' then closes both objects and releases them as COM objects so the file is not
                ' left open.
                dbCurrent = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                rsTransactions = dbCurrent.OpenRecordset("Transactions")
                rsTransactions.AddNew()
                rsTransactions.Fields("PlayerID").Value = PlayerList.Item(intPlayer).UniqueID
                rsTransactions.Fields("PlayerName").Value = PlayerList.Item(intPlayer).GetFirstName & " " & PlayerList.Item(intPlayer).GetLastName
                rsTransactions.Fields("Day").Value = League.GameDate
                rsTransactions.Fields("Season").Value = League.SeasonID
                rsTransactions.Fields("Transaction").Value = "Agreed to " & CStr(intOffer) & " year extension with the " & TeamList.Item(League.TeamLoaded).GetTeamName & " worth $" & Format(lngRaise, "0,000") & " (" & ConvertDate(League.GameDate) & ")"
                rsTransactions.Fields("TeamID").Value = TeamList.Item(League.TeamLoaded).TeamID
                rsTransactions.Update(1, False)
                rsTransactions.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rsTransactions)
                dbCurrent.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)
                ' Also adds a news-style entry to the in-memory transaction list.
                strAction = "The " & TeamList.Item(League.TeamLoaded).GetTeamName & " have extended the contract of " & PlayerList.Item(intPlayer).GetFirstName & " " & PlayerList.Item(intPlayer).GetLastName
                objTransaction = New clsTransaction
                With objTransaction
                    .GameDate = League.GameDate
                    .TeamID = TeamList.Item(League.TeamLoaded).TeamID
                    .Season = League.SeasonID
                    .SetAction(strAction)
                End With
                TransactionList.Add(objTransaction)
                ' Clears the selection and disables the button so an accepted offer cannot be
                ' submitted again.
                intPlayer = 0
                butOfferExtension.Enabled = False
            End If
        Else
            MsgBox("To offer an extension please email your commissioner with the details of your offer")
        End If
    End Sub
    ''' <summary>
    ''' Val reads only the leading number of the text, so non-numeric input gives a 0% raise, while
    ''' the label still shows the raw text.
    ''' </summary>
    Private Sub butRaise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRaise.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        labRaise.Text = txtRaise.Text & "% raises"
        intRaise = Val(txtRaise.Text)
    End Sub
    ''' <summary>
    ''' Moves the selected player from the affiliate back to the loaded team. It logs the move in
    ''' memory and in the save, removes him from the affiliate lists, and rebuilds roster setups
    ''' where needed.
    ''' </summary>
    Private Sub butRecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRecall.Click
        Dim i As Short
        Dim intUndrop As Short
        Dim intNewUndrop As Short
        Dim j As Short
        Dim strCheckTransaction As String
        Dim rsTransactions As DAO.Recordset
        Dim dbCurrent As DAO.Database
        Dim objTransaction As New clsTransaction
        Dim objNewSetup As New CRosterSetup
        Dim blnCheck As Boolean
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Dim strPosition As String = ""
        If intPlayer > 0 Then
            If League.IsMPLeague = False Or UserLoaded = 0 Then
                ' Position codes 1 to 5 map to PG, SG, SF, PF and C. Any other value leaves the
                ' prefix empty, so the message contains only the team names.
                If PlayerList.Item(intPlayer).Position = 1 Then
                    strPosition = "PG " & PlayerList.Item(intPlayer).GetFirstName & " " & PlayerList.Item(intPlayer).GetLastName
                ElseIf PlayerList.Item(intPlayer).Position = 2 Then
                    strPosition = "SG " & PlayerList.Item(intPlayer).GetFirstName & " " & PlayerList.Item(intPlayer).GetLastName
                ElseIf PlayerList.Item(intPlayer).Position = 3 Then
                    strPosition = "SF " & PlayerList.Item(intPlayer).GetFirstName & " " & PlayerList.Item(intPlayer).GetLastName
                ElseIf PlayerList.Item(intPlayer).Position = 4 Then
                    strPosition = "PF " & PlayerList.Item(intPlayer).GetFirstName & " " & PlayerList.Item(intPlayer).GetLastName
                ElseIf PlayerList.Item(intPlayer).Position = 5 Then
                    strPosition = "C " & PlayerList.Item(intPlayer).GetFirstName & " " & PlayerList.Item(intPlayer).GetLastName
                End If
                strCheckTransaction = TeamList.Item(League.TeamLoaded).GetTeamName & " recall " & strPosition & " from " & TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GetCityName & " of the development league."
                objTransaction.GameDate = League.GameDate
                objTransaction.TeamID = League.TeamLoaded
                objTransaction.Season = League.SeasonID
                objTransaction.SetAction(strCheckTransaction)
                TransactionList.Add(objTransaction)
                objTransaction = Nothing

                'Record the transaction
                DAODBEngine_definst.SetOption(62, 15000)
                dbCurrent = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                rsTransactions = dbCurrent.OpenRecordset("Transactions")
                rsTransactions.AddNew()
                rsTransactions.Fields("PlayerID").Value = PlayerList.Item(intPlayer).UniqueID
                rsTransactions.Fields("PlayerName").Value = PlayerList.Item(intPlayer).GetFirstName & " " & PlayerList.Item(intPlayer).GetLastName
                rsTransactions.Fields("Day").Value = League.GameDate
                rsTransactions.Fields("Season").Value = League.SeasonID
                rsTransactions.Fields("Transaction").Value = "Recalled from " & TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GetCityName & " of the development league (" & ConvertDate(League.GameDate) & ")"
                rsTransactions.Fields("TeamID").Value = TeamList.Item(League.TeamLoaded).TeamID
                rsTransactions.Update(1, False)
                rsTransactions.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rsTransactions)
                dbCurrent.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)

                'Remove player from affiliate roster
                TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).NumPlayers = TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).NumPlayers - 1
                ' Scans slots 1 to 15. A match in the current players list shifts slots i through
                ' 20 left by one and zeroes slot 20. A match in the depth chart only blanks that
                ' slot, without shifting.
                For i = 1 To 15
                    If TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GetCurrentPlayers(i) = intPlayer Then
                        For j = i To 19
                            TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).SetCurrentPlayers(TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GetCurrentPlayers(j + 1), j)
                        Next
                        TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).SetCurrentPlayers(0, 20)
                    End If
                    If TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GetDepthChart(i) = intPlayer Then
                        TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).SetDepthChart(0, i)
                    End If
                Next

                'If AI is controlling the affiliate - create new roster based on available other players to cover for one that is missing
                If League.LocalMode = True Then
                    ' The affiliate's setup is rebuilt only when the AI runs it. In local mode
                    ' that means no coach or a coach other than the loaded user; otherwise, a GM
                    ' other than the loaded user.
                    If TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GetCoachID(1) > 0 Then
                        If TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GetCoachID(1) <> UserLoaded Then
                            objNewSetup.Initialize(TeamList.Item(League.TeamLoaded).AffilID, False)
                        End If
                    Else
                        objNewSetup.Initialize(TeamList.Item(League.TeamLoaded).AffilID, False)
                    End If
                ElseIf TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GMID <> UserLoaded Then
                    objNewSetup.Initialize(TeamList.Item(League.TeamLoaded).AffilID, False)
                End If
                ' The player stops counting as inactive on the loaded team.
                TeamList.Item(League.TeamLoaded).NumInactive = TeamList.Item(League.TeamLoaded).NumInactive - 1
                PlayerList.Item(intPlayer).Inactive = False
                If blnNewRoster = False Then
                    objNewSetup.Initialize(League.TeamLoaded, False)
                End If
                ShowRosterOption()
            Else
                MsgBox("To recall this player from your affiliate please email your commissioner")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the renounce confirmation for the selected player and records him in intRenounced. The
    ''' confirm button is enabled only outside multiplayer leagues or when no user is loaded;
    ''' otherwise the text asks the user to contact the commissioner.
    ''' </summary>
    Private Sub butRenounce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRenounce.Click

        Dim strMessage As String
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        If intPlayer > 0 Then
            fraRenounce.Left = frmBackground.Width / 2 - fraRenounce.Width / 2
            fraRenounce.Top = Me.Height / 2 - fraRenounce.Height / 2
            intRenounced = intPlayer
            If League.IsMPLeague = False Or UserLoaded = 0 Then
                labRenounce.Text = "You are about to renounce your rights on " & PlayerList.Item(intPlayer).GetFirstName & " " & PlayerList.Item(intPlayer).GetLastName & ". By doing so you will free up the cap space assigned by his contract but you will lose any Bird rights your team may have with this player."
                butRenounceOK.Enabled = True
            Else
                labRenounce.Text = "You are about to renounce your rights on " & PlayerList.Item(intPlayer).GetFirstName & " " & PlayerList.Item(intPlayer).GetLastName & ". By doing so you will free up the cap space assigned by his contract but you will lose any Bird rights your team may have with this player. If you wish to do this please contact your commissioner."
                butRenounceOK.Enabled = False
            End If
            fraRenounce.Visible = True

        End If


    End Sub
End Class
