' Fills one award card on frmAwards from the league data kept in modGlobal and shows it. mlAward
' chooses the card, and mlLeague chooses the winners' data set and whether team or city names
' appear. DisplayData first points DummyStatsList at one stats list, turns AwardTimer off, zeroes
' iFeaturedStep, blanks team slot 5, hides the three frames and hands every image it may replace
' to ReleaseImage. For mlAward 1 to 12, one branch then reads winner keys from the award arrays,
' loads a background, logos and photos from disk, writes the labels, and makes its frame visible
' as its final step. PlayerList, TeamList, NonPlayerList, the stats list mlLeague picks, League
' and the award arrays must be filled before a call, because every branch reads them by key.
Option Strict Off
Option Explicit On

Partial Public Class frmAwards
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Fills and shows one award card chosen by mlAward. Values 1 to 4 use fraAward1 for a single
	''' player, and 5 uses fraAward3 for the coach. Values 6 to 12 fill the five slots of fraAward2.
	''' An mlAward of 0 or less, or above 12, matches no branch, so every frame stays hidden and
	''' AwardTimer stays off.
	''' </summary>
	Private Sub DisplayData()
		
		'***************************************
		'this block necessary for phase 2 of dleague
		modGlobal.DummyStatsList = Nothing
		' DummyStatsList must be chosen before any branch runs, because every stat label on every
		' player card reads from it. Only an mlLeague of exactly 2 takes DLeagueStatsList. Every other
		' mlLeague takes CurrentStatsList, including the mlLeague values above 2 that also switch the team
		' label to the city name.
		If mlLeague <> 2 Then
			' Any mlLeague other than 2 lands here. An mlLeague of 1 reads CurrentStatsList and
			' shows team names, and an mlLeague of 3 reads the same list but shows city names. The
			' choice made here holds for the whole call, because no branch below points
			' DummyStatsList anywhere else.
			modGlobal.DummyStatsList = modGlobal.CurrentStatsList
		Else
			' With an mlLeague of 2 the averages come from DLeagueStatsList, yet the team label
			' still uses GetTeamName, because 2 passes every mlLeague <= 2 test below. Every
			' player key the award arrays give for this league must therefore also be a key of
			' DLeagueStatsList, or the stat lines fail.
			modGlobal.DummyStatsList = modGlobal.DLeagueStatsList
		End If
		'***************************************
		
		AwardTimer.Enabled = False
		' iFeaturedStep is zeroed on every call before the branch is picked, including calls that show no
		' card.
		iFeaturedStep = 0
		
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
		' Slot 5's two image boxes are cleared by assigning Nothing directly. The boxes of slots 0
		' to 4 are instead passed to ReleaseImage below and then refilled by whichever team branch
		' runs.
		imgPlayer2_5.Image = Nothing
		imgTeamLogo2_5.Image = Nothing
		
		' All three frames are hidden first, and only the frame that matches mlAward is made visible at
		' the end of its branch, so two cards never show at once.
		fraAward1.Visible = False
		fraAward2.Visible = False
		fraAward3.Visible = False
		
		' Each image that a branch below can overwrite is passed to ReleaseImage here, before any
		' branch runs. Done after a branch, the call would receive the newly loaded image instead
		' of the old one, because every branch writes to these same properties. The frames were
		' hidden just above, so none of these images is on screen at this point.
		ReleaseImage(fraAward1.BackgroundImage)
		ReleaseImage(fraAward2.BackgroundImage)
		ReleaseImage(fraAward3.BackgroundImage)
		' imgTeamLogo and imgPlayer are the two image boxes of fraAward1. They are passed on every
		' call, whatever card mlAward picks, including calls that go on to show fraAward2 or
		' fraAward3 or nothing at all.
		ReleaseImage(imgTeamLogo.Image)
		ReleaseImage(imgPlayer.Image)
		' imgTeamLogo3 and imgCoach sit on fraAward3, and the coach branch is the only code in
		' this method that writes new images into them.
		ReleaseImage(imgTeamLogo3.Image)
		ReleaseImage(imgCoach.Image)
		' These are the logo boxes of fraAward2 slots 0 to 4. All seven team branches, mlAward 6
		' to 12, refill them in the same order.
		ReleaseImage(imgTeamLogo2_0.Image)
		ReleaseImage(imgTeamLogo2_1.Image)
		ReleaseImage(imgTeamLogo2_2.Image)
		ReleaseImage(imgTeamLogo2_3.Image)
		ReleaseImage(imgTeamLogo2_4.Image)
		' These are the photo boxes of fraAward2 slots 0 to 4. Slot 5's photo box is absent from
		' this list because it was set to Nothing above.
		ReleaseImage(imgPlayer2_0.Image)
		ReleaseImage(imgPlayer2_1.Image)
		ReleaseImage(imgPlayer2_2.Image)
		ReleaseImage(imgPlayer2_3.Image)
		ReleaseImage(imgPlayer2_4.Image)
		
		' Only a positive mlAward reaches the branch chain. For 0 or a negative value, the steps
		' above still ran, so iFeaturedStep ends at 0, slot 5 is blank and the old images have all
		' been passed to ReleaseImage.
		If mlAward > 0 Then
			' i is a Short, so every key read from the award arrays below must lie between -32768
			' and 32767. With Option Strict Off a wider value is converted without a cast and
			' throws OverflowException at the assignment if it falls outside that range.
			Dim i As Short
			' The tests run from 1 to 12 in order, and at most one branch runs. Single-winner
			' branches read their key before loading the background, while team branches load the
			' background first. mlLeague must be a valid index of mlMVP, and because that read
			' comes before any file is opened, a bad index stops the call with every frame still
			' hidden. No handler exists in this method, so every exception in a branch goes
			' straight to the caller.
			If mlAward = 1 Then 'mvp
				' The MVP key is read from mlMVP by mlLeague. DPOY, sixth man and coach also index their
				' arrays by mlLeague, while the rookie award reads mlROY with no index.
				i = mlMVP(mlLeague)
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
				' An mlLeague of 2 or less shows the team name, and any larger mlLeague shows the city name.
				' The same rule repeats for every winner on every card.
				If mlLeague <= 2 Then
					' The team is reached through the player's TeamID, so TeamList must hold a key
					' for every TeamID a winner carries. Any mlLeague up to 2, zero and negatives
					' included, takes GetTeamName.
					labTeamName.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					' From mlLeague 3 upward, the label shows GetCityName for the same TeamID,
					' while the averages still come from CurrentStatsList, as chosen at the top.
					labTeamName.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                ' The first and last names are joined with exactly one space, so an empty first
                ' name gives a label that begins with a space, such as " Lee".
                labPlayerName.Text = PlayerList.Item(i).GetFirstName & " " & PlayerList.Item(i).GetLastName
                ' The info line is "#", the jersey number, three spaces, then the ConvertPosition
                ' text. Jersey 7 gives "#7   " followed by the position.
                labInfo.Text = "#" & CStr(PlayerList.Item(i).JerseyNum) & "   " & ConvertPosition(PlayerList.Item(i).Position)
                ' The same key i indexes both PlayerList and DummyStatsList, so the chosen stats
                ' list must hold an entry under every winner's player key. "0.0" rounds to one
                ' decimal: a PPG of 24.46 shows as "24.5", and 8 shows as "8.0".
                labPPG.Text = Format(DummyStatsList.Item(i).PPG, "0.0")
                ' APG, RPG, SPG and BPG use the same "0.0" pattern as PPG. A value of 0 shows as
                ' "0.0", 12.04 shows as "12.0", 7.96 shows as "8.0", and a negative value keeps
                ' its minus sign.
                labAPG.Text = Format(DummyStatsList.Item(i).APG, "0.0")
                labRPG.Text = Format(DummyStatsList.Item(i).RPG, "0.0")
                labSPG.Text = Format(DummyStatsList.Item(i).SPG, "0.0")
                labBPG.Text = Format(DummyStatsList.Item(i).BPG, "0.0")
				' Visible is set last so a card whose images fail to load is never shown
				' half-filled.
				fraAward1.Visible = True
				
			ElseIf mlAward = 2 Then 'dpoy
				' This is the same layout as the MVP card on fraAward1, with the key taken from mlDPOY
				' by mlLeague and the DPOY background.
				i = mlDPOY(mlLeague)
				' The DPOY background goes on the same fraAward1 as the MVP one, so both cards
				' share every box and label, and only the last one filled can be seen. If the .res
				' file exists but holds no image format GDI+ can decode, Image.FromFile raises
				' OutOfMemoryException rather than a format error.
				fraAward1.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_dpoy.res")
				' The same joined logo path is built twice, once for fileExists and once for
				' Image.FromFile, so both calls see one file name. The logo is loaded only when
				' the check passes.
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo.Image = Nothing
				End If
				' The photo path is GetPhotoPath joined to the player's GetPhoto with no
				' separator, as on the MVP card, so one of the two strings must end or begin with
				' the path separator.
				imgPlayer.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
					labTeamName.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                labPlayerName.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                ' CStr writes the jersey number with no padding or leading zeros. Jersey 0 gives
                ' "#0" and jersey 5 gives "#5", each followed by three spaces and the position
                ' text.
                labInfo.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                labPPG.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				' Single-player cards show fraAward1 and leave AwardTimer off, as it was set at
				' the top of the method.
				fraAward1.Visible = True
				
			ElseIf mlAward = 3 Then 'sixthman
				' This is the same layout on fraAward1, with the key taken from mlSmanOY by mlLeague and the
				' sixth-man background.
				i = mlSmanOY(mlLeague)
				' The sixth-man background goes on fraAward1 like the MVP and DPOY ones. The key
				' read just before must be a PlayerList key, because the next line looks up that
				' player's TeamID.
				fraAward1.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_sixthman.res")
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo.Image = Nothing
				End If
				' The photo is loaded after the logo. If it throws, imgTeamLogo already holds this
				' winner's logo, while fraAward1 stays hidden and the labels keep their old text.
				imgPlayer.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
			ElseIf mlAward = 4 Then 'roy
				' mlROY is read with no index, so this winner does not depend on mlLeague. The team label
				' rule and the stats list still do.
				i = mlROY
				' With an mlLeague of 2, this rookie's averages are read from DLeagueStatsList
				' under the same key. With an mlLeague of 3, the label switches to the city name
				' even though the winner is the same.
				fraAward1.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_roy.res")
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo.Image = Nothing
				End If
				' imgPlayer is the same box the other single cards fill. It was passed to
				' ReleaseImage at the top, and this assignment puts the rookie's photo in its
				' place.
				imgPlayer.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
			ElseIf mlAward = 5 Then 'coach
				' Here the key from mlCoY is a TeamList key, not a player key. The coach card takes
				' the team's logo, name and record and never reads PlayerList or DummyStatsList.
				i = mlCoY(mlLeague)
				' The coach background goes on fraAward3, which no player card uses. fraAward1 and
				' fraAward2 stay hidden from the top of the method while this card is built.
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
				' The coach card applies the same mlLeague test to labTeamName3. For example, an
				' mlLeague of 3 shows the city name of TeamList.Item(i).
				If mlLeague <= 2 Then
					labTeamName3.Text = modGlobal.TeamList.Item(i).GetTeamName
				Else
					labTeamName3.Text = modGlobal.TeamList.Item(i).GetCityName
				End If
				' This is the same GetCoachID(1) lookup as the photo, so the name and the photo
				' come from one NonPlayerList entry.
				labCoachName.Text = modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(i).GetCoachID(1)).GetFirstName & " " & modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(i).GetCoachID(1)).GetLastName
				' Wins and losses are shown as plain integers with CStr, with no padding.
				labWins.Text = CStr(modGlobal.TeamList.Item(i).Wins)
				' Wins and Losses are written unchanged, so a 50 and 32 record shows as "50" and
				' "32". The percentage below is read from WinPct, not computed from these two
				' numbers.
				labLosses.Text = CStr(modGlobal.TeamList.Item(i).Losses)
				' WinPct is divided by 1000 before formatting, and VB's / always divides as
				' floating point, so nothing is truncated. A WinPct of 625 becomes 0.625 and shows
				' as "0.625"; 1000 shows as "1.000"; 0 shows as "0.000".
				labPct.Text = Format(modGlobal.TeamList.Item(i).WinPct / 1000, "0.000")
				' Only fraAward3 is shown for the coach, and AwardTimer stays off.
				fraAward3.Visible = True
				
			ElseIf mlAward = 6 Then 'allleague1
				' Team cards load the background first, then fill the slots in the order pg, sg,
				' sf, pf, c. The first index of each key array runs 1 to 5 and maps to the control
				' suffix one lower, so mlAllLeague1(1, mlLeague) fills the _0 controls and mlAllLeague1(5, mlLeague) fills the _4
				' controls.
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_allleague1.res")
				
				' mlAllLeague1 is indexed by slot and mlLeague, so this card's winners change with mlLeague.
				i = mlAllLeague1(1, mlLeague) 'pg
				' Slot 0 (pg) reads row 1 of the key array. Each slot repeats the same steps: logo
				' check, photo load, team label, info line and five averages. Each slot writes
				' only the controls with its own suffix, _0 to _4.
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					' Each slot loads its own logo from the player's current TeamID. Two winners
					' on one team therefore get two separate Image objects from the same file, one
					' per slot box.
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				' The photo must exist, as on the single cards. If a later slot throws, the
				' earlier slots already hold this card's data, but fraAward2 stays hidden and
				' AwardTimer stays off.
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetTeamName
				Else
					labTeamName2_0.Text = modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetCityName
				End If
                ' Slot labels use the single card's formats: the first and last name joined by one
                ' space, "#" with the jersey number, three spaces and the position text, and each
                ' average to one decimal.
                labPlayerName2_0.Text = modGlobal.PlayerList.Item(i).GetFirstName & " " & modGlobal.PlayerList.Item(i).GetLastName
                labInfo2_0.Text = "#" & CStr(modGlobal.PlayerList.Item(i).JerseyNum) & "   " & modGlobal.ConvertPosition(modGlobal.PlayerList.Item(i).Position)
                ' DummyStatsList must hold key i for this slot's player. With an mlLeague of 2,
                ' this means DLeagueStatsList must hold every key in mlAllLeague1 at index 2.
                labPPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).PPG, "0.0")
                labAPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).APG, "0.0")
                labRPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).RPG, "0.0")
                labSPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).SPG, "0.0")
                labBPG2_0.Text = Format(modGlobal.DummyStatsList.Item(i).BPG, "0.0")
				
				' Slot 1 (sg) reuses i, overwriting slot 0's key. Slot 0's controls were already
				' filled from that key, so nothing after this point reads it again.
				i = mlAllLeague1(2, mlLeague) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				' If this photo throws, slot 0 and this slot's logo show the new card's winners,
				' while slots 2 to 4 keep what an earlier team card left. fraAward2 stays hidden
				' in that case.
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 2 (sf) sits in the middle of the five. Index 3 of mlAllLeague1 maps to the
				' _2 controls.
				i = mlAllLeague1(3, mlLeague) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 3 (pf) reads index 4 and writes the _3 controls, following the same
				' one-lower suffix rule.
				i = mlAllLeague1(4, mlLeague) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 4 (c) reads index 5 and is the last slot written. No step in this branch
				' touches slot 5, which was blanked at the top.
				i = mlAllLeague1(5, mlLeague) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				' fraAward2 is shown right after AwardTimer is switched on. Both steps are reached
				' only when all five slots loaded without an exception.
				fraAward2.Visible = True
				
			ElseIf mlAward = 7 Then 'allleague2
				' The second card runs the same five-slot sequence as the first, with its own
				' background and key array. The pg to c order and the one-lower suffix rule are
				' the same.
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_allleague2.res")
				
				' mlAllLeague2 is indexed like mlAllLeague1, by slot and mlLeague. It writes the same controls,
				' overwriting whatever the previous team card left there.
				i = mlAllLeague2(1, mlLeague) 'pg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' No key is compared with any other. A player who is a key in both mlAllLeague1
				' and mlAllLeague2, or twice in one array, is shown again each time, with the same
				' photo and stats.
				i = mlAllLeague2(2, mlLeague) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 2 (sf) of the second card writes the _2 controls. The earlier values in
				' those controls are replaced one property at a time, not cleared first.
				i = mlAllLeague2(3, mlLeague) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 3 (pf) reads index 4. If the photo here throws, slots 0 to 2 and this
				' slot's logo already show this card's winners.
				i = mlAllLeague2(4, mlLeague) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 4 (c) reads index 5 and writes the _4 controls, the last slot before the
				' timer is switched on.
				i = mlAllLeague2(5, mlLeague) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' The card ends the same way as the first team card. The timer runs only once all
				' five slots of this card have been filled.
				AwardTimer.Enabled = True
				fraAward2.Visible = True
				
			ElseIf mlAward = 8 Then 'allleague3
				' The third card's background goes on the same fraAward2. The single-index key
				' array read below is the only change in the slot code.
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_allleague3.res")
				
				' mlAllLeague3 takes only the slot index, so this card's winners are the same for every
				' mlLeague. Only the team label choice and the stats list still follow mlLeague.
				i = mlAllLeague3(1) 'pg
				' The keys ignore mlLeague, but the stats list does not. With an mlLeague of 2,
				' each key in mlAllLeague3 must exist in DLeagueStatsList, and with 1 or 3 it must
				' exist in CurrentStatsList.
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' mlAllLeague3 is read only at indexes 1 to 5. For each read, the value must fit
				' in the Short i and be a PlayerList key.
				i = mlAllLeague3(2) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 2 (sf) reads mlAllLeague3(3) and writes the _2 controls.
				i = mlAllLeague3(3) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 3 (pf) reads mlAllLeague3(4). The logo check keeps an absent logo file from
				' stopping the card, but an absent photo still stops it.
				i = mlAllLeague3(4) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 4 (c) reads mlAllLeague3(5), the last key this card uses.
				i = mlAllLeague3(5) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				' fraAward2 is shown with the third card's winners only after the timer is on, the
				' same order as the other team cards.
				fraAward2.Visible = True
				
			ElseIf mlAward = 9 Then 'alldefense1
				' The first defensive card reuses fraAward2 and its five slots. Only the
				' background file and the key array differ from the league cards.
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_alldefense1.res")
				
				' mlAllDefense1 is indexed by slot and mlLeague, like mlAllLeague1.
				i = mlAllDefense1(1, mlLeague) 'pg
				' Defensive winners are looked up in PlayerList exactly like league winners. A
				' player listed on both kinds of card gets the same photo, team label and averages
				' on each.
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 1 (sg) reads mlAllDefense1(2, mlLeague). Changing mlLeague between calls
				' can change every one of the five winners on this card.
				i = mlAllDefense1(2, mlLeague) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 2 (sf) reads index 3 and writes the _2 controls.
				i = mlAllDefense1(3, mlLeague) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 3 (pf) reads index 4. The DummyStatsList lookups below need this key to be
				' present in the list chosen at the top.
				i = mlAllDefense1(4, mlLeague) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 4 (c) reads index 5, the last winner on the first defensive card.
				i = mlAllDefense1(5, mlLeague) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				' The frame is made visible after the timer is on, so when the first defensive
				' card appears, its timer is already running.
				fraAward2.Visible = True
				
			ElseIf mlAward = 10 Then 'alldefense2
				' The second defensive card runs the same slot sequence, with its own background
				' and mlAllDefense2 keys read by slot and mlLeague.
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_alldefense2.res")
				
				' mlAllDefense2 is indexed by slot and mlLeague, like mlAllLeague1.
				i = mlAllDefense2(1, mlLeague) 'pg
				' The logo path is League.GetLogoPath joined to the team's GetLogoPath. When
				' fileExists returns False for that path, the box is set to Nothing instead of
				' showing an earlier logo.
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 1 (sg) reads mlAllDefense2(2, mlLeague). The value must fit in a Short, as
				' it does for every key.
				i = mlAllDefense2(2, mlLeague) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 2 (sf) reads index 3 and writes the _2 controls.
				i = mlAllDefense2(3, mlLeague) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 3 (pf) reads index 4 and writes the _3 controls.
				i = mlAllDefense2(4, mlLeague) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 4 (c) reads index 5. After it, the timer and the frame are switched on.
				i = mlAllDefense2(5, mlLeague) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				' The second defensive card appears with all five slots filled, and its timer is
				' already running.
				fraAward2.Visible = True
				
			ElseIf mlAward = 11 Then 'allrookie1
				' The first rookie card's background goes on fraAward2, like every team card. The
				' rookie keys below carry no mlLeague index.
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_allrookie1.res")
				
				' mlAllRookie1 takes only the slot index, like mlAllLeague3, so these winners do not change with
				' mlLeague.
				i = mlAllRookie1(1) 'pg
				' The mlAllRookie1 keys are the same for every mlLeague, but the averages still
				' come from the list chosen at the top. The team label still switches to the city
				' name from mlLeague 3 upward.
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 1 (sg) reads mlAllRookie1(2). As in every team card, no key is compared
				' with the others, so a repeated key shows the same player twice.
				i = mlAllRookie1(2) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 2 (sf) reads mlAllRookie1(3) and writes the _2 controls.
				i = mlAllRookie1(3) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 3 (pf) reads mlAllRookie1(4) and writes the _3 controls.
				i = mlAllRookie1(4) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 4 (c) reads mlAllRookie1(5), the last key of the first rookie card.
				i = mlAllRookie1(5) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				' The first rookie card becomes visible only after all five slots are filled and
				' the timer is on.
				fraAward2.Visible = True
				
			ElseIf mlAward = 12 Then 'allrookie2
				' The second rookie card is the last branch. Any mlAward of 13 or more falls past
				' it with nothing shown.
				fraAward2.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/yearawards_allrookie2.res")
				
				' mlAllRookie2 also takes only the slot index, so the winners are the same for every mlLeague.
				i = mlAllRookie2(1) 'pg
				' Each mlAllRookie2 key must be both a PlayerList key and a key of the chosen
				' stats list. If either is absent, the lookups below fail and the frame stays
				' hidden.
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_0.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_0.Image = Nothing
				End If
				imgPlayer2_0.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 1 (sg) reads mlAllRookie2(2) and writes the _1 controls.
				i = mlAllRookie2(2) 'sg
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_1.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_1.Image = Nothing
				End If
				imgPlayer2_1.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 2 (sf) reads mlAllRookie2(3) and writes the _2 controls.
				i = mlAllRookie2(3) 'sf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_2.Image = Nothing
				End If
				imgPlayer2_2.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 3 (pf) reads mlAllRookie2(4) and writes the _3 controls.
				i = mlAllRookie2(4) 'pf
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_3.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_3.Image = Nothing
				End If
				imgPlayer2_3.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				
				' Slot 4 (c) reads mlAllRookie2(5), the last winner key read anywhere in this
				' method.
				i = mlAllRookie2(5) 'c
				If modGlobal.fileExists(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath) Then
					imgTeamLogo2_4.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.TeamList.Item(modGlobal.PlayerList.Item(i).TeamID).GetLogoPath)
				Else
					imgTeamLogo2_4.Image = Nothing
				End If
				imgPlayer2_4.Image = Image.FromFile(modGlobal.League.GetPhotoPath & modGlobal.PlayerList.Item(i).GetPhoto)
				If mlLeague <= 2 Then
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
				' As with every team card, fraAward2 is shown last, after the timer. This is the
				' final step before the method returns.
				fraAward2.Visible = True
				
			End If
		End If
		
	End Sub
End Class
