' Runs the office desk: each desk button plays a beep, sets its own image to imgBox's image, and
' then either shows one panel (hiding the others) or opens another form. SignFreeAgent settles a
' free agent's bidding. It clears the losing offers and charges the winner's salary exception. It
' then sets a jersey number, moves payroll between the old and new teams and writes the contract
' onto the player. It logs the signing in TransactionList and in the Transactions table of
' saves\working.pbb, and only then drops the entry from FAList. The phone handler fills the call
' and subject combo boxes from CallListPairs and SubjectPairs according to the game date and the
' user's role. Every routine reads and changes the shared League, TeamList, PlayerList and
' NonPlayerList state, keyed by UserLoaded and League.TeamLoaded.
Option Strict Off
Option Explicit On

Partial Public Class frmOffice
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Returns the ddp list itself, so pairs added through this property stay in ddp until
	''' butPhone_Click clears it.
	''' </summary>
	Private ReadOnly Property CallListPairs As ArrayList
	    Get
	        Return ddp
	    End Get
	End Property
	''' <summary>
	''' Returns the ddq list itself; butPhone_Click clears and refills it each time the phone panel
	''' opens.
	''' </summary>
	Private ReadOnly Property SubjectPairs As ArrayList
	    Get
	        Return ddq
	    End Get
	End Property
#Region "Free Agency"
	''' <summary>
	''' IsMatch means the player's last team matches the current best offer, taking over its terms.
	''' FAPlayerID identifies the FAList entry whose offers are settled.
	''' </summary>
	Private Sub SignFreeAgent(ByVal IsMatch As Boolean, ByVal FAPlayerID As Short)
		Dim TestJersey As Short
		Dim CurJersey As Boolean
		Dim db As DAO.Database
		Dim idt As New TORMETIX.clsTransaction
		Dim i, z, checker As Short
		Dim tr As DAO.Recordset
		Dim TransactionString, SigningType As String
		Dim FAOff As Short
		Dim OffPos As Short

		' Scans the whole list; if several entries share the ID, the last one wins.
		For i = 1 To FAList.Count()
			If FAList.Item(i).PlayerID = FAPlayerID Then
				OffPos = i
			End If
		Next 

		' Offers are settled for teams 1 to NumTeams when foreign leagues are ignored, otherwise
		' for all 120 team slots.
		If League.IgnoreForeign Then
			checker = 1
			z = League.NumTeams
		Else
			checker = 1
			z = 120
		End If
		With FAList.Item(OffPos)
			'Supersede everything else. If there was a competing offer on the board that was accepted, clear it.
			If IsMatch Then
				' Copies each of the seven yearly salaries and the year, total and average figures
				' of the best offer into the last team's slot, with no options and no exception,
				' and then makes that team the best offer.
				.SetException(False, PlayerList.Item(.PlayerID).LastTeamID)
				For i = 1 To 7
					.SetOptionOffer(0, PlayerList.Item(.PlayerID).LastTeamID, i)
					.SetSalaryOffer(.GetSalaryOffer(.BestOffer, i), PlayerList.Item(.PlayerID).LastTeamID, i)
				Next i
				.SetSalaryYears(.GetSalaryYears(.BestOffer), PlayerList.Item(.PlayerID).LastTeamID)
				.SetTotalSalary(.GetTotalSalary(.BestOffer), PlayerList.Item(.PlayerID).LastTeamID)
				.SetAvgSalary(.GetAvgSalary(.BestOffer), PlayerList.Item(.PlayerID).LastTeamID)
				.BestOffer = PlayerList.Item(.PlayerID).LastTeamID
			End If
			' A salary exception is recognised by its first-year salary. The mid-level is 10.11%
			' of the cap floored to 100,000, so a cap of 60,000,000 gives 6,000,000. The low one
			' is 3.374% floored to 10,000, so the same cap gives 2,020,000. Losing teams get their
			' Offered flag back and their offer zeroed. The winner's matching Used flag is set.
			For i = checker To z
				If TeamList.Item(i).TeamID <> .BestOffer Then
					If .GetException(i) Then
						If .GetSalaryOffer(i, 1) = Int(League.SalaryCap * 0.1011 / 100000.0#) * 100000.0# Then
							TeamList.Item(i).OfferedMidException = False
						ElseIf .GetSalaryOffer(i, 1) = Int(League.SalaryCap * 0.03374 / 10000.0#) * 10000.0# Then 
							TeamList.Item(i).OfferedLowException = False
						End If
					End If
					For FAOff = 1 To 7
						.SetSalaryOffer(0, i, FAOff)
						.SetOptionOffer(0, i, FAOff)
					Next FAOff
					.SetSalaryYears(0, i)
					.SetTotalSalary(0, i)
					.SetAvgSalary(0, i)
					.SetException(False, i)
				Else
					If .GetException(i) Then
						If .GetSalaryOffer(i, 1) = Int(League.SalaryCap * 0.1011 / 100000.0#) * 100000.0# Then
							TeamList.Item(i).UsedMidException = True
						ElseIf .GetSalaryOffer(i, 1) = Int(League.SalaryCap * 0.03374 / 10000.0#) * 10000.0# Then 
							TeamList.Item(i).UsedLowException = True
						End If
					End If
				End If
			Next i

			' Keeps the current number if JerseyCheck accepts it for the new team. Otherwise it
			' draws by position until one is accepted: positions 1 and 2 draw 1–25, 3 draws 15–44,
			' 4 draws 30–54 and 5 draws 40–54.
			CurJersey = JerseyCheck(.BestOffer, PlayerList.Item(.PlayerID).JerseyNum)
			If CurJersey Then
				TestJersey = PlayerList.Item(.PlayerID).JerseyNum
			End If
			Do Until CurJersey
				If PlayerList.Item(.PlayerID).Position = 1 Then
					TestJersey = Int(25 * Rnd()) + 1
				ElseIf PlayerList.Item(.PlayerID).Position = 2 Then 
					TestJersey = Int(25 * Rnd()) + 1
				ElseIf PlayerList.Item(.PlayerID).Position = 3 Then 
					TestJersey = Int(30 * Rnd()) + 15
				ElseIf PlayerList.Item(.PlayerID).Position = 4 Then 
					TestJersey = Int(25 * Rnd()) + 30
				ElseIf PlayerList.Item(.PlayerID).Position = 5 Then 
					TestJersey = Int(15 * Rnd()) + 40
				End If
				CurJersey = JerseyCheck(.BestOffer, TestJersey)
			Loop 
			PlayerList.Item(.PlayerID).JerseyNum = TestJersey
			'Adjust the cap number of his old team (if he has one). Also update his status.
			If PlayerList.Item(.PlayerID).LastTeamID > 0 And PlayerList.Item(.PlayerID).LastTeamID <> 500 Then
				' Removes the player's current first contract year from the old team's payroll.
				' CapStatus is the cap minus payroll, so it goes negative when a team is over the
				' cap.
				TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).TeamSalary = TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).TeamSalary - PlayerList.Item(.PlayerID).GetContractYear(1)
				TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).CapStatus = League.SalaryCap - TeamList.Item(PlayerList.Item(.PlayerID).LastTeamID).TeamSalary
			End If

			' A new team resets all three attitudes to 100. Returning adds 50, 10 and 10, each
			' capped at 100.
			If PlayerList.Item(.PlayerID).LastTeamID <> .BestOffer Then
				PlayerList.Item(.PlayerID).AttitudeC = 100
				PlayerList.Item(.PlayerID).AttitudeO = 100
				PlayerList.Item(.PlayerID).AttitudeT = 100
			Else
				'Congrats on re-signing with your old team. Your chemistry improves, because at least you don't hate each other...yet.
				PlayerList.Item(.PlayerID).AttitudeO += 50
				If PlayerList.Item(.PlayerID).AttitudeO > 100 Then
					PlayerList.Item(.PlayerID).AttitudeO = 100
				End If
				PlayerList.Item(.PlayerID).AttitudeC += 10
				If PlayerList.Item(.PlayerID).AttitudeC > 100 Then
					PlayerList.Item(.PlayerID).AttitudeC = 100
				End If
				PlayerList.Item(.PlayerID).AttitudeT += 10
				If PlayerList.Item(.PlayerID).AttitudeT > 100 Then
					PlayerList.Item(.PlayerID).AttitudeT = 100
				End If
			End If

			' Only the first year of the winning offer counts against the new team's payroll.
			TeamList.Item(.BestOffer).TeamSalary = TeamList.Item(.BestOffer).TeamSalary + .GetSalaryOffer(.BestOffer, 1)
			TeamList.Item(.BestOffer).CapStatus = League.SalaryCap - TeamList.Item(.BestOffer).TeamSalary
			'Award him with contract parameters and team ID. Also take him off the FA list.
			TeamList.Item(.BestOffer).NumPlayers = TeamList.Item(.BestOffer).NumPlayers + 1
			' NumPlayers is raised first so that the player fills the next one-based roster slot.
			TeamList.Item(.BestOffer).SetCurrentPlayers(.PlayerID, TeamList.Item(.BestOffer).NumPlayers)
			PlayerList.Item(.PlayerID).TeamID = .BestOffer
			PlayerList.Item(.PlayerID).ContractYears = .GetSalaryYears(.BestOffer)
			PlayerList.Item(.PlayerID).ContractYearsLeft = .GetSalaryYears(.BestOffer)
			PlayerList.Item(.PlayerID).ContractValue = .GetTotalSalary(.BestOffer)
			' All seven year slots are copied, so years past the contract length carry the offer's
			' zero values.
			For i = 1 To 7
				PlayerList.Item(.PlayerID).SetContractYear(.GetSalaryOffer(.BestOffer, i), i)
				PlayerList.Item(.PlayerID).SetOptionType(.GetOptionOffer(.BestOffer, i), i)
			Next i

			If IsMatch Then
				TransactionString = TeamList.Item(.BestOffer).GetCityName & " " & TeamList.Item(.BestOffer).GetTeamName & " match the offer to re-sign " & PlayerList.Item(.PlayerID).GetFirstName & " " & PlayerList.Item(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
			Else
				' The option type is read from the contract's final year: 0 none, 1 player, 2
				' team, 3 early termination. Any other value leaves the wording blank.
				If .GetOptionOffer(.BestOffer, .GetSalaryYears(.BestOffer)) = 0 Then
					If .BestOffer = PlayerList.Item(.PlayerID).LastTeamID Then
						TransactionString = TeamList.Item(.BestOffer).GetCityName & " " & TeamList.Item(.BestOffer).GetTeamName & " re-sign " & PlayerList.Item(.PlayerID).GetFirstName & " " & PlayerList.Item(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
					Else
						TransactionString = TeamList.Item(.BestOffer).GetCityName & " " & TeamList.Item(.BestOffer).GetTeamName & " sign " & PlayerList.Item(.PlayerID).GetFirstName & " " & PlayerList.Item(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
						' Signing with a new team clears Bird years and blocks trades until 90
						' days after day 134. On day 27, for example, that is 134 − 27 + 90 = 197
						' days.
						PlayerList.Item(.PlayerID).BirdYears = 0
						PlayerList.Item(.PlayerID).NinetyDayNoTrade = True
						PlayerList.Item(.PlayerID).DaysLeftUntilTradeable = 134 - League.GameDate + 90
					End If
				Else
					SigningType = ""
					If .GetOptionOffer(.BestOffer, .GetSalaryYears(.BestOffer)) = 1 Then
						SigningType = "player"
					ElseIf .GetOptionOffer(.BestOffer, .GetSalaryYears(.BestOffer)) = 2 Then
						SigningType = "team"
					ElseIf .GetOptionOffer(.BestOffer, .GetSalaryYears(.BestOffer)) = 3 Then
						SigningType = "early termination"
					End If
					If .BestOffer = PlayerList.Item(.PlayerID).LastTeamID Then
						TransactionString = TeamList.Item(.BestOffer).GetCityName & " " & TeamList.Item(.BestOffer).GetTeamName & " re-sign " & PlayerList.Item(.PlayerID).GetFirstName & " " & PlayerList.Item(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract with a " & SigningType & " option worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
					Else
						TransactionString = TeamList.Item(.BestOffer).GetCityName & " " & TeamList.Item(.BestOffer).GetTeamName & " sign " & PlayerList.Item(.PlayerID).GetFirstName & " " & PlayerList.Item(.PlayerID).GetLastName & " to a " & .GetSalaryYears(.BestOffer) & "-year contract with a " & SigningType & " option worth $" & Format(.GetTotalSalary(.BestOffer), "0,000")
						PlayerList.Item(.PlayerID).BirdYears = 0
						PlayerList.Item(.PlayerID).NinetyDayNoTrade = True
						PlayerList.Item(.PlayerID).DaysLeftUntilTradeable = 134 - League.GameDate + 90
					End If
				End If
			End If

			' Each signing adds a new transaction record dated and seasoned from League to the
			' in-memory list.
			idt = New TORMETIX.clsTransaction
			idt.GameDate = League.GameDate
			idt.TeamID = .BestOffer
			idt.Season = League.SeasonID
			idt.SetAction((TransactionString))
			TransactionList.Add((idt))

			' Raises the DAO lock limit and then opens the working save exclusively for writing.
			DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
			db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)

			' Appends one row describing the signing, with the total, the years and the converted
			' game date, keyed by the player's UniqueID.
			tr = db.OpenRecordset("Transactions",  ,  ,  )
				tr.AddNew()
				tr.Fields("PlayerID").Value = PlayerList.Item(.PlayerID).UniqueID
				tr.Fields("PlayerName").Value = PlayerList.Item(.PlayerID).GetFirstName() & " " & PlayerList.Item(.PlayerID).GetLastName()
				tr.Fields("Day").Value = League.GameDate
				tr.Fields("Season").Value = League.SeasonID
				tr.Fields("Transaction").Value = "Signed by the " & TeamList.Item(.BestOffer).GetTeamName() & " as a free agent for a deal worth $" & Format(.GetTotalSalary(.BestOffer), "0,000") & " over " & .GetSalaryYears(.BestOffer) & " years (" & ConvertDate(League.GameDate) & ")"
				tr.Fields("TeamID").Value = TeamList.Item(.BestOffer).TeamID
				tr.Update(,  )
				tr.Close()
			' Releases the COM objects after Close so the DAO recordset and database handles are
			' freed.
			System.Runtime.InteropServices.Marshal.ReleaseComObject(tr)
			db.Close()
			System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
			' The FAList entry is deleted only after every read of its offers above.
			FAList.Delete((OffPos))
			PlayerList.Item(.PlayerID).IsRFA = False
		End With
	End Sub
#End Region
#Region "MailCheck"
	''' <summary>
	''' Each tick flips imgRing's visibility, with ringernew holding the phase (0 or 1), so the ring
	''' icon blinks while the timer runs.
	''' </summary>
	Private Sub RingerTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RingerTimer.Tick
		If ringernew = 0 Then
			imgRing.Visible = True
			ringernew = 1
		Else
			imgRing.Visible = False
			ringernew = 0
		End If
	End Sub

	Private Sub HideMailAlerts()
		imgRing.Visible = False
		imgNewMail.Visible = False
	End Sub
#End Region
#Region "Philosophy"
	''' <summary>
	''' Loads the user's current philosophy settings into the text boxes before showing the
	''' philosophy panel.
	''' </summary>
	Private Sub butChangePhilosophy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butChangePhilosophy.Click
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		Call HideMailAlerts()
		goodlist = False
		dados = 1050
		With NonPlayerList.Item(UserLoaded)
			txtRotation.Text = CStr(.Rotation)
			txtOffPace.Text = CStr(.OffPace)
			txtFullCtD.Text = CStr(.FullCtD)
			txtPlayerPref.Text = CStr(.PlayerPref)
			txtDefIntensity.Text = CStr(.DefIntesity)
			txtZoneD.Text = CStr(.ZoneD)
			txtOffCrash.Text = CStr(.CrashOffReb)
			txtDefCrash.Text = CStr(.CrashDefReb)
		End With
		fraPhilosophy.Visible = True
	End Sub
#End Region
#Region "Phone"
	''' <summary>
	''' Picking up stops the ringing. A pending call (CallLoaded &gt; 0) goes to CheckPendingCall
	''' and the panel is not rebuilt. Otherwise the lists and the six response rows are reset and
	''' refilled by role and date.
	''' </summary>
	Private Sub butPhone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPhone.Click
		Dim tn, BudSix As Integer
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		butPhone.Image = imgBox.Image
		StopGameSounds()
		imgRing.Visible = False
		RingerTimer.Enabled = False
		PlayNonLoopSound(True, "\audio\interface\pickup.wav")

		If CallLoaded > 0 Then
			CheckPendingCall()
			Exit Sub
		End If
		fraPhone.Visible = True

		CallListPairs.Clear()
		' DataSource is cleared before Items.Clear because a WinForms combo box refuses changes to
		' Items while it is data-bound.
		cmbCallList.DataSource = Nothing
		cmbCallList.Items.Clear()
		cmbCallList.Enabled = True
		butDial.Enabled = True
		SubjectPairs.Clear()
		cmbSubject.DataSource = Nothing
		cmbSubject.Items.Clear()
		cmbSubject.Enabled = True

		imgCaller.Image = Nothing
		labCaller.Text = " "
		labCallerResponse.Text = " "
		For tn = 0 To 5
			dea(tn).Text = " "
			deb(tn).Enabled = False
			dea(tn).Visible = False
		Next tn

		' Between days 134 and 352, a local-mode GM who is not also coach discusses his roster
		' players with the head coach only.
		If League.GameDate >= 134 And League.GameDate <= 352 And NonPlayerList.Item(UserLoaded).TeamID > 0 And NonPlayerList.Item(UserLoaded).IsGM And Not NonPlayerList.Item(UserLoaded).IsCoach And League.LocalMode Then

			For tn = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				SubjectPairs.Add(New ValueDescriptionPair((PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(tn)).PlayerID), ((PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(tn)).GetLastName & ", ") & (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(tn)).GetFirstName))))
			Next 
			CallListPairs.Add(New ValueDescriptionPair((NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).NonPlayerID), "Head Coach"))

			butDial.Enabled = True
		ElseIf League.GameDate >= 134 And League.GameDate <= 352 And NonPlayerList.Item(UserLoaded).TeamID > 0 And (NonPlayerList.Item(UserLoaded).IsCoach And League.LocalMode Or Not League.LocalMode) Then

			SubjectPairs.Add(New ValueDescriptionPair((0), "Options"))
			For tn = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				CallListPairs.Add(New ValueDescriptionPair((PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(tn)).PlayerID), ((PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(tn)).GetLastName & ", ") & (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(tn)).GetFirstName))))
			Next 

			butDial.Enabled = True
		ElseIf League.GameDate = 365 And Not League.IsMPLeague And NonPlayerList.Item(UserLoaded).TeamID = 0 Then

			SubjectPairs.Add(New ValueDescriptionPair((0), "Apply - GM Job"))

			BudSix = -1
			For tn = 1 To League.NumTeams
				If TeamList.Item(tn).GMID = 0 And NonPlayerList.Item(UserLoaded).GetChancesLeft(TeamList.Item(tn).TeamID) > -1 Then
					BudSix = BudSix + 1
					CallListPairs.Add(New ValueDescriptionPair((TeamList.Item(tn).TeamID), TeamList.Item(tn).GetTeamAbbrev & " Owner"))
				End If
			Next 

			For tn = 33 To 48
				If TeamList.Item(tn).GMID = 0 And NonPlayerList.Item(UserLoaded).GetChancesLeft(TeamList.Item(tn).TeamID) > -1 Then
					BudSix = BudSix + 1
					CallListPairs.Add(New ValueDescriptionPair((TeamList.Item(tn).TeamID), TeamList.Item(tn).GetTeamAbbrev & " Owner"))
				ElseIf NonPlayerList.Item(UserLoaded).GetChancesLeft(TeamList.Item(tn).TeamID) > -1 Then 
					BudSix = BudSix + 1
					If Not NonPlayerList.Item(TeamList.Item(tn).GMID).IsHuman Then
						CallListPairs.Add(New ValueDescriptionPair((TeamList.Item(tn).TeamID), TeamList.Item(tn).GetTeamAbbrev & " Owner"))
					End If
				End If
			Next 

			If Not League.IgnoreForeign Then
				For tn = 49 To 120
					If TeamList.Item(tn).GMID = 0 And NonPlayerList.Item(UserLoaded).GetChancesLeft(TeamList.Item(tn).TeamID) > -1 Then
						BudSix = BudSix + 1
						CallListPairs.Add(New ValueDescriptionPair((TeamList.Item(tn).TeamID), TeamList.Item(tn).GetTeamAbbrev & " Owner"))
					ElseIf NonPlayerList.Item(UserLoaded).GetChancesLeft(TeamList.Item(tn).TeamID) > -1 Then 
						BudSix = BudSix + 1
						If Not NonPlayerList.Item(TeamList.Item(tn).GMID).IsHuman Then
							CallListPairs.Add(New ValueDescriptionPair((TeamList.Item(tn).TeamID), TeamList.Item(tn).GetTeamAbbrev & " Owner"))
						End If
					End If
				Next 
			End If

			butDial.Enabled = True
		Else
			butDial.Enabled = False
			cmbSubject.Enabled = False
			cmbCallList.Enabled = False
		End If

		' Binds only after filling; "Description" and "Value" name the ValueDescriptionPair
		' members shown and returned.
		With cmbCallList : .DisplayMember = "Description" : .ValueMember = "Value" : .DataSource = CallListPairs : End With
		' The subjects are sorted only when more than one callee is listed.
		If cmbCallList.Items.Count > 1 Then SubjectPairs.Sort()
		With cmbSubject : .DisplayMember = "Description" : .ValueMember = "Value" : .DataSource = SubjectPairs : End With
		' Preselects the first subject so a subject is already chosen when the list has items.
		If cmbSubject.Items.Count > 0 Then cmbSubject.SelectedIndex = 0
	End Sub
#End Region
#Region "Calendar"
	Private Sub butCalendar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCalendar.Click
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		butCalendar.Image = imgBox.Image
		' The calendar opens only once the game date is past 0; SetupDay runs before the panel is
		' shown.
		If League.GameDate > 0 Then

			Call SetupDay()
			fraEmail.Visible = False
			fraPhone.Visible = False
			fraCalendar.Visible = True
			fraMagazine.Visible = False
			fraNews.Visible = False
			fraDates.Visible = False

		End If
	End Sub
#End Region
#Region "Magazine"
	Private Sub butMagazine_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butMagazine.Click

		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		butMagazine.Image = imgBox.Image
		' CheckMag runs before the magazine panel is made visible.
		CheckMag()
		fraEmail.Visible = False
		fraPhone.Visible = False
		fraCalendar.Visible = False
		fraMagazine.Visible = True
		fraNews.Visible = False
		fraDates.Visible = False

	End Sub
#End Region
#Region "Email"
	Private Sub butEmail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butEmail.Click

		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		butEmail.Image = imgBox.Image
		' ShowEmail handles all panel switching for email.
		Call ShowEmail()

	End Sub
#End Region
#Region "Future"
	Private Sub butFuture_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butFuture.Click

		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		butFuture.Image = imgBox.Image
		' Shows the form and then calls UnloadActiveForms with that form's own name; the replay
		' and editor buttons follow the same pattern.
		frmFuture.Show()
		Call UnloadActiveForms("frmFuture")

	End Sub
#End Region
#Region "Replay"
	Private Sub butReplay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butReplay.Click

		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		butReplay.Image = imgBox.Image
		frmReplay.Show()
		Call UnloadActiveForms("frmReplay")

	End Sub
#End Region
#Region "Editor"
	Private Sub butEditor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butEditor.Click

		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		butEditor.Image = imgBox.Image
		frmPlayEditor.Show()
		Call UnloadActiveForms("frmPlayEditor")

	End Sub
#End Region
#Region "Upload"
	Private Sub butUpload_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butUpload.Click

		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		butUpload.Image = imgBox.Image
		' Builds the multiplayer file only in a multiplayer league, and only for a GM who has a
		' team.
		If League.IsMPLeague = True And NonPlayerList.Item(UserLoaded).TeamID > 0 And NonPlayerList.Item(UserLoaded).IsGM Then
			CreateMPBinary()
		End If

	End Sub
#End Region
#Region "Dates"
	Private Sub butDates_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butDates.Click

		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		butDates.Image = imgBox.Image
		fraEmail.Visible = False
		fraPhone.Visible = False
		fraCalendar.Visible = False
		fraMagazine.Visible = False
		fraNews.Visible = False
		fraDates.Visible = True

		' The season's key dates: the days the calendar acts on (AdvanceDate, ShowDate), each
		' dated for the league's season.
		Dim KeyDays() As Short = {1, 2, 6, 7, 9, 11, 12, 13, 14, 27, 103, 106, 107, 108, 133, 134, 242, 353, 363, 364, 365}
		' Names pair with KeyDays by index; both arrays hold 21 entries, so a date added to one
		' needs its name at the same position in the other.
		Dim KeyNames() As String = {"Owner Meetings", "Coach Hiring Stage", "Coach Hiring Stage (other leagues)", "Rookie Workouts", _
			League.GetSaveName(1) & " Draft", "Contract Decisions", "Scheduling For The Season", "Summer League Preparation", _
			"Summer League Play", "Free Agency Begins", "Rookie Option Deadline", "Training Camp Opens", _
			"Assigning Players To D-League", League.GetSaveName(2) & " Draft", CStr(League.SeasonID + 1) & " Rookie Class", _
			"Regular Season Begins", "All-Star Break", League.GetSaveName(1) & " Lottery", CStr(League.SeasonID) & " Awards", _
			"End Of Season Meeting", "General Manager Jobs"}
		labDates.Text = ""
		' The loop bound comes from KeyDays, so KeyNames must be at least as long. Each line is
		' the converted full date, a dash and the name.
		For ii As Short = 0 To UBound(KeyDays)
			labDates.Text = labDates.Text & ConvertFullDate(KeyDays(ii)) & " - " & KeyNames(ii) & vbNewLine
		Next

	End Sub
#End Region
End Class
