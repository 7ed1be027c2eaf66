' Handles firing and hiring coaching staff for the loaded team, and negotiating contract
' extensions with a coach already on staff. The fire and hire-coach buttons come in groups of
' four, one per staff slot. Their handlers work out which button was pressed, store the slot in
' iCoachSlot and the coach in SelectedCoachID, and then show a frame (fraFire or fraExtend) whose
' OK buttons act on that shared form state. Firing charges the ContractDemand worked out when the
' dialog opened, empties the slot and logs a transaction; firing the head coach also writes a news
' story into the working save database. ShowCoachDemand shows a coach's mood and asking terms, and
' ShowCounterOffer scores an offer, lowers the demand, spends negotiation chances and then calls
' ShowCoachDemand to refresh the display.
Option Strict Off
Option Explicit On

Partial Public Class frmStaff
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Finds which of the four fire buttons raised the event, computes the buyout cost into
	''' ContractDemand and shows the confirmation frame; butFireOK_Click relies on the
	''' SelectedCoachID, iCoachSlot and ContractDemand set here.
	''' </summary>
	Private Sub butFire_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		Dim clickedIndex As Short
		' Each button name is compared with the sender's name, read late-bound under Option Strict
		' Off. If none matches, clickedIndex keeps its default of 0 and slot 1 is used.
		Dim buttonIndex As Short = 0
		Do
			If butFire(buttonIndex).Name = eventSender.name Then
				clickedIndex = buttonIndex
			End If
			buttonIndex = buttonIndex + 1
		Loop Until buttonIndex > 3
		
		' Button indexes start at 0 and coach slots at 1.
		iCoachSlot = clickedIndex + 1
		SelectedCoachID = TeamList.Item((League.TeamLoaded)).GetCoachID((clickedIndex + 1))
		
		
		' Only part of the first contract year is owed: all of it before day 134, a share of it
		' from 134 to 305, and none after 305. For example, on day 219, (173-86)/172 of a
		' 1,000,000 salary gives 505,813. Day 134 gives the full amount and day 305 gives 1/172 of
		' it.
		ContractDemand = 0
		If League.GameDate < 134 Then
			ContractDemand = NonPlayerList.Item(SelectedCoachID).GetContractYear(1)
		ElseIf League.GameDate <= 305 Then 
			ContractDemand = Int(((173 - (League.GameDate - 133)) / 172) * NonPlayerList.Item(SelectedCoachID).GetContractYear(1))
		End If
		
		' Every later contract year is added in full; with one year or fewer, only the prorated
		' first year counts.
		Dim year As Integer
		If NonPlayerList.Item(SelectedCoachID).ContractYears > 1 Then
			For year = 2 To NonPlayerList.Item(SelectedCoachID).ContractYears
				ContractDemand = ContractDemand + NonPlayerList.Item(SelectedCoachID).GetContractYear(year)
			Next year
		End If
		
		' Or evaluates both sides. In a multiplayer league with a user loaded, the cost is still
		' shown but the Fire button is disabled.
		If League.IsMPLeague = False Or UserLoaded = 0 Then
			labFire.Text = "You are about to fire " & NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName & ". This will cost your team $" & Format(ContractDemand, "0,000") & " to buy out his contract. If you wish to fire the coach, click 'Fire'. If you have changed your mind, click 'Cancel' and you will not be charged."
			butFireOK.Enabled = True
		Else
			labFire.Text = "You are about to fire " & NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName & ". This will cost your team $" & Format(ContractDemand, "0,000") & " to buy out his contract. If you wish to fire the coach, please email your commissioner."
			butFireOK.Enabled = False
		End If
		
		' Centred horizontally on frmBackground's width but vertically on this form's height.
		fraFire.Left = frmBackground.Width / 2 - fraFire.Width / 2
		fraFire.Top = Me.Height / 2 - fraFire.Height / 2
		fraFire.Visible = True
		
	End Sub
	''' <summary>
	''' Must follow butFire_Click, which sets the coach, slot and buyout used here.
	''' </summary>
	Private Sub butFireOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butFireOK.Click
		
		Dim transaction As clsTransaction
		
		
		transaction = New clsTransaction
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		Dim action As String
		action = "The " & TeamList.Item((League.TeamLoaded)).GetTeamName & " have fired " & NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName & " from their coaching staff!"
		
		' When the coach is also the team's general manager, he keeps his contract and team and
		' only loses coach status. Otherwise the buyout shown in the dialog is charged to the
		' team's cash.
		If TeamList.Item((League.TeamLoaded)).GMID <> NonPlayerList.Item(SelectedCoachID).NonPlayerID Then
			' The coach is freed from the team and his contract is cleared. Setting his chances
			' with this team to -1 makes ShowCoachDemand answer "Forget it, you had your chance."
			' and leave the mood label unchanged if he is offered terms again.
			NonPlayerList.Item(SelectedCoachID).TeamID = 0
			NonPlayerList.Item(SelectedCoachID).FireRating = 0
			NonPlayerList.Item(SelectedCoachID).ContractYears = 0
			NonPlayerList.Item(SelectedCoachID).SetChancesLeft(-1, League.TeamLoaded)
			
			Dim i As Short
			For i = 1 To 7
				NonPlayerList.Item(SelectedCoachID).SetContractYear(0, (i))
			Next i
			' The buyout is subtracted with no floor, so Cash can go below zero.
			TeamList.Item((League.TeamLoaded)).Cash = TeamList.Item((League.TeamLoaded)).Cash - ContractDemand
		Else
			NonPlayerList.Item(SelectedCoachID).IsCoach = False
		End If
		
		' The slot is emptied in both branches, whether or not the coach is also the general
		' manager.
		TeamList.Item((League.TeamLoaded)).SetCoachID(0, iCoachSlot)
		
		' Only dropping the head coach (slot 1) lowers the general manager's FireRating by one and
		' publishes a story; the clamp after this block keeps the rating at zero or above.
		If iCoachSlot = 1 Then
			NonPlayerList.Item(TeamList.Item((League.TeamLoaded)).GMID).FireRating = NonPlayerList.Item(TeamList.Item((League.TeamLoaded)).GMID).FireRating - 1
			
			Dim story As String = TeamList.Item((League.TeamLoaded)).GetTeamName & " general manager " & NonPlayerList.Item(TeamList.Item((League.TeamLoaded)).GMID).GetFirstName & " " & NonPlayerList.Item(TeamList.Item((League.TeamLoaded)).GMID).GetLastName & " fired head coach " & NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName & " earlier today. He commented 'This was not an easy decision to make. " & NonPlayerList.Item(SelectedCoachID).GetFirstName & " worked very hard with this team and we appreciate the effort but we felt it was time to go in another direction'." & vbNewLine & vbNewLine
			Dim database As DAO.Database
			Dim recordset As DAO.Recordset
			' Raises the DAO lock limit, then opens the working save with the exclusive flag set
			' and read-only off.
			DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
			database = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
			recordset = database.OpenRecordset("MediaNews")
			recordset.AddNew()
			recordset.Fields("Day").Value = League.GameDate
			recordset.Fields("StoryType").Value = 0
			recordset.Fields("StoryValue").Value = 6
			recordset.Fields("Title").Value = TeamList.Item((League.TeamLoaded)).GetTeamName & " axe " & NonPlayerList.Item(SelectedCoachID).GetLastName
			recordset.Fields("Story").Value = story
			recordset.Fields("RefID").Value = 0
			recordset.Fields("MainTeam").Value = League.TeamLoaded
			recordset.Fields("SecondTeam").Value = 0
			recordset.Fields("MainPlayer").Value = fmc
			' Teams up to NumTeams are league 1 and teams up to 48 are league 2, both with their
			' own DivisionID. Higher team numbers are league 3, and their division comes from
			' GetEuroDivision.
			If League.TeamLoaded <= League.NumTeams Then
				recordset.Fields("League").Value = 1
				recordset.Fields("Division").Value = TeamList.Item((League.TeamLoaded)).DivisionID
			ElseIf League.TeamLoaded <= 48 Then
				recordset.Fields("League").Value = 2
				recordset.Fields("Division").Value = TeamList.Item((League.TeamLoaded)).DivisionID
			Else
				recordset.Fields("League").Value = 3
				recordset.Fields("Division").Value = GetEuroDivision(League.TeamLoaded)
			End If
			' Update commits the new row. The recordset and database are then closed and their COM
			' objects released so the save file is let go.
			recordset.Update()
			recordset.Close()
			System.Runtime.InteropServices.Marshal.ReleaseComObject(recordset)
			database.Close()
			System.Runtime.InteropServices.Marshal.ReleaseComObject(database)
		End If
		
		If NonPlayerList.Item(TeamList.Item((League.TeamLoaded)).GMID).FireRating < 0 Then
			NonPlayerList.Item(TeamList.Item((League.TeamLoaded)).GMID).FireRating = 0
		End If
		
		
		transaction = New clsTransaction
		transaction.GameDate = League.GameDate
		transaction.TeamID = TeamList.Item((League.TeamLoaded)).TeamID
		transaction.Season = League.SeasonID
		transaction.SetAction(action)
		TransactionList.Add(transaction)
		
		
		ShowGM()
		
		fraFire.Visible = False
		
	End Sub
	''' <summary>
	''' Hires SelectedCoachID into the position chosen in cmbPosition, paying the form's
	''' ContractDemand for each of its ContractYears. When no coach is selected nothing changes, but
	''' the frame is still hidden.
	''' </summary>
	Private Sub butHire_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butHire.Click
		
		Dim year As Short
		Dim transaction As clsTransaction
		
		transaction = New clsTransaction
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		Dim position As String
		position = ""
		
		If SelectedCoachID > 0 Then
			If League.IsMPLeague = False Or UserLoaded = 0 Then
				
				With NonPlayerList.Item(SelectedCoachID)
					' ContractYears without a dot is the form's field; .ContractYears inside the
					' With block is the coach's.
					For year = 1 To ContractYears
						.SetContractYear(ContractDemand, (year))
					Next year
					.ContractYears = ContractYears
					.TeamID = League.TeamLoaded
					' The same combo value sets both the coach level and the slot, so position
					' values 1 to 4 match slots 1 to 4.
					.CoachLevel = cmbPosition.SelectedValue
					.Attitude = 100
				End With
				
				
				TeamList.Item((League.TeamLoaded)).SetCoachID(SelectedCoachID, cmbPosition.SelectedValue)
				
				Dim totalCost As Integer
				totalCost = ContractDemand * ContractYears
				
				' Any other value leaves the position text empty in the transaction.
				If cmbPosition.SelectedValue = 1 Then
					position = "head coach"
				ElseIf cmbPosition.SelectedValue = 2 Then 
					position = "1st assistant coach"
				ElseIf cmbPosition.SelectedValue = 3 Then 
					position = "2nd assistant coach"
				ElseIf cmbPosition.SelectedValue = 4 Then
					position = "3rd assistant coach"
				End If
				
				Dim action As String = "The " & TeamList.Item((League.TeamLoaded)).GetTeamName & " have hired " & NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName & " as their " & position
				
				
				
				transaction = New clsTransaction
				transaction.GameDate = League.GameDate
				transaction.TeamID = TeamList.Item((League.TeamLoaded)).TeamID
				transaction.Season = League.SeasonID
				transaction.SetAction(action)
				TransactionList.Add(transaction)
				
			Else
				MsgBox("To hire this coach please email your commissioner")
				
			End If
		End If
		
		ShowGM()
		
		fraAvailable.Visible = False
	End Sub
	''' <summary>
	''' A button tagged "Hire Coach" opens the coach list for its slot. Any other tag opens the
	''' extension frame for the coach already in that slot.
	''' </summary>
	Private Sub butHireCoach_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		Dim salary As Integer
		Dim clickedIndex As Short
		Dim buttonIndex As Short
		buttonIndex = 0
		Do
			If butHireCoach(buttonIndex).Name = eventSender.name Then
				clickedIndex = buttonIndex
			End If
			buttonIndex = buttonIndex + 1
		Loop Until buttonIndex > 3
		
		
		If butHireCoach(clickedIndex).Tag = "Hire Coach" Then
			iCoachSlot = clickedIndex + 1
			
			' The position is only preselected after day 8, by matching each position value against the
			' slot number.
			If League.GameDate > 8 Then
				' Calls the view-coaches handler directly so that the list is filled before a
				' position is chosen.
				butViewCoaches_Click(butViewCoaches, New System.EventArgs())
				For buttonIndex = 0 To cmbPosition.Items.Count - 1
					' Indexes ValueDescriptionListPosition in step with the combo's items; if
					' several match, the last one is selected.
					If ValueDescriptionListPosition(buttonIndex).value = iCoachSlot Then
						cmbPosition.SelectedIndex = buttonIndex
					End If
				Next buttonIndex
			End If
		Else
			
			PlayNonLoopSound(True, "\audio\interface\beep.wav")
			SelectedCoachID = TeamList.Item((League.TeamLoaded)).GetCoachID((clickedIndex + 1))
			iCoachSlot = clickedIndex + 1
			
			
			' Human coaches get a fixed offer computed from their career; others go through the
			' demand and counter-offer negotiation.
			If NonPlayerList.Item(SelectedCoachID).IsHuman = True Then
				
				salary = 0
				' Example: a 60-40 record gives 200,000, capped at plus or minus 2,000,000. Adding
				' 5 years of experience (250,000), 1 title (250,000), 3 playoffs (30,000),
				' strategy 80 (600,000) and four ratings of 50 (800,000) gives 2,130,000.
				' Fractional terms are rounded when assigned back to the Integer.
				salary = (NonPlayerList.Item(SelectedCoachID).GetWins(1) - NonPlayerList.Item(SelectedCoachID).GetLosses(1)) * 10000
				
				If salary > 2000000 Then
					salary = 2000000
				ElseIf salary < -2000000 Then 
					salary = (-2000000)
				End If
				
				salary = salary + (NonPlayerList.Item(SelectedCoachID).GetExperience(1) * 50000)
				salary = salary + (NonPlayerList.Item(SelectedCoachID).GetTitles(1) * 250000)
				salary = salary + (NonPlayerList.Item(SelectedCoachID).GetPlayoffs(1) * 10000)
				salary = salary + (NonPlayerList.Item(SelectedCoachID).GetStrategy(1) / 100 * 750000)
				salary = salary + (NonPlayerList.Item(SelectedCoachID).GetEvalOff(1) / 100 * 400000)
				salary = salary + (NonPlayerList.Item(SelectedCoachID).GetEvalDef(1) / 100 * 400000)
				salary = salary + (NonPlayerList.Item(SelectedCoachID).GetEvalPot(1) / 100 * 400000)
				salary = salary + (NonPlayerList.Item(SelectedCoachID).GetDevPlayer(1) / 100 * 400000)
				
				' Levels 1 to 4 keep 100%, 50%, 35% or 25% of the figure; any other level leaves
				' it unchanged. In the example, level 2 gives 1,065,000.
				If NonPlayerList.Item(SelectedCoachID).CoachLevel = 1 Then
					salary = salary * 1
				ElseIf NonPlayerList.Item(SelectedCoachID).CoachLevel = 2 Then 
					salary = Int(salary * 0.5)
				ElseIf NonPlayerList.Item(SelectedCoachID).CoachLevel = 3 Then 
					salary = Int(salary * 0.35)
				ElseIf NonPlayerList.Item(SelectedCoachID).CoachLevel = 4 Then 
					salary = Int(salary * 0.25)
				End If
				
				' Teams 33 to 48 get 5%, clamped to between 25,000 and 100,000, so the example
				' becomes 53,250. Teams above 48 get 25% with a floor of 50,000. Teams 1 to 32 are
				' not scaled.
				If League.TeamLoaded > 32 And League.TeamLoaded <= 48 Then
					salary = Int(salary * 0.05)
					If salary >= 100000 Then
						salary = 100000
					ElseIf salary <= 25000 Then 
						salary = 25000
					End If
				ElseIf League.TeamLoaded > 48 Then
					salary = Int(salary * 0.25)
					If salary <= 50000 Then
						salary = 50000
					End If
				End If
				
				Dim greedBonus As Short
				If NonPlayerList.Item(SelectedCoachID).Greed >= 70 Then
					greedBonus = 15
				Else
					greedBonus = 8
				End If
				
				labCoachSign.Text = NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName
				labReply.Text = " "
				labMood.Text = " "
				labDemand.Text = " "
				txtContract.Text = " "
				txtYears.Text = "1"
				' A greed of 70 or more adds 15%, and any lower greed adds 8%. In the example,
				' 53,250 becomes 61,237. The offer is fixed at one year, so the contract entry and
				' its button are disabled.
				NewSalary = Int(salary * (1 + (greedBonus / 100)))
				ContractYears = 1
				labOffer.Text = Format(NewSalary, "$0,000")
				labYears.Text = "1 year"
				txtContract.Enabled = False
				butContract.Enabled = False
				
				' An extension is refused while a third contract year still carries a salary.
				If NonPlayerList.Item(SelectedCoachID).GetContractYear(3) > 0 Then
					butExtendOK.Enabled = False
					labReply.Text = "You cannot extend this contract at this time"
				Else
					butExtendOK.Enabled = True
				End If
				
			Else
				' Mood and demand come from ShowCoachDemand. The offer fields start empty.
				ShowCoachDemand()
				labReply.Text = " "
				txtContract.Text = " "
				txtYears.Text = " "
				' Clearing iLastOffer lets the first offer pass the 10% raise check in ShowCounterOffer.
				iLastOffer = 0
				NewSalary = 0
				ContractYears = 0
				labOffer.Text = "$0"
				labYears.Text = "0 years"
				txtContract.Enabled = True
				butContract.Enabled = True
				
			End If
			
			
			fraExtend.Left = frmBackground.Width / 2 - fraExtend.Width / 2
			fraExtend.Top = Me.Height / 2 - fraExtend.Height / 2
			fraExtend.Visible = True
		End If
	End Sub
	
	''' <summary>
	''' Maps the coach's chances left with this team to a mood: 4 or more is excellent, 2 or 3 is
	''' fair, 1 is impatient and 0 is angry. Demands are shown only while chances remain, the
	''' contract has at most two years left and the coach's TeamID is 32 or lower.
	''' </summary>
	Private Sub ShowCoachDemand()
		labCoachSign.Text = NonPlayerList.Item(SelectedCoachID).GetFirstName & " " & NonPlayerList.Item(SelectedCoachID).GetLastName
		If NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) >= 4 Then
			labMood.Text = "excellent"
		ElseIf NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) >= 2 Then
			labMood.Text = "fair"
		ElseIf NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) = 1 Then
			labMood.Text = "impatient"
		ElseIf NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) = 0 Then
			labMood.Text = "angry"
		End If
		If NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) > 0 Then
			If NonPlayerList.Item(SelectedCoachID).ContractYears <= 2 And NonPlayerList.Item(SelectedCoachID).TeamID <= 32 Then
				Dim demand As Integer
				demand = NonPlayerList.Item(SelectedCoachID).GetCurrentDemand(League.TeamLoaded)
				' The asking salary never shows below the current first-year salary. A stored
				' demand under that salary is raised to 2.5% above it and saved. For example, a
				' salary of 800,000 with a demand of 700,000 becomes 820,000.
				If demand < NonPlayerList.Item(SelectedCoachID).GetContractYear(1) Then
					demand = Int(NonPlayerList.Item(SelectedCoachID).GetContractYear(1) * 1.025)
					NonPlayerList.Item(SelectedCoachID).SetCurrentDemand(demand, League.TeamLoaded)
				End If
				labDemand.Text = "$" & Format(demand, "0,000") & " / " & NonPlayerList.Item(SelectedCoachID).GetYearsDemand(League.TeamLoaded) & " years"
				butExtendOK.Enabled = True
			Else
				labDemand.Text = "I am not interested in an extension now."
				butExtendOK.Enabled = False
			End If
		Else
			labReply.Text = "Forget it, you had your chance."
			labDemand.Text = " "
			butExtendOK.Enabled = False
		End If
		
	End Sub
	
	''' <summary>
	''' Scores the offer in NewSalary and ContractYears against the coach's demand: -1 meets the
	''' demand, 0 is within 10%, 1 is within 25% and 2 is lower. The years shortfall adds 0 to 2 to
	''' the score, and the score then decides how many chances are spent and what reply is shown.
	''' </summary>
	Private Sub ShowCounterOffer()
		
		Dim score As Short = 0
		' Example with a demand of 1,000,000 and a minimum of 600,000. An offer of 920,000 halves
		' the gap, giving 800,000; because the offer is above that, the demand becomes 966,000. An
		' offer of 800,000 scores 1 and cuts a quarter of the gap, giving 900,000.
		If NewSalary < NonPlayerList.Item(SelectedCoachID).GetCurrentDemand(League.TeamLoaded) Then
			If NewSalary >= NonPlayerList.Item(SelectedCoachID).GetCurrentDemand(League.TeamLoaded) * 0.9 Then
				NonPlayerList.Item(SelectedCoachID).SetCurrentDemand(Int(NonPlayerList.Item(SelectedCoachID).GetCurrentDemand(League.TeamLoaded) - ((NonPlayerList.Item(SelectedCoachID).GetCurrentDemand(League.TeamLoaded) - NonPlayerList.Item(SelectedCoachID).GetMinimumAccepting(League.TeamLoaded)) * 0.5)), League.TeamLoaded)
				If NewSalary > NonPlayerList.Item(SelectedCoachID).GetCurrentDemand(League.TeamLoaded) Then
					NonPlayerList.Item(SelectedCoachID).SetCurrentDemand(Int(NewSalary * 1.05), League.TeamLoaded)
				End If
			ElseIf NewSalary >= NonPlayerList.Item(SelectedCoachID).GetCurrentDemand(League.TeamLoaded) * 0.75 Then
				score = 1
				NonPlayerList.Item(SelectedCoachID).SetCurrentDemand(Int(NonPlayerList.Item(SelectedCoachID).GetCurrentDemand(League.TeamLoaded) - ((NonPlayerList.Item(SelectedCoachID).GetCurrentDemand(League.TeamLoaded) - NonPlayerList.Item(SelectedCoachID).GetMinimumAccepting(League.TeamLoaded)) * 0.25)), League.TeamLoaded)
				If NewSalary > NonPlayerList.Item(SelectedCoachID).GetCurrentDemand(League.TeamLoaded) Then
					NonPlayerList.Item(SelectedCoachID).SetCurrentDemand(Int(NewSalary * 1.05), League.TeamLoaded)
				End If
			Else
				score = 2
			End If
			' Any offer that is not at least 10% above the previous one counts as poor. On the
			' first offer iLastOffer is 0, so this never triggers then.
			If NewSalary < (iLastOffer * 1.1) Then
				score = 2
			End If
			iLastOffer = NewSalary
		Else
			' An offer at or above the demand becomes the new demand. This branch does not apply
			' the raise check and does not update iLastOffer.
			NonPlayerList.Item(SelectedCoachID).SetCurrentDemand(NewSalary, League.TeamLoaded)
			score = (-1)
		End If

		' One year short lowers the years demand if it is above the minimum, with no penalty. Two
		' years short adds 1 and lowers the demand only if it is more than one above the minimum.
		' Three or more years short adds 2.
		If ContractYears < NonPlayerList.Item(SelectedCoachID).GetYearsDemand(League.TeamLoaded) Then
			If ContractYears - NonPlayerList.Item(SelectedCoachID).GetYearsDemand(League.TeamLoaded) = -1 Then
				If NonPlayerList.Item(SelectedCoachID).GetYearsDemand(League.TeamLoaded) > NonPlayerList.Item(SelectedCoachID).GetMinimumYears(League.TeamLoaded) Then
					NonPlayerList.Item(SelectedCoachID).SetYearsDemand((NonPlayerList.Item(SelectedCoachID).GetYearsDemand(League.TeamLoaded) - 1), League.TeamLoaded)
				End If
			ElseIf ContractYears - NonPlayerList.Item(SelectedCoachID).GetYearsDemand(League.TeamLoaded) = -2 Then
				score = score + 1
				If NonPlayerList.Item(SelectedCoachID).GetYearsDemand(League.TeamLoaded) > NonPlayerList.Item(SelectedCoachID).GetMinimumYears(League.TeamLoaded) + 1 Then
					NonPlayerList.Item(SelectedCoachID).SetYearsDemand((NonPlayerList.Item(SelectedCoachID).GetYearsDemand(League.TeamLoaded) - 1), League.TeamLoaded)
				End If
			ElseIf ContractYears - NonPlayerList.Item(SelectedCoachID).GetYearsDemand(League.TeamLoaded) <= -3 Then
				score = score + 2
			End If
		End If

		' The score ranges from -1 to 4, so "> 3" means 4. With exactly 3 chances left, the final
		' Else branch applies: a score of 2 or 3 costs one chance, 4 costs two and a lower score
		' costs nothing.
		If NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) >= 4 Then
			If score > 3 Then
				NonPlayerList.Item(SelectedCoachID).SetChancesLeft(NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) - 2, League.TeamLoaded)
				labReply.Text = "That's a pathetic and insulting offer."
			Else
				NonPlayerList.Item(SelectedCoachID).SetChancesLeft(NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) - 1, League.TeamLoaded)
				labReply.Text = "Not bad for a start but how about this?"
			End If
		ElseIf NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) = 2 Then
			If score > 1 Then
				NonPlayerList.Item(SelectedCoachID).SetChancesLeft(NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) - 1, League.TeamLoaded)
				labReply.Text = "No, that's no good, it's not what I'm looking for."
			Else
				labReply.Text = "Well, not bad but how about more like this?"
			End If
		Else
			If score = 2 Or score = 3 Then
				NonPlayerList.Item(SelectedCoachID).SetChancesLeft(NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) - 1, League.TeamLoaded)
				labReply.Text = "No, that's no good, it's not what I'm looking for."
			ElseIf score > 3 Then
				NonPlayerList.Item(SelectedCoachID).SetChancesLeft(NonPlayerList.Item(SelectedCoachID).GetChancesLeft(League.TeamLoaded) - 2, League.TeamLoaded)
				labReply.Text = "You're wasting time with that garbage offer."
			Else
				labReply.Text = "Well, not bad but how about more like this?"
			End If
		End If


		' The refresh shows the lowered demand, or the refusal once no chances are left.
		ShowCoachDemand()
	End Sub
End Class
