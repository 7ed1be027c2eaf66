Option Strict Off
Option Explicit On

Partial Public Class frmAwards
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Fills and shows one award card chosen by iw. Values 1 to 4 use fraAward1 for a single
	''' player, and 5 uses fraAward3 for the coach. Values 6 to 12 fill the five slots of fraAward2.
	''' An iw of 0 or less, or above 12, matches no branch, so every frame stays hidden and
	''' AwardTimer stays off.
	''' </summary>
	Private Sub js()
		
		'***************************************
		'this block necessary for phase 2 of dleague
		modGlobal.DummyStatsList = Nothing
		' DummyStatsList must be chosen before any branch runs, because every stat label on every
		' player card reads from it. Only an iv of exactly 2 takes DLeagueStatsList. Every other
		' iv takes CurrentStatsList, including the iv values above 2 that also switch the team
		' label to the city name.
		If iv <> 2 Then
			modGlobal.DummyStatsList = modGlobal.CurrentStatsList
		Else
			modGlobal.DummyStatsList = modGlobal.DLeagueStatsList
		End If
		'***************************************
		
		AwardTimer.Enabled = False
		' jl is zeroed on every call before the branch is picked, including calls that show no
		' card.
		jl = 0
		
		' Team cards fill slots 0 through 4 only, and nothing in this method ever writes slot 5.
		' Blanking it on every call means it shows nothing rather than whatever was put there
		' before.
		labPlayerName2_5.Text = ""
		labTeamName2_5.Text = ""
		labInfo2_5.Text = ""
		labPPG2_5.Text = ""
		labAPG2_5.Text = ""
		labRPG2_5.Text = ""
		labSPG2_5.Text = ""
		labBPG2_5.Text = ""
		imgPlayer2_5.Image = Nothing
		imgTeamLogo2_5.Image = Nothing
		
		' All three frames are hidden first, and only the frame that matches iw is made visible at
		' the end of its branch, so two cards never show at once.
		fraAward1.Visible = False
		fraAward2.Visible = False
		fraAward3.Visible = False
		
		If iw > 0 Then
			' i is a Short, so every key read from the award arrays below must lie between -32768
			' and 32767. With Option Strict Off a wider value is converted without a cast and
			' throws OverflowException at the assignment if it falls outside that range.
			Dim i As Short
			If iw = 1 Then 'mvp
				' The MVP key is read from ix by iv. DPOY, sixth man and coach also index their
				' arrays by iv, while the rookie award reads iz with no index.
				i = ix(iv)
				' Image.FromFile picks the decoder from the file's contents, not its extension, so
				' the .res file must hold an image format GDI+ can read. It throws if the file is
				' missing. The path uses forward slashes, which Windows accepts.
				fraAward1.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_mvp.res")
				' League.GetLogoPath and the team's GetLogoPath are joined with no separator, so
				' one of the two must supply it. The logo comes from the player's TeamID as it
				' stands when this runs. When the file is absent the box is set to Nothing, so the
				' previous card's logo does not stay on screen.
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					' Image.FromFile keeps the file open while the Image is alive, so a logo that
					' is on screen cannot be replaced or deleted on disk.
					imgTeamLogo.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo.Image = Nothing
				End If
				' Unlike the logo, the photo has no fileExists check, so the file must exist or
				' Image.FromFile throws. The frame then stays hidden, because Visible is set only
				' at the end of the branch.
				imgPlayer.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				' An iv of 2 or less shows the team name, and any larger iv shows the city name.
				' The same rule repeats for every winner on every card.
				If iv <= 2 Then
					labTeamName.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName.Text = PlayerList.Item(i).GetFirstName & " " & PlayerList.Item(i).GetLastName
                ' The info line is "#", the jersey number, three spaces, then the ConvertPosition
                ' text. Jersey 7 gives "#7   " followed by the position.
                labInfo.Text = "#" & CStr(PlayerList.Item(i).JerseyNum) & "   " & ConvertPosition(PlayerList.Item(i).Position)
                ' The same key i indexes both PlayerList and DummyStatsList, so the chosen stats
                ' list must hold an entry under every winner's player key. "0.0" rounds to one
                ' decimal: a PPG of 24.46 shows as "24.5", and 8 shows as "8.0".
                labPPG.Text = Format(DummyStatsList.Item(i).PPG, "0.0")
                labAPG.Text = Format(DummyStatsList.Item(i).APG, "0.0")
                labRPG.Text = Format(DummyStatsList.Item(i).RPG, "0.0")
                labSPG.Text = Format(DummyStatsList.Item(i).SPG, "0.0")
                labBPG.Text = Format(DummyStatsList.Item(i).BPG, "0.0")
				' Visible is set last so a card whose images fail to load is never shown
				' half-filled.
				fraAward1.Visible = True
				
			ElseIf iw = 2 Then 'dpoy
				' This is the same layout as the MVP card on fraAward1, with the key taken from iy
				' by iv and the DPOY background.
				i = iy(iv)
				fraAward1.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_dpoy.res")
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo.Image = Nothing
				End If
				imgPlayer.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				fraAward1.Visible = True
				
			ElseIf iw = 3 Then 'sixthman
				' This is the same layout on fraAward1, with the key taken from ja by iv and the
				' sixth-man background.
				i = ja(iv)
				fraAward1.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_sixthman.res")
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo.Image = Nothing
				End If
				imgPlayer.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				fraAward1.Visible = True
				
			ElseIf iw = 4 Then 'roy
				' iz is read with no index, so this winner does not depend on iv. The team label
				' rule and the stats list still do.
				i = iz
				fraAward1.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_roy.res")
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo.Image = Nothing
				End If
				imgPlayer.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName.Text = PlayerList.Item(i).GetFirstName & " " & PlayerList.Item(i).GetLastName
                labInfo.Text = "#" & CStr(PlayerList.Item(i).JerseyNum) & "   " & ConvertPosition(PlayerList.Item(i).Position)
                labPPG.Text = Format(DummyStatsList.Item(i).PPG, "0.0")
                labAPG.Text = Format(DummyStatsList.Item(i).APG, "0.0")
                labRPG.Text = Format(DummyStatsList.Item(i).RPG, "0.0")
                labSPG.Text = Format(DummyStatsList.Item(i).SPG, "0.0")
                labBPG.Text = Format(DummyStatsList.Item(i).BPG, "0.0")
				fraAward1.Visible = True
				
			ElseIf iw = 5 Then 'coach
				' Here the key from jb is a TeamList key, not a player key. The coach card takes
				' the team's logo, name and record and never reads PlayerList or DummyStatsList.
				i = jb(iv)
				fraAward3.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_coach.res")
				' The coach logo is looked up on TeamList.Item(i) directly, since i is already the
				' team key. A missing file clears the box.
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(i).GetLogoPath) Then
					imgTeamLogo3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(i).GetLogoPath)
				Else
					imgTeamLogo3.Image = Nothing
				End If
				' The coach is the NonPlayerList entry under the team's GetCoachID(1). The photo
				' path is GetNonPlayerPhotoPath joined with no separator. It is loaded without an
				' existence check, so that file must exist.
				imgCoach.Image = Image.FromFile(modGlobal.League.GetNonPlayerPhotoPath & modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(i).GetCoachID(1)).GetNonPlayerPhoto)
				If iv <= 2 Then
					labTeamName3.Text = modGlobal.TeamList.Item(i).GetTeamName
				Else
					labTeamName3.Text = modGlobal.TeamList.Item(i).GetCityName
				End If
				' This is the same GetCoachID(1) lookup as the photo, so the name and the photo
				' come from one NonPlayerList entry.
				labCoachName.Text = modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(i).GetCoachID(1)).GetFirstName & " " & modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(i).GetCoachID(1)).GetLastName
				' Wins and losses are shown as plain integers with CStr, with no padding.
				labWins.Text = CStr(modGlobal.TeamList.Item(i).Wins)
				labLosses.Text = CStr(modGlobal.TeamList.Item(i).Losses)
				' WinPct is divided by 1000 before formatting, and VB's / always divides as
				' floating point, so nothing is truncated. A WinPct of 625 becomes 0.625 and shows
				' as "0.625"; 1000 shows as "1.000"; 0 shows as "0.000".
				labPct.Text = Format(modGlobal.TeamList.Item(i).WinPct / 1000, "0.000")
				' Only fraAward3 is shown for the coach, and AwardTimer stays off.
				fraAward3.Visible = True
				
			ElseIf iw = 6 Then 'allleague1
				' Team cards load the background first, then fill the slots in the order pg, sg,
				' sf, pf, c. The first index of each key array runs 1 to 5 and maps to the control
				' suffix one lower, so jc(1, iv) fills the _0 controls and jc(5, iv) fills the _4
				' controls.
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_allleague1.res")
				
				' jc is indexed by slot and iv, so this card's winners change with iv.
				i = jc(1, iv) 'pg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				' The photo must exist, as on the single cards. If a later slot throws, the
				' earlier slots already hold this card's data, but fraAward2 stays hidden and
				' AwardTimer stays off.
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_0.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_0.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jc(2, iv) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_1.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_1.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jc(3, iv) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_2.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_2.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jc(4, iv) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_3.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_3.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jc(5, iv) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_4.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_4.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				' AwardTimer is turned on only here in the team branches, after all five slots are
				' filled. An exception in any slot above leaves it off.
				AwardTimer.Enabled = True
				fraAward2.Visible = True
				
			ElseIf iw = 7 Then 'allleague2
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_allleague2.res")
				
				' B7AAA is indexed like jc, by slot and iv. It writes the same controls,
				' overwriting whatever the previous team card left there.
				i = B7AAA(1, iv) 'pg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_0.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_0.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = B7AAA(2, iv) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_1.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_1.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = B7AAA(3, iv) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_2.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_2.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = B7AAA(4, iv) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_3.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_3.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = B7AAA(5, iv) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_4.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_4.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				AwardTimer.Enabled = True
				fraAward2.Visible = True
				
			ElseIf iw = 8 Then 'allleague3
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_allleague3.res")
				
				' C7AA1 takes only the slot index, so this card's winners are the same for every
				' iv. Only the team label choice and the stats list still follow iv.
				i = C7AA1(1) 'pg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_0.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_0.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = C7AA1(2) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_1.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_1.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = C7AA1(3) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_2.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_2.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = C7AA1(4) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_3.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_3.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = C7AA1(5) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_4.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_4.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				AwardTimer.Enabled = True
				fraAward2.Visible = True
				
			ElseIf iw = 9 Then 'alldefense1
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_alldefense1.res")
				
				' jd is indexed by slot and iv, like jc.
				i = jd(1, iv) 'pg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_0.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_0.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jd(2, iv) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_1.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_1.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jd(3, iv) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_2.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_2.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jd(4, iv) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_3.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_3.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jd(5, iv) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_4.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_4.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				AwardTimer.Enabled = True
				fraAward2.Visible = True
				
			ElseIf iw = 10 Then 'alldefense2
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_alldefense2.res")
				
				' je is indexed by slot and iv, like jc.
				i = je(1, iv) 'pg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_0.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_0.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = je(2, iv) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_1.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_1.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = je(3, iv) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_2.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_2.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = je(4, iv) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_3.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_3.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = je(5, iv) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_4.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_4.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				AwardTimer.Enabled = True
				fraAward2.Visible = True
				
			ElseIf iw = 11 Then 'allrookie1
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_allrookie1.res")
				
				' jf takes only the slot index, like C7AA1, so these winners do not change with
				' iv.
				i = jf(1) 'pg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_0.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_0.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jf(2) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_1.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_1.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jf(3) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_2.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_2.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jf(4) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_3.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_3.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jf(5) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_4.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_4.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				AwardTimer.Enabled = True
				fraAward2.Visible = True
				
			ElseIf iw = 12 Then 'allrookie2
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_allrookie2.res")
				
				' jg also takes only the slot index, so the winners are the same for every iv.
				i = jg(1) 'pg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_0.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_0.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jg(2) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_1.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_1.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_1.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_1.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jg(3) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_2.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_2.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_2.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_2.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jg(4) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_3.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_3.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_3.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_3.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				i = jg(5) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If iv <= 2 Then
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_4.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName2_4.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_4.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_4.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				AwardTimer.Enabled = True
				fraAward2.Visible = True
				
			End If
		End If
		
	End Sub
End Class
