' Sets up the pre-game screen for a league game. DisplayTeams reads the home and visitor IDs from
' the shared PlayGame object. It then fills in logos, jerseys, records, arena and names from
' TeamList, or from SummerTeamList when PlayGame.GameType is 6. It also decides whether each side
' is human-controlled and writes that to PlayGame.HomeControl and VisitorControl, which the image
' click handlers later toggle. Jersey combo changes reload the jersey picture and copy the chosen
' index into the shared HomeJerseyTemp and AwayJerseyTemp. Load strips down the top bar; Back
' restores it, clears PlayGame and returns to frmDaySchedule, while Next opens frmStartingLineups
' without closing this form.
Partial Public Class frmLeagueGame
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Index into TeamList, or into SummerTeamList in the GameType 6 path, copied from PlayGame in
	''' DisplayTeams; the jersey handlers read them, so DisplayTeams must run first.
	''' </summary>
	Private HomeTeam As Integer
	Private AwayTeam As Integer
	''' <summary>
	''' Selected jersey combo index, where 0 is home, 1 is away and 2 is alternate; the combo
	''' handlers keep it in step with the shared HomeJerseyTemp and AwayJerseyTemp.
	''' </summary>
	Private HomeJerseyNum As Integer
	Private AwayJerseyNum As Integer
	
	''' <summary>
	''' Needs PlayGame already set, since it reads HomeID, VisitorID and GameType from it before
	''' touching any list.
	''' </summary>
	Public Sub DisplayTeams()
		
		HomeTeam = PlayGame.HomeID ' using them as my working vars
		AwayTeam = PlayGame.VisitorID
		
		If PlayGame.GameType <> 6 Then
			' A side is human when its coach in slot 1 is human, or when its GM is human and the
			' league is not in local mode. For example, a CPU coach with a human GM gives CPU
			' control when LocalMode is True. imgHomeD is enabled only for human sides, so only
			' they can be switched back from CPU.
			If (NonPlayerList.Item(TeamList.Item(HomeTeam).GetCoachID(1)).IsHuman) Or (NonPlayerList.Item(TeamList.Item(HomeTeam).GMID).IsHuman And (Not League.LocalMode)) Then
				chkHumanHome.Checked = True
				imgHome.Visible = True
				PlayGame.HomeControl = 1
				imgHomeD.Enabled = True
			Else
				chkHumanHome.Checked = False
				imgHome.Visible = False
				PlayGame.HomeControl = 0
				imgHomeD.Enabled = False
			End If
			If (NonPlayerList.Item(TeamList.Item(AwayTeam).GetCoachID(1)).IsHuman) Or (NonPlayerList.Item(TeamList.Item(AwayTeam).GMID).IsHuman And (Not League.LocalMode)) Then
				chkHumanAway.Checked = True
				imgAway.Visible = True
				PlayGame.VisitorControl = 1
				imgAwayD.Enabled = True
			Else
				chkHumanAway.Checked = False
				imgAway.Visible = False
				PlayGame.VisitorControl = 0
				imgAwayD.Enabled = False
			End If

			' The jersey values copied here are whatever the fields held before this call; later
			' in this branch the SelectedIndex assignments raise SelectedIndexChanged, whose
			' handlers overwrite AwayJerseyTemp with 1 and HomeJerseyTemp with 0.
			HomeTeamTemp = CShort(HomeTeam)
			AwayTeamTemp = CShort(AwayTeam)
			HomeJerseyTemp = CShort(HomeJerseyNum)
			AwayJerseyTemp = CShort(AwayJerseyNum)
			HomeControlTemp = PlayGame.HomeControl
			AwayControlTemp = PlayGame.VisitorControl
			
			' If the logo file is missing, the picture is left empty instead of calling
			' Image.FromFile on a path that is not there.
			If fileExists(League.GetLogoPath & TeamList.Item(HomeTeam).GetLogoPath) Then
				imgHomeLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(HomeTeam).GetLogoPath)
			Else
				imgHomeLogo.Image = Nothing
			End If
			If fileExists(League.GetLogoPath & TeamList.Item(AwayTeam).GetLogoPath) Then
				imgAwayLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(AwayTeam).GetLogoPath)
			Else
				imgAwayLogo.Image = Nothing
			End If
			
			If fileExists(League.GetJerseyPath & TeamList.Item(AwayTeam).GetAwayJerseyPath) Then
				imgAwayJersey.Image = System.Drawing.Image.FromFile(League.GetJerseyPath & TeamList.Item(AwayTeam).GetAwayJerseyPath)
			Else
				imgAwayJersey.Image = Nothing
			End If
			AwayJerseyNum = 1
			
			' This colour is replaced when the SelectedIndex assignment below fires
			' cmbAwayJersey_SelectedIndexChanged, which converts AwayNoColor with
			' ColorTranslator.FromOle instead of FromArgb.
			labAwayJerseyNum.ForeColor = System.Drawing.Color.FromArgb(TeamList.Item(AwayTeam).AwayNoColor)
			
			' Before game date 134 both sides show (0-0) instead of their stored wins and losses.
			If League.GameDate < 134 Then
				labAwayRecord.Text = "(0-0)"
			Else
				labAwayRecord.Text = "(" & CStr(TeamList.Item(AwayTeam).Wins) & "-" & CStr(TeamList.Item(AwayTeam).Losses) & ")"
			End If
			
			cmbAwayJersey.Items.Clear()
			cmbAwayJersey.Items.Add("Home")
			cmbAwayJersey.Items.Add("Away")
			' Alternate is offered only when the team's alternate jersey path is not n_a.gif, so
			' index 2, and with it the handler's Else branch, exists only for such teams.
			If TeamList.Item(AwayTeam).GetAltJerseyPath <> "n_a.gif" Then
				cmbAwayJersey.Items.Add("Alternate")
			End If
			' Clear leaves SelectedIndex at -1, so setting 1 always raises the change event that
			' loads the away jersey and sets AwayJerseyNum and AwayJerseyTemp.
			cmbAwayJersey.SelectedIndex = 1
			
			labArena.Text = TeamList.Item(HomeTeam).GetArena
			If fileExists(League.GetJerseyPath & TeamList.Item(HomeTeam).GetHomeJerseyPath) Then
				imgHomeJersey.Image = System.Drawing.Image.FromFile(League.GetJerseyPath & TeamList.Item(HomeTeam).GetHomeJerseyPath)
			Else
				imgHomeJersey.Image = Nothing
			End If
			labHomeJerseyNum.ForeColor = System.Drawing.Color.FromArgb(TeamList.Item(HomeTeam).HomeNoColor)
			If League.GameDate < 134 Then
				labHomeRecord.Text = "(0-0)"
			Else
				labHomeRecord.Text = "(" & CStr(TeamList.Item(HomeTeam).Wins) & "-" & CStr(TeamList.Item(HomeTeam).Losses) & ")"
			End If
			
			HomeJerseyNum = 0
			
			cmbHomeJersey.Items.Clear()
			cmbHomeJersey.Items.Add("Home")
			cmbHomeJersey.Items.Add("Away")
			If TeamList.Item(HomeTeam).GetAltJerseyPath <> "n_a.gif" Then
				cmbHomeJersey.Items.Add("Alternate")
			End If
			' As with the away combo, moving from -1 to 0 raises the handler, which reloads the
			' home jersey and records index 0.
			cmbHomeJersey.SelectedIndex = 0
			
			labAwayTeam0.Text = TeamList.Item(AwayTeam).GetCityName
			labAwayTeam1.Text = TeamList.Item(AwayTeam).GetTeamName
			labHomeTeam0.Text = TeamList.Item(HomeTeam).GetCityName
			labHomeTeam1.Text = TeamList.Item(HomeTeam).GetTeamName
			
		Else
			' For GameType 6, both sides are forced to CPU control and names and logos come from
			' SummerTeamList. Jerseys, records, arena and jersey choices are blanked, and imgHomeD
			' and imgAwayD keep whatever Enabled state they already had.
			chkHumanHome.Checked = False
			imgHome.Visible = False
			PlayGame.HomeControl = 0
			chkHumanAway.Checked = False
			imgAway.Visible = False
			PlayGame.VisitorControl = 0
			
			HomeTeamTemp = CShort(HomeTeam)
			AwayTeamTemp = CShort(AwayTeam)
			HomeJerseyTemp = CShort(HomeJerseyNum)
			AwayJerseyTemp = CShort(AwayJerseyNum)
			HomeControlTemp = PlayGame.HomeControl
			AwayControlTemp = PlayGame.VisitorControl
			
			If fileExists(League.GetLogoPath & SummerTeamList.Item(HomeTeam).GetLogoPath) Then
				imgHomeLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath & SummerTeamList.Item(HomeTeam).GetLogoPath)
			Else
				imgHomeLogo.Image = Nothing
			End If
			If fileExists(League.GetLogoPath & SummerTeamList.Item(AwayTeam).GetLogoPath) Then
				imgAwayLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath & SummerTeamList.Item(AwayTeam).GetLogoPath)
			Else
				imgAwayLogo.Image = Nothing
			End If
			
			imgAwayJersey.Image = Nothing
			
			AwayJerseyNum = 1
			
			labAwayJerseyNum.Text = ""
			
			labAwayRecord.Text = ""
			
			cmbAwayJersey.Items.Clear()
			
			labArena.Text = ""
			
			imgHomeJersey.Image = Nothing
			
			labHomeJerseyNum.Text = ""
			
			labHomeRecord.Text = ""
			
			HomeJerseyNum = 0
			
			cmbHomeJersey.Items.Clear()
			
			labAwayTeam0.Text = SummerTeamList.Item(AwayTeam).GetCityName
			labAwayTeam1.Text = SummerTeamList.Item(AwayTeam).GetTeamName
			labHomeTeam0.Text = SummerTeamList.Item(HomeTeam).GetCityName
			labHomeTeam1.Text = SummerTeamList.Item(HomeTeam).GetTeamName
			
		End If
	End Sub
	
	
	''' <summary>
	''' Makes the form an MDI child of frmBackground and hides or disables the top-bar controls
	''' while a game is being set up; butBack_Click undoes this.
	''' </summary>
	Private Sub frmLeagueGame_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Me.MdiParent = frmBackground
		
		Me.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/league.res")
		
		With frmTopBar
			.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/topbar.res")
			
			.butLoad.Enabled = False
			.butCreate.Enabled = False
			.butSave.Enabled = False
			.butDelete.Enabled = False
			.butOptions.Enabled = False
			.cmbUser.Visible = False
			.butClipboard.Visible = False
			.labCurrentDate.Visible = False
			.butAdvance.Visible = False
			.butAction.Visible = False
			.butPlaySim.Visible = False
			
			.butOffice.Visible = False
			.butStaff.Visible = False
			.butRoster.Visible = False
			.butSchedule.Visible = False
			.butTeamInfo.Visible = False
			.butTeamHistory.Visible = False
			.butStandings.Visible = False
			.butLeaders.Visible = False
			.butNews.Visible = False
			.butLeagueFinances.Visible = False
			.butAlmanac.Visible = False
			.butSearch.Visible = False
			.imgSmallLogo.Visible = False
			.labRecord.Visible = False
			.labPlace.Visible = False
			.imgAdvanceDisabled.Visible = False
			.imgPlaySimDisabled.Visible = False
		End With
		
		' Reparenting the number labels onto the jersey pictures makes them draw over the image.
		' Each location is converted through screen coordinates first, so the label keeps its
		' on-screen position in its new parent.
		labAwayJerseyNum.Location = imgAwayJersey.PointToClient(Me.PointToScreen(labAwayJerseyNum.Location))
		labAwayJerseyNum.Parent = imgAwayJersey
		
		labHomeJerseyNum.Location = imgHomeJersey.PointToClient(Me.PointToScreen(labHomeJerseyNum.Location))
		labHomeJerseyNum.Parent = imgHomeJersey
		
		
		Me.Top = 133
		Me.Left = 3
	End Sub
	
	''' <summary>
	''' Returns to the day schedule: re-enables its play/sim button, sets g_iProgress to 1, discards
	''' the game object and restores the top bar that Load stripped down.
	''' </summary>
	Private Sub butBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butBack.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		frmDaySchedule.butPlaySimButton.Enabled = True
		
		g_iProgress = 1
		
		' DisplayTeams and the control click handlers read this shared object, so it must be set
		' again before this form is used for another game.
		PlayGame = Nothing
		
		frmTopBar.butLoad.Enabled = True
		frmTopBar.butCreate.Enabled = True
		frmTopBar.butSave.Enabled = True
		frmTopBar.butDelete.Enabled = True
		frmTopBar.butOptions.Enabled = True
		
		With frmTopBar
			.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/topbar2.res")
			
			.butCreate.Enabled = True
			.butLoad.Enabled = True
			.butSave.Enabled = True
			.butDelete.Enabled = True
			.butOptions.Enabled = True
			.cmbUser.Visible = True
			.butClipboard.Visible = True
			.labCurrentDate.Visible = True
			.butAdvance.Visible = True
			.butAction.Visible = True
			.butPlaySim.Visible = True
			
			.butOffice.Visible = True
			.butStaff.Visible = True
			.butRoster.Visible = True
			.butSchedule.Visible = True
			.butTeamInfo.Visible = True
			.butTeamHistory.Visible = True
			.butStandings.Visible = True
			.butLeaders.Visible = True
			.butNews.Visible = True
			.butLeagueFinances.Visible = True
			.butAlmanac.Visible = True
			.butSearch.Visible = True
			.imgSmallLogo.Visible = True
			.labRecord.Visible = True
			.labPlace.Visible = True
			.imgAdvanceDisabled.Visible = True
		End With
		
		frmDaySchedule.Visible = True
		Me.Close()
	End Sub
	
	''' <summary>
	''' Hands off to frmStartingLineups, tagging it with txtGame "L"; this form stays open
	''' underneath.
	''' </summary>
	Private Sub butNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNext.Click
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		frmStartingLineups.Visible = True
		frmStartingLineups.txtGame.Text = "L"
	End Sub
	
	''' <summary>
	''' Index 0 maps to the team's home jersey, 1 to its away jersey and any other index to its
	''' alternate, each with its matching number colour.
	''' </summary>
	Private Sub cmbAwayJersey_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAwayJersey.SelectedIndexChanged
		' Kept so it can be disposed after the swap, since Image.FromFile holds the file and GDI+
		' memory until disposal; the identity check stops the image still on display from being
		' disposed.
		Dim oldImage As System.Drawing.Image = imgAwayJersey.Image
		
		If cmbAwayJersey.SelectedIndex = 0 Then
			If fileExists(League.GetJerseyPath & TeamList.Item(AwayTeam).GetHomeJerseyPath) Then
				imgAwayJersey.Image = System.Drawing.Image.FromFile(League.GetJerseyPath & TeamList.Item(AwayTeam).GetHomeJerseyPath)
			Else
				imgAwayJersey.Image = Nothing
			End If
			labAwayJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList.Item(AwayTeam).HomeNoColor)
		ElseIf cmbAwayJersey.SelectedIndex = 1 Then 
			If fileExists(League.GetJerseyPath & TeamList.Item(AwayTeam).GetAwayJerseyPath) Then
				imgAwayJersey.Image = System.Drawing.Image.FromFile(League.GetJerseyPath & TeamList.Item(AwayTeam).GetAwayJerseyPath)
			Else
				imgAwayJersey.Image = Nothing
			End If
			labAwayJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList.Item(AwayTeam).AwayNoColor)
		Else
			If fileExists(League.GetJerseyPath & TeamList.Item(AwayTeam).GetAltJerseyPath) Then
				imgAwayJersey.Image = System.Drawing.Image.FromFile(League.GetJerseyPath & TeamList.Item(AwayTeam).GetAltJerseyPath)
			Else
				imgAwayJersey.Image = Nothing
			End If
			labAwayJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList.Item(AwayTeam).AltNoColor)
		End If
		
		If oldImage IsNot Nothing AndAlso oldImage IsNot imgAwayJersey.Image Then oldImage.Dispose()
		
		' Stores the choice both in the form field and in the shared AwayJerseyTemp, which
		' DisplayTeams also writes.
		AwayJerseyNum = cmbAwayJersey.SelectedIndex
		AwayJerseyTemp = CShort(AwayJerseyNum)
	End Sub
	
	''' <summary>
	''' Same mapping and image disposal as the away handler, applied to the home team and home
	''' controls.
	''' </summary>
	Private Sub cmbHomeJersey_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbHomeJersey.SelectedIndexChanged
		Dim oldImage As System.Drawing.Image = imgHomeJersey.Image
		
		If cmbHomeJersey.SelectedIndex = 0 Then
			If fileExists(League.GetJerseyPath & TeamList.Item(HomeTeam).GetHomeJerseyPath) Then
				imgHomeJersey.Image = System.Drawing.Image.FromFile(League.GetJerseyPath & TeamList.Item(HomeTeam).GetHomeJerseyPath)
			Else
				imgHomeJersey.Image = Nothing
			End If
			labHomeJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList.Item(HomeTeam).HomeNoColor)
		ElseIf cmbHomeJersey.SelectedIndex = 1 Then 
			If fileExists(League.GetJerseyPath & TeamList.Item(HomeTeam).GetAwayJerseyPath) Then
				imgHomeJersey.Image = System.Drawing.Image.FromFile(League.GetJerseyPath & TeamList.Item(HomeTeam).GetAwayJerseyPath)
			Else
				imgHomeJersey.Image = Nothing
			End If
			labHomeJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList.Item(HomeTeam).AwayNoColor)
		Else
			If fileExists(League.GetJerseyPath & TeamList.Item(HomeTeam).GetAltJerseyPath) Then
				imgHomeJersey.Image = System.Drawing.Image.FromFile(League.GetJerseyPath & TeamList.Item(HomeTeam).GetAltJerseyPath)
			Else
				imgHomeJersey.Image = Nothing
			End If
			labHomeJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList.Item(HomeTeam).AltNoColor)
		End If
		
		If oldImage IsNot Nothing AndAlso oldImage IsNot imgHomeJersey.Image Then oldImage.Dispose()
		
		HomeJerseyNum = cmbHomeJersey.SelectedIndex
		HomeJerseyTemp = CShort(HomeJerseyNum)
		
	End Sub
	
	''' <summary>
	''' imgAway is visible only while the away side is human; clicking it hands that side to the CPU
	''' by setting VisitorControl to 0.
	''' </summary>
	Private Sub imgAway_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgAway.Click
		chkHumanAway.Checked = False
		imgAway.Visible = False
		PlayGame.VisitorControl = 0
	End Sub
	
	Private Sub imgHome_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgHome.Click
		chkHumanHome.Checked = False
		imgHome.Visible = False
		PlayGame.HomeControl = 0
	End Sub
	
	''' <summary>
	''' Restores human away control; this fires only when imgAwayD is enabled, which DisplayTeams
	''' allows only for a side that started as human.
	''' </summary>
	Private Sub imgAwayD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgAwayD.Click
		chkHumanAway.Checked = True
		imgAway.Visible = True
		PlayGame.VisitorControl = 1
	End Sub
	
	Private Sub imgHomeD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgHomeD.Click
		chkHumanHome.Checked = True
		imgHome.Visible = True
		PlayGame.HomeControl = 1
	End Sub
End Class
