' Runs the staff screen's coaching-staff actions: a general manager naming himself head coach,
' promoting a coach one slot up, cancelling those dialogs, listing open coaching slots, and
' switching the league and team being viewed. The fields carry state between two clicks: the
' promote button stores the coach and source slot that the confirm button later reads, and IDHire
' and NewSalary feed the self-hire. Each confirm or cancel handler ends by calling ShowGM and
' hiding its frame. Changing the league refills the team list, and picking a team reloads the
' display only while OKDir is True.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmStaff
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Coach ID chosen for promotion; butPromoteCoach_Click sets it and butPromoteOK_Click reads
	''' it.
	''' </summary>
	Private IDPromote As Short
	''' <summary>
	''' Coach slot the promoted coach leaves; he moves to slot PromoteKey - 1.
	''' </summary>
	Private PromoteKey As Short
	Private ReqSalary As Integer
	Private NewSalary As Integer
	''' <summary>
	''' Staff member hired by butHireSelf_Click as head coach of the loaded team.
	''' </summary>
	Private IDHire As Short
	Private NewPosition As Short
	''' <summary>
	''' True when at least one coaching slot is empty and the position list has something to select.
	''' </summary>
	Private OKSelection As Boolean
	''' <summary>
	''' While False, picking a team in cmbTeams changes neither League.TeamLoaded nor the display.
	''' </summary>
	Private OKDir As Boolean
	Private butControl() As Button
	''' <summary>
	''' Backing list for cmbTeams; it is rebuilt on every league change.
	''' </summary>
	Private ValueDescription1 As New ArrayList
	''' <summary>
	''' Backing list for cmbPosition, holding one entry per empty coaching slot.
	''' </summary>
	Private ValueDescriptionListPosition As New ArrayList
	
	Private Sub butHireSelf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butHireSelf.Click
		Dim TempTrans As New clsTransaction
		Dim db As DAO.Database
		Dim rs As DAO.Recordset
		Dim r As Short
		Dim r2 As Integer
		Dim SessionDescription As String
		Dim SessionPosition As String
		Dim SessionExperience As String
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		' Val reads the years from the text box again here, so digits typed without pressing the
		' update button still count. Text that is not a number gives 0, so no contract years are
		' written.
		ContractYears = Val(txtSelfYears.Text)
		r2 = 0
		' Every contract year gets the same NewSalary; three years at 500000 writes 500000
		' into years 1, 2 and 3.
		For r = 1 To ContractYears
			NonPlayerList.Item(IDHire).SetContractYear(NewSalary, r)
			r2 = r2 + NewSalary
		Next
		' The staff member is made a coach of the loaded team and put in slot 1, the slot this
		' file's other handlers call head coach, with full attitude.
		NonPlayerList.Item(IDHire).ContractYears = ContractYears
		NonPlayerList.Item(IDHire).Attitude = 100
		NonPlayerList.Item(IDHire).TeamID = League.TeamLoaded
		NonPlayerList.Item(IDHire).IsCoach = True
		
		
		TeamList.Item(League.TeamLoaded).SetCoachID(IDHire, 1)
		
		SessionPosition = "head coach"
		SessionDescription = "The " & TeamList.Item(League.TeamLoaded).GetTeamName & " have named GM " & NonPlayerList.Item(IDHire).GetFirstName & " " & NonPlayerList.Item(IDHire).GetLastName & " as their " & SessionPosition
		
		TempTrans = New clsTransaction
		TempTrans.GameDate = League.GameDate
		TempTrans.TeamID = TeamList.Item(League.TeamLoaded).TeamID
		TempTrans.Season = League.SeasonID
		TempTrans.SetAction(SessionDescription)
		TransactionList.Add(TempTrans)
		
		
		' The experience clause of the story depends on the years this person has coached in the
		' loaded league, where 0 is a special case.
		If NonPlayerList.Item(IDHire).GetExperience(League.LeagueLoaded) = 0 Then
			SessionExperience = "never coached a game at this level"
		Else
			SessionExperience = NonPlayerList.Item(IDHire).GetExperience(League.LeagueLoaded) & " years experience coaching"
		End If
		
		
		' The story names whoever is in coach slot 2 as the passed-over assistant.
		SessionDescription = TeamList.Item(League.TeamLoaded).GetTeamName & " general manager " & NonPlayerList.Item(IDHire).GetFirstName & " " & NonPlayerList.Item(IDHire).GetLastName & " decided he found the best candidate for the head coaching vacancy...himself. " & NonPlayerList.Item(IDHire).GetLastName & ", who has " & SessionExperience & ", says he's up to the challenge. 'I decided that at this point the best thing for the team was to have someone who is familiar with this roster on the bench and nobody is more familiar with the roster than I am since I'm the guy who puts it together." & vbCrLf & vbCrLf & "Time will tell if this was a wise move for the " & TeamList.Item(League.TeamLoaded).GetTeamName & " and one has to wonder if roster familiarity was the criteria then why was top assistant " & NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(2)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(2)).GetLastName & " not given a shot in the head seat. However, team owner " & TeamList.Item(League.TeamLoaded).GetOwnerName & " is standing behind the decision. 'I have all the confidence in the world in " & NonPlayerList.Item(IDHire).GetFirstName & " and I'm behind him 100%."
		
		DAODBEngine_definst.SetOption(62, 15000)
		' The story goes straight into the MediaNews table of the working save file, separate from
		' the in-memory transaction log.
		db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
		rs = db.OpenRecordset("MediaNews")
		
		rs.AddNew()
		' The story is dated the day after the current game date.
		rs.Fields("Day").Value = League.GameDate + 1
		rs.Fields("StoryType").Value = 0
		rs.Fields("StoryValue").Value = 6
		rs.Fields("Title").Value = "Double duty for " & NonPlayerList.Item(IDHire).GetLastName & " as new " & TeamList.Item(League.TeamLoaded).GetTeamName & " coach"
		rs.Fields("Story").Value = SessionDescription & ""
		rs.Fields("RefID").Value = 0
		rs.Fields("MainTeam").Value = League.TeamLoaded
		rs.Fields("SecondTeam").Value = 0
		rs.Fields("MainPlayer").Value = IDHire
		' The story's league code follows the team number: up to NumTeams is 1, up to 48 is 2,
		' anything above is 3 with a division from GetEuroDivision.
		If League.TeamLoaded <= League.NumTeams Then
			rs.Fields("League").Value = 1
			rs.Fields("Division").Value = TeamList.Item(League.TeamLoaded).DivisionID
		ElseIf League.TeamLoaded <= 48 Then
			rs.Fields("League").Value = 2
			rs.Fields("Division").Value = TeamList.Item(League.TeamLoaded).DivisionID
		Else
			rs.Fields("League").Value = 3
			rs.Fields("Division").Value = GetEuroDivision(League.TeamLoaded)
		End If
		rs.Update()
		rs.Close()
		' Both COM objects are closed and released here, so the database file is not left held
		' open.
		System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
		db.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
		
		butHireSelf.Enabled = False
		ShowGM()
		fraHireSelf.Visible = False
	End Sub
	
	Private Sub butNoDemote_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNoDemote.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		ShowGM()
		fraDemote.Visible = False
	End Sub
	
	Private Sub butNoExtend_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNoExtend.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		ShowGM()
		fraExtend.Visible = False
	End Sub
	
	Private Sub butNoFire_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNoFire.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		ShowGM()
		fraFire.Visible = False
	End Sub
	
	Private Sub butNoHireSelf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNoHireSelf.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		ShowGM()
		fraHireSelf.Visible = False
	End Sub
	
	Private Sub butNoPromote_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNoPromote.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		ShowGM()
		fraPromote.Visible = False
	End Sub
	
	''' <summary>
	''' Has no Handles clause, so it runs only for buttons it is wired to at run time. It finds
	''' which butMoveUp button was pressed by comparing names.
	''' </summary>
	Private Sub butPromoteCoach_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim i As Short
		Dim r As Short
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		r = 0
		For i = 0 To 3
			If butMoveUp(i).Name = eventSender.name Then r = i
		Next 
		' Index 0 (or no match) does nothing, because no slot lies above slot 1. For example, the
		' button at index 2 gives PromoteKey 3, and the coach in slot 3 is offered slot 2.
		If r > 0 Then
			PromoteKey = r + 1
			IDPromote = TeamList.Item(League.TeamLoaded).GetCoachID(r + 1)
			
			' In a multiplayer league with a user loaded, the offer is shown but confirming is
			' disabled.
			If League.IsMPLeague = False Or UserLoaded = 0 Then 
				labPromote.Text = NonPlayerList.Item(IDPromote).GetFirstName & " " & NonPlayerList.Item(IDPromote).GetLastName & " is very interested in the promotion and gladly will accept it. If you wish to promote the coach, click 'Promote'. If you have changed your mind, click 'Cancel'."
				butPromoteOK.Enabled = True
			Else
				labPromote.Text = NonPlayerList.Item(IDPromote).GetFirstName & " " & NonPlayerList.Item(IDPromote).GetLastName & " is very interested in the promotion and gladly will accept it. If you wish to promote the coach, email your commissioner."
				butPromoteOK.Enabled = False
			End If
			
			
			' The frame is centred horizontally on frmBackground and vertically on this form.
			fraPromote.Left = System.Math.Round(frmBackground.Width / 2 - fraPromote.Width / 2)
			fraPromote.Top = System.Math.Round(Me.Height / 2 - fraPromote.Height / 2)
			
			fraPromote.Visible = True
		End If
	End Sub
	
	Private Sub butPromoteOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPromoteOK.Click
		Dim TempTrans As New clsTransaction
		Dim RoleDescription As String
		Dim SessionDescription As String
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		' The old slot is cleared first, then the coach is written into the slot above. Any ID
		' already in that upper slot is overwritten.
		TeamList.Item(League.TeamLoaded).SetCoachID(0, PromoteKey)
		TeamList.Item(League.TeamLoaded).SetCoachID(IDPromote, PromoteKey - 1)
		' A promotion adds 10 to the coach's attitude, capped at 100. For example, 95 becomes 100,
		' not 105.
		NonPlayerList.Item(IDPromote).Attitude = NonPlayerList.Item(IDPromote).Attitude + 10
		If NonPlayerList.Item(IDPromote).Attitude > 100 Then NonPlayerList.Item(IDPromote).Attitude = 100
		RoleDescription = ""
		' Maps the new slot to the wording of the transaction: 1 is head coach, 2 to 4 are the
		' assistants in order.
		If PromoteKey - 1 = 1 Then
			RoleDescription = "head coach"
		ElseIf PromoteKey - 1 = 2 Then 
			RoleDescription = "1st assistant coach"
		ElseIf PromoteKey - 1 = 3 Then 
			RoleDescription = "2nd assistant coach"
		ElseIf PromoteKey - 1 = 4 Then 
			RoleDescription = "3rd assistant coach"
		End If
		SessionDescription = "The " & TeamList.Item(League.TeamLoaded).GetTeamName & " have promoted " & NonPlayerList.Item(IDPromote).GetFirstName & " " & NonPlayerList.Item(IDPromote).GetLastName & " to the position of " & RoleDescription
		
		
		TempTrans = New clsTransaction
		TempTrans.GameDate = League.GameDate
		TempTrans.TeamID = TeamList.Item(League.TeamLoaded).TeamID
		TempTrans.Season = League.SeasonID
		TempTrans.SetAction(SessionDescription)
		TransactionList.Add(TempTrans)
		
		
		ShowGM()
		fraPromote.Visible = False
	End Sub
	
	Private Sub butUpdateSelfYears_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butUpdateSelfYears.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		labSelfYears.Text = txtSelfYears.Text & " years"
		' Stores the years for the self-hire contract, though butHireSelf_Click reads the text box
		' again itself.
		ContractYears = Val(txtSelfYears.Text)
	End Sub
	
	Private Sub butViewCoaches_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butViewCoaches.Click
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		' Clears any earlier selection, so Hire stays disabled until a new choice is made.
		NewPosition = 0
		butHire.Enabled = False
		OKSelection = False
		labReqSalary.Text = " "
		ReqSalary = 0
		
		Dim idx As Short
		Dim pos As Short
		
		idx = 0
		' Open positions are offered only when the game date is from 9 to 352 inclusive. Outside
		' that range the list is emptied and disabled, but the unemployed coaches are still
		' listed.
		If League.GameDate >= 9 And League.GameDate <= 352 Then
			
			ValueDescriptionListPosition.Clear()
			' The DataSource is unbound before Items.Clear, because a bound ComboBox does not
			' allow its Items to be changed directly.
			cmbPosition.DataSource = Nothing
			cmbPosition.Items.Clear()
			For pos = 1 To 4
				' A slot whose coach ID is 0 is empty, and each empty slot becomes one entry whose
				' value is the slot number.
				If TeamList.Item(League.TeamLoaded).GetCoachID(pos) = 0 Then
					idx = idx + 1
					If pos = 1 Then
						ValueDescriptionListPosition.Add(New ValueDescriptionPair(pos, "Head Coach"))
					ElseIf pos = 2 Then 
						ValueDescriptionListPosition.Add(New ValueDescriptionPair(pos, "1st Assistant"))
					ElseIf pos = 3 Then 
						ValueDescriptionListPosition.Add(New ValueDescriptionPair(pos, "2nd Assistant"))
					ElseIf pos = 4 Then 
						ValueDescriptionListPosition.Add(New ValueDescriptionPair(pos, "3rd Assistant"))
					End If
					OKSelection = True
				End If
			Next
			With cmbPosition
				.DisplayMember = "Description"
				.ValueMember = "Value"
				.DataSource = ValueDescriptionListPosition
			End With
			
			' Index 0 is selected only when the list has entries; on an empty list, setting it
			' would fail.
			If OKSelection = True Then
				cmbPosition.Enabled = True
				cmbPosition.SelectedIndex = 0
			Else
				cmbPosition.Enabled = False
			End If
		Else
			ValueDescriptionListPosition.Clear()
			cmbPosition.DataSource = Nothing
			cmbPosition.Items.Clear()
			cmbPosition.Enabled = False
		End If
		ListUnemployedCoaches()
		fraAvailable.Visible = True
	End Sub
	
	Private Sub butYears_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butYears.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		labYears.Text = txtYears.Text & " years"
		' Stores the years typed in the contract dialog's own text box.
		ContractYears = Val(txtYears.Text)
	End Sub
	
	''' <summary>
	''' Has no Handles clause, so it refreshes the unemployed coach list only if wired at run time.
	''' </summary>
	Private Sub txtSelfYears_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		ListUnemployedCoaches()
	End Sub
	
	Private Sub cmbLeague_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbLeague.SelectedIndexChanged
		Dim i As Short
		Dim e As Short
		' Both arrays run from 0 to 32 and are filled from index 1. The top-league branch
		' therefore needs NumTeams of 32 or fewer.
		Dim X(32) As Short
		Dim Names(32) As String
		Dim t As String
		Dim swap_name As String
		Dim swap_osub As Short
		Dim TeamCount As Short
		Dim idx As Short
		
		League.LeagueLoaded = cmbLeague.SelectedValue
		ValueDescription1.Clear()
		cmbTeams.DataSource = Nothing
		cmbTeams.Items.Clear()
		
		' The team range follows the list index: 0 is teams 1 to NumTeams, 1 is teams 33 to 48,
		' and any other index is a block of eight teams chosen by LeagueLoaded.
		If cmbLeague.SelectedIndex = 0 Then
			' Top league selected so include all of its teams
			For i = 1 To League.NumTeams
				Names(i) = TeamList.Item(i).GetCityName & " " & TeamList.Item(i).GetTeamName
				X(i) = TeamList.Item(i).TeamID
			Next
			
			' A bubble sort by "City Team" name that swaps X in step with Names, so each ID stays
			' with its name. Each pass compares neighbours across the whole range, and as many
			' passes as there are teams guarantee full order.
			For i = 1 To League.NumTeams
				For e = 1 To League.NumTeams - 1
					'... Compare adjacent elements.
					If Names(e) > Names(e + 1) Then
						'... Exchange elements.
						swap_name = Names(e)
						Names(e) = Names(e + 1)
						Names(e + 1) = swap_name
						swap_osub = X(e)
						X(e) = X(e + 1)
						X(e + 1) = swap_osub
					End If
				Next
			Next
			
			For i = 1 To League.NumTeams
				t = Names(i)
				ValueDescription1.Add(New ValueDescriptionPair(X(i), t))
			Next
			
			With cmbTeams
				.DisplayMember = "Description"
				.ValueMember = "Value"
				.DataSource = ValueDescription1
			End With
			
			
			' Selects the entry whose value equals the loaded team. If none matches, the selection
			' stays where binding left it.
			For i = 0 To League.NumTeams - 1
				If ValueDescription1(i).value = League.TeamLoaded Then cmbTeams.SelectedIndex = i
			Next
		ElseIf cmbLeague.SelectedIndex = 1 Then
			' Second league selected
			For i = 33 To 48
				' Teams 33 to 48 are copied into positions 1 to 16. For example, team 33 goes to
				' index 1 and team 48 to index 16.
				Names(i - 32) = TeamList.Item(i).GetCityName & " " & TeamList.Item(i).GetTeamName
				X(i - 32) = TeamList.Item(i).TeamID
			Next
			
			For i = 1 To 16
				For e = 1 To 15
					'... Compare adjacent elements.
					If Names(e) > Names(e + 1) Then
						'... Exchange elements.
						swap_name = Names(e)
						Names(e) = Names(e + 1)
						Names(e + 1) = swap_name
						swap_osub = X(e)
						X(e) = X(e + 1)
						X(e + 1) = swap_osub
					End If
				Next
			Next
			
			For i = 1 To 16
				t = Names(i)
				ValueDescription1.Add(New ValueDescriptionPair(X(i), t))
			Next
			
			With cmbTeams
				.DisplayMember = "Description"
				.ValueMember = "Value"
				.DataSource = ValueDescription1
			End With
			
			
			For i = 0 To 15
				If ValueDescription1(i).value = League.TeamLoaded Then cmbTeams.SelectedIndex = i
			Next
		Else
			' Euro league selected
			TeamCount = 0
			' Each league from 3 upward has eight consecutive teams starting at 49. For example,
			' LeagueLoaded 3 gives teams 49 to 56, and LeagueLoaded 4 gives teams 57 to 64.
			idx = (League.LeagueLoaded - 3) * 8 + 49
			For i = idx To idx + 7
				TeamCount = TeamCount + 1
				Names(TeamCount) = TeamList.Item(i).GetCityName & " " & TeamList.Item(i).GetTeamName
				X(TeamCount) = TeamList.Item(i).TeamID
			Next
			
			For i = 1 To 8
				For e = 1 To 7
					'... Compare adjacent elements.
					If Names(e) > Names(e + 1) Then
						'... Exchange elements.
						swap_name = Names(e)
						Names(e) = Names(e + 1)
						Names(e + 1) = swap_name
						swap_osub = X(e)
						X(e) = X(e + 1)
						X(e + 1) = swap_osub
					End If
				Next
			Next
			
			For i = 1 To 8
				t = Names(i)
				ValueDescription1.Add(New ValueDescriptionPair(X(i), t))
			Next
			
			With cmbTeams
				.DisplayMember = "Description"
				.ValueMember = "Value"
				.DataSource = ValueDescription1
			End With
			
			
			For i = 0 To 7
				If ValueDescription1(i).value = League.TeamLoaded Then cmbTeams.SelectedIndex = i
			Next
		End If
	End Sub
	
	Private Sub cmbTeams_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTeams.SelectedIndexChanged
		' SelectedValue is Nothing while the list is being unbound and refilled, so those moments
		' are skipped. A real pick makes that team the loaded one and redraws the GM view.
		If OKDir And cmbTeams.SelectedValue <> Nothing Then
			League.TeamLoaded = cmbTeams.SelectedValue
			ShowGM()
		End If
	End Sub
End Class
