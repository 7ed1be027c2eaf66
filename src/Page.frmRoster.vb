' Runs the team roster screen. Its button handlers open centred panels for rookie and team
' options, rookie and Euro signings, and qualifying offers. Each handler uses the global
' iSelectedPID, and each panel's text is built from that player's PlayerList data. When the game
' is a multiplayer league with a user loaded, the handlers show the same terms, but they disable
' the action button and tell the user to email the commissioner. Load fills the league combo from
' League data and sets the combo's index from League.TeamLoaded before it marks the form as
' loaded.
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form
#Region " Code Added by the Form Wizard "
    ''' <summary>
    ''' The brackets let the reserved word End serve as a field name.
    ''' </summary>
    Dim [end] As System.Windows.Forms.CheckBox
#End Region

    ''' <summary>
    ''' This is the contract length picked with butYears. Val's Double result is converted to Int16,
    ''' so "2.5" rounds to even and gives 2, and a value outside the Int16 range throws.
    ''' </summary>
    Dim iOfferYears As Int16
    ''' <summary>
    ''' This list backs cmbLeague's DataSource. It is kept as a field so Load can clear it and
    ''' refill it each time the form loads.
    ''' </summary>
    Dim cmbLeagueItems As New System.Collections.ArrayList

    Private Sub butRookieOption_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butRookieOption.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' With no player selected (iSelectedPID of 0 or less), the click only plays the beep. A
        ' button caption other than the two handled below also does nothing.
        If iSelectedPID > 0 Then
            If butRookieOption.Text = "Rookie Option" Then
                ' ComputeDemands runs only on the rookie path, and it runs before the label text
                ' below reads lngOfferAmount.
                ComputeDemands()
                ' Horizontal centring uses the parent background's width but vertical centring
                ' uses this form's height. For example, a background 1000 wide and a frame 400
                ' wide give Left = 300.
                fraRookieOption.Left = frmBackground.Width / 2 - fraRookieOption.Width / 2
                fraRookieOption.Top = Me.Height / 2 - fraRookieOption.Height / 2
                erx = iSelectedPID
                ' The action button is enabled when the league is not multiplayer or when
                ' UserLoaded is 0. In the other case the text points to the commissioner.
                If Not League.IsMPLeague Or UserLoaded = 0 Then
                    ' ContractYears of exactly 2 gets the third-season wording. Any other value
                    ' falls to the fourth-and-final-season text.
                    If PlayerList.Item(iSelectedPID).ContractYears = 2 Then
                        labRookieOption.Text = "You are about to pickup the rookie option on " + PlayerList.Item(iSelectedPID).GetFirstName + " " + PlayerList.Item(iSelectedPID).GetLastName + ". This will give him a 3rd season under contract with your team. The option is worth $" + Format(lngOfferAmount, "0,000") + " for the 3rd year of the contract and you will be able to add a 4th year as well. If you wish to pickup this option click the 'Exercise Option' button or if you wish to wait click 'Cancel'. Remember that this option can only be picked up before October 1st of the player's second season."
                    Else
                        labRookieOption.Text = "You are about to pickup the rookie option on " + PlayerList.Item(iSelectedPID).GetFirstName + " " + PlayerList.Item(iSelectedPID).GetLastName + ". This will give him a 4th season under contract with your team. The option is worth $" + Format(lngOfferAmount, "0,000") + " for the 4th and final year of this contract. If you wish to pickup this option click the 'Exercise Option' button or if you wish to wait click 'Cancel'. Remember that this option can only be picked up before October 1st of the player's third season."
                    End If
                    butSignOption.Enabled = True
                Else
                    If PlayerList.Item(iSelectedPID).ContractYears = 2 Then
                        labRookieOption.Text = "You are about to pickup the rookie option on " + PlayerList.Item(iSelectedPID).GetFirstName + " " + PlayerList.Item(iSelectedPID).GetLastName + ". This will give him a 3rd season under contract with your team. The option is worth $" + Format(lngOfferAmount, "0,000") + " for the 3rd year of the contract and you will be able to add a 4th year as well. If you wish to pickup this option email your commissioner. Remember that this option can only be picked up before October 1st of the player's second season."
                    Else
                        labRookieOption.Text = "You are about to pickup the rookie option on " + PlayerList.Item(iSelectedPID).GetFirstName + " " + PlayerList.Item(iSelectedPID).GetLastName + ". This will give him a 4th season under contract with your team. The option is worth $" + Format(lngOfferAmount, "0,000") + " for the 4th and final year of this contract. If you wish to pickup this option email your commissioner. Remember that this option can only be picked up before October 1st of the player's third season."
                    End If
                    butSignOption.Enabled = False
                End If
                fraRookieOption.Visible = True
            ElseIf butRookieOption.Text = "Team Option" Then
                fraRookieOption.Left = frmBackground.Width / 2 - fraRookieOption.Width / 2
                fraRookieOption.Top = Me.Height / 2 - fraRookieOption.Height / 2
                erx = iSelectedPID
                If Not League.IsMPLeague Or UserLoaded = 0 Then
                    ' The option salary shown is the player's stored contract year 1 figure.
                    ' ComputeDemands is not called on this path.
                    labRookieOption.Text = "You are about to pickup your team option on " + PlayerList.Item(iSelectedPID).GetFirstName + " " + PlayerList.Item(iSelectedPID).GetLastName + ". This will cause him to play the final season of his contract for you this year for a salary of $" + Format(PlayerList.Item(iSelectedPID).GetContractYear(1), "0,000") + ". If you wish to pickup this option click the 'Exercise Option' button or if you wish to wait click 'Cancel'. If you do not pick up the option now he will become a free agent after the day is processed."
                    butSignOption.Enabled = True
                Else
                    labRookieOption.Text = "You are about to pickup your team option on " + PlayerList.Item(iSelectedPID).GetFirstName + " " + PlayerList.Item(iSelectedPID).GetLastName + ". This will cause him to play the final season of his contract for you this year for a salary of $" + Format(PlayerList.Item(iSelectedPID).GetContractYear(1), "0,000") + ". If you wish to pickup this option email your commissioner. If you do not pick up the option now he will become a free agent after the day is processed."
                    butSignOption.Enabled = False
                End If
                fraRookieOption.Visible = True
            End If
        End If
    End Sub

    Private Sub butSignDraftPick_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSignDraftPick.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Dim offerAmount As Integer = 0
        ' The rights box is unchecked on every click, even when no player is selected. This stops
        ' a previous overseas choice from carrying into a new offer.
        chkRights.Checked = False
        If iSelectedPID > 0 Then
            Dim savedSalary As Integer
            If butSignDraftPick.Text = "Sign Rookie" Then
                ' TeamLoaded values of 32 or less take the second-round path and values above 48
                ' take the Euro path. Teams 33 to 48 get no panel for "Sign Rookie".
                If League.TeamLoaded <= 32 Then
                    txtDraftPickYears.Visible = True
                    picCover.Visible = False
                    ' Only the second-round path shows the retain-rights box. The Euro and
                    ' qualifying paths hide it.
                    chkRights.Visible = True
                    fraSignPick.Left = frmBackground.Width / 2 - fraSignPick.Width / 2
                    fraSignPick.Top = Me.Height / 2 - fraSignPick.Height / 2
                    erx = iSelectedPID
                    If Not League.IsMPLeague Or UserLoaded = 0 Then
                        labSignPick.Text = "You are about to sign your 2nd round draft choice " + PlayerList.Item(iSelectedPID).GetFirstName + " " + PlayerList.Item(iSelectedPID).GetLastName + ". The contract will be worth $" + Format(League.GetLeagueMin(0), "0,000") + " for the first season and you can choose from 1-3 years in the box below for the length of the contract. If you wish to proceed, click the 'Make Offer' button or press 'Cancel' to not sign the player at this time. You do not have to sign 2nd round picks. You may cut him with no penalty now or he will automatically be released at the end of the free agent period if he is still unsigned. You can also check the box and then click the 'Make Offer' button to allow the player to play overseas while you retain his rights."
                        butSignPick.Enabled = True
                    Else
                        labSignPick.Text = "You are about to sign your 2nd round draft choice " + PlayerList.Item(iSelectedPID).GetFirstName + " " + PlayerList.Item(iSelectedPID).GetLastName + ". The contract will be worth $" + Format(League.GetLeagueMin(0), "0,000") + " for the first season and you can choose from 1-3 years in the box below for the length of the contract. If you wish to proceed, email your commissioner the details of your contract offer. You do not have to sign 2nd round picks. You may cut him with no penalty now or he will automatically be released at the end of the free agent period if he is still unsigned."
                        butSignPick.Enabled = False
                    End If
                    fraSignPick.Visible = True
                ElseIf League.TeamLoaded > 48 Then ' Euro Leagues
                    txtDraftPickYears.Visible = True
                    picCover.Visible = False
                    chkRights.Visible = False
                    fraSignPick.Left = frmBackground.Width / 2 - fraSignPick.Width / 2
                    fraSignPick.Top = Me.Height / 2 - fraSignPick.Height / 2
                    erx = iSelectedPID
                    ' The Euro offer is Credits times 3000, truncated, with a 50,000 floor. For
                    ' example, Credits 10 gives 30,000, which is raised to 50,000, and Credits 20
                    ' gives 60,000.
                    offerAmount = Int(PlayerList.Item(iSelectedPID).Credits * 3000)
                    If offerAmount < 50000 Then offerAmount = 50000

                    If Not League.IsMPLeague Or UserLoaded = 0 Then
                        labSignPick.Text = "You are about to sign  " + PlayerList.Item(iSelectedPID).GetFirstName + " " + PlayerList.Item(iSelectedPID).GetLastName + ". The contract will be worth $" + Format(offerAmount, "0,000") + " per season and you can choose from 1-3 years in the box below for the length of the contract. If you wish to proceed, click the 'Make Offer' button or press 'Cancel' to not sign the player at this time. You do not have to sign this player. You may cut him with no penalty now or he will automatically be released at the end of the free agent period if he is still unsigned."
                        butSignPick.Enabled = True
                    Else
                        labSignPick.Text = "You are about to sign  " + PlayerList.Item(iSelectedPID).GetFirstName + " " + PlayerList.Item(iSelectedPID).GetLastName + ". The contract will be worth $" + Format(offerAmount, "0,000") + " per season and you can choose from 1-3 years in the box below for the length of the contract. If you wish to proceed, email your commissioner the details of your contract offer. You do not have to sign this player. You may cut him with no penalty now or he will automatically be released at the end of the free agent period if he is still unsigned."
                        butSignPick.Enabled = False
                    End If
                    ' lngEuroOffer is written only on the Euro path. The 2nd round and qualifying offer
                    ' paths leave it unchanged.
                    lngEuroOffer = offerAmount
                    fraSignPick.Visible = True
                End If
            ElseIf butSignDraftPick.Text = "Qualifying Offer" Then
                ' A qualifying offer is always one year, so the years box is hidden and picCover
                ' is shown in its place.
                txtDraftPickYears.Visible = False
                picCover.Visible = True
                chkRights.Visible = False
                fraSignPick.Left = frmBackground.Width / 2 - fraSignPick.Width / 2
                fraSignPick.Top = Me.Height / 2 - fraSignPick.Height / 2
                erx = iSelectedPID
                ' With BirdYears of 4, year 1 salary is cut to Int(salary / 2.5) for the length of
                ' the GetQualifyingOffer call. For example, 1,000,000 becomes 400,000. The
                ' original is then written back, so GetQualifyingOffer, which takes only the
                ' PlayerID, sees the reduced figure while the stored contract is left unchanged.
                If PlayerList.Item(iSelectedPID).BirdYears = 4 Then
                    ' savedSalary holds the real year 1 amount so it can be restored after the
                    ' temporary change.
                    savedSalary = PlayerList.Item(iSelectedPID).GetContractYear(1)
                    PlayerList.Item(iSelectedPID).SetContractYear(Int(PlayerList.Item(iSelectedPID).GetContractYear(1) / 2.5), 1)
                    offerAmount = GetQualifyingOffer(PlayerList.Item(iSelectedPID).PlayerID)
                    PlayerList.Item(iSelectedPID).SetContractYear(savedSalary, 1)
                Else
                    ' Without four Bird years, the offer is 96% of year 1 salary, truncated. For
                    ' example, 1,000,000 gives 960,000.
                    offerAmount = Int(PlayerList.Item(iSelectedPID).GetContractYear(1) * 0.96)
                End If
                If Not League.IsMPLeague Or UserLoaded = 0 Then
                    labSignPick.Text = "You are about to sign make a qualifying offer to " + PlayerList.Item(iSelectedPID).GetFirstName + " " + PlayerList.Item(iSelectedPID).GetLastName + ". The contract will be worth $" + Format(offerAmount, "0,000") + " and would be a one year contract if accepted. By making a qualifying offer this player will become a restricted free agent giving you the right to match any offer he receives. You also retain the right to negotiate a contract yourself with him or the player can accept this offer and become an unrestricted free agent next season. If you wish to proceed, click the 'Make Offer' button or press 'Cancel' to not sign the player at this time. If you do not make the qualifying offer the player will become an unrestricted free agent after the day is processed."
                    butSignPick.Enabled = True
                Else
                    labSignPick.Text = "You are about to sign make a qualifying offer to " + PlayerList.Item(iSelectedPID).GetFirstName + " " + PlayerList.Item(iSelectedPID).GetLastName + ". The contract will be worth $" + Format(offerAmount, "0,000") + " and would be a one year contract if accepted. By making a qualifying offer this player will become a restricted free agent giving you the right to match any offer he receives. You also retain the right to negotiate a contract yourself with him or the player can accept this offer and become an unrestricted free agent next season. If you wish to proceed, email your commissioner. If you do not make the qualifying offer the player will become an unrestricted free agent after the day is processed."
                    butSignPick.Enabled = False
                End If
                fraSignPick.Visible = True
            End If
        End If
    End Sub

    Private Sub butSignFA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSignFA.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Setting the option text to "1" before ShowRosterOption matches the state Load sets up,
        ' so the roster view is reset before the free agent form opens.
        txtRosterOption.Text = "1"
        ShowRosterOption()
        frmFreeAgents.Show()
    End Sub

    Private Sub butTrade_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butTrade.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' frmTrades is hidden while txtWord is set and the form is rebuilt. txtWord is set before
        ' FormatPage and Initialize, so anything they read from it sees "roster".
        frmTrades.Visible = False
        frmTrades.txtWord.Text = "roster"
        frmTrades.FormatPage()
        frmTrades.Initialize()
        frmTrades.Visible = True
    End Sub

    Private Sub butYears_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butYears.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' The label repeats the raw text, while iOfferYears gets Val's numeric reading. For
        ' example, "3x" shows "3x years" but stores 3, and "abc" stores 0.
        labYears.Text = txtYears.Text + " years"
        iOfferYears = Val(txtYears.Text)
    End Sub

    Private Sub frmRoster_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Both flags are cleared first, so events raised during setup run while the form still
        ' counts as not loaded.
        bFormLoaded = False : bShowSummer = False
        MdiParent = frmBackground
        ' Image.FromFile throws if the resource file is missing, so the form cannot load without
        ' it.
        BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath + "/graphics/resource/roster.res")
        ' The strategy and help frames are placed at fixed coordinates rather than positions
        ' derived from the form's size.
        fraStrategies.Top = 102 : fraStrategies.Left = 305
        fraHelp.Top = 319 : fraHelp.Left = 41
        err = 1 : ers = 1 : ert = 1
        ' SetupPage and FillForm run before the league combo is built, so the combo is still
        ' unbound while they run.
        SetupPage()
        FillForm()
        cmbLeagueItems.Clear()

        ' DataSource must be cleared before Items.Clear, because WinForms does not allow Items to
        ' be cleared on a data-bound ComboBox.
        cmbLeague.DataSource = Nothing : cmbLeague.Items.Clear()
        Dim i As Int16
        ' The two league names always get values 1 and 2. Conference names 3 to 11 are added only
        ' when foreign leagues are not ignored, which gives 2 or 11 entries.
        For i = 1 To 2
            cmbLeagueItems.Add(New ValueDescriptionPair(i, League.GetLeagueName(i)))
        Next i
        If Not League.IgnoreForeign Then
            For i = 3 To 11
                cmbLeagueItems.Add(New ValueDescriptionPair(i, League.GetConfName(i)))
            Next i
        End If
        ' DisplayMember and ValueMember are set before DataSource, so the binding takes the
        ' Description and Value properties of each ValueDescriptionPair at the point it is made.
        With cmbLeague
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbLeagueItems
        End With

        ' TeamLoaded of 32 or less selects the first league and 33 to 48 selects the second.
        ' Higher values are mapped through their Euro division.
        If League.TeamLoaded <= 32 Then
            cmbLeague.SelectedIndex = 0
        ElseIf League.TeamLoaded <= 48 Then
            cmbLeague.SelectedIndex = 1
        Else
            ' cmbLeagueItems holds league 1 at index 0, league 2 at index 1 and conference 3 at index 2, so
            ' an index is its value minus one. A division of 12 selects index 2, conference 3.
            ' Division 12 to 20 is the only range with an entry, and only when IgnoreForeign is
            ' False; otherwise setting SelectedIndex throws.
            cmbLeague.SelectedIndex = GetEuroDivision(League.TeamLoaded) - 10
        End If
        ' bFormLoaded stays False from the start of Load until the combo is filled and its index set. Any
        ' check of bFormLoaded during those steps sees False.
        bFormLoaded = True

        ' The roster view is shown only after bFormLoaded is True, so handlers that check the flag
        ' act on this call.
        txtRosterOption.Text = "1"
        ShowRosterOption()
        ' butRoster is hidden while this screen is showing.
        butRoster.Visible = False
        ' The form's position is fixed at the end of Load, after all layout and content steps.
        Top = 133
        Left = 3
    End Sub

End Class
