' Holds the season award winners for each league level, lets the user browse them by league and
' award, and writes them to the save file. The winner arrays are indexed by level, 1 to 11. Only
' level 1 also has Rookie of the Year, an All-League third team and All-Rookie teams. Choosing a
' league in cmbLeague sets mlLeague, swaps the logos and rebuilds the award list, and choosing an
' award then sets mlAward and calls DisplayData. SaveData reads the same arrays and appends one
' Awards row per winner, while InSeason decides whether a player counts for a level by team range
' and games played.
Option Strict On
Option Explicit On

Partial Public Class frmAwards
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' League level chosen in cmbLeague, 1-based: the combo's selected index plus one.
    ''' </summary>
    Private mlLeague As Short
    ''' <summary>
    ''' Code of the chosen award, taken from the Value of the selected pair in cmbAward; the blank
    ''' entry gives 0.
    ''' </summary>
    Private mlAward As Short

    ''' <summary>
    ''' Single-winner awards hold one player index per level in slots 1 to 11; SaveData never reads
    ''' slot 0.
    ''' </summary>
    Private mlMVP(11) As Short
    Private mlDPOY(11) As Short
    ''' <summary>
    ''' Only level 1 has a Rookie of the Year, so this is a single index rather than a per-level
    ''' array.
    ''' </summary>
    Private mlROY As Short
    Private mlSmanOY(11) As Short
    ''' <summary>
    ''' Holds a team index, not a player; SaveData turns it into that team's first coach.
    ''' </summary>
    Private mlCoY(11) As Short
    ''' <summary>
    ''' Team arrays are indexed as (position 1 to 5, level 1 to 11); the one-dimensional teams below
    ''' exist only for level 1.
    ''' </summary>
    Private mlAllLeague1(5, 11) As Short
    Private mlAllLeague2(5, 11) As Short
    Private mlAllLeague3(5) As Short
    Private mlAllDefense1(5, 11) As Short
    Private mlAllDefense2(5, 11) As Short
    ''' <summary>
    ''' A slot of 0 means no rookie was named there, and SaveData writes no row for it.
    ''' </summary>
    Private mlAllRookie1(5) As Short
    Private mlAllRookie2(5) As Short
    Private dbPre As DAO.Database
    Private rsPre As DAO.Recordset
    ''' <summary>
    ''' Backing list for cmbAward's binding; a new list replaces it each time the league changes.
    ''' </summary>
    Private altList As New ArrayList

	Private Sub SaveData()
        Dim lastLeague As Short
		Dim player As String
		' With foreign leagues ignored, only levels 1 and 2 are saved; otherwise all 11 levels are
		' saved.
		If Not modGlobal.League.IgnoreForeign Then
			lastLeague = 11
		Else
			lastLeague = 2
		End If

        'open the save database
        DAODBEngine_definst.SetOption(DAO.DatabaseOption.dbMaxLocksPerFile, 15000)
		' Opened exclusively and writable; the recordset and database are closed and released at
		' the end of this method.
		dbPre = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
		rsPre = dbPre.OpenRecordset("Awards")


        For lastLev As Short = 1 To lastLeague
			' Levels 1 and 2 take their label from GetSaveName, higher levels from GetConfName;
			' the trailing space joins the label to the award title, e.g. label plus "Most
			' Valuable Player".
			player = If(lastLev <= 2, modGlobal.League.GetSaveName(lastLev), modGlobal.League.GetConfName(lastLev)) & " "


            With rsPre
				'Save new data to the save database
				.AddNew()
				' Each row stores the winner's ID, full name, the current season and the team the
				' player is on at save time.
				.Fields("PlayerID").Value = modGlobal.PlayerList.Item(mlMVP(lastLev)).UniqueID
				.Fields("PlayerName").Value = modGlobal.PlayerList.Item(mlMVP(lastLev)).GetFirstName & " " & modGlobal.PlayerList.Item(mlMVP(lastLev)).GetLastName
                .Fields("Season").Value = modGlobal.League.SeasonID
                .Fields("AwardName").Value = player & "Most Valuable Player"
                .Fields("TeamID").Value = modGlobal.PlayerList.Item(mlMVP(lastLev)).TeamID
				.Update()

				.AddNew()
				.Fields("PlayerID").Value = modGlobal.PlayerList.Item(mlDPOY(lastLev)).UniqueID
				.Fields("PlayerName").Value = modGlobal.PlayerList.Item(mlDPOY(lastLev)).GetFirstName & " " & modGlobal.PlayerList.Item(mlDPOY(lastLev)).GetLastName
                .Fields("Season").Value = modGlobal.League.SeasonID
                .Fields("AwardName").Value = player & "Defensive Player of the Year"
                .Fields("TeamID").Value = modGlobal.PlayerList.Item(mlDPOY(lastLev)).TeamID
				.Update()

                ' Rookie of the Year is written only for level 1, matching the award list that
                ' cmbLeague builds for that level.
                If lastLev = 1 Then
                    .AddNew()
                    .Fields("PlayerID").Value = modGlobal.PlayerList.Item(mlROY).UniqueID
                    .Fields("PlayerName").Value = modGlobal.PlayerList.Item(mlROY).GetFirstName & " " & modGlobal.PlayerList.Item(mlROY).GetLastName
                    .Fields("Season").Value = modGlobal.League.SeasonID
                    .Fields("AwardName").Value = player & "Rookie of the Year"
                    .Fields("TeamID").Value = modGlobal.PlayerList.Item(mlROY).TeamID
                    .Update()
                End If

                .AddNew()
				.Fields("PlayerID").Value = modGlobal.PlayerList.Item(mlSmanOY(lastLev)).UniqueID
				.Fields("PlayerName").Value = modGlobal.PlayerList.Item(mlSmanOY(lastLev)).GetFirstName & " " & modGlobal.PlayerList.Item(mlSmanOY(lastLev)).GetLastName
                .Fields("Season").Value = modGlobal.League.SeasonID
                .Fields("AwardName").Value = player & "Sixth Man of the Year"
                .Fields("TeamID").Value = modGlobal.PlayerList.Item(mlSmanOY(lastLev)).TeamID
				.Update()

				.AddNew()
                ' mlCoY holds a team, and GetCoachID(1) gives that team's coach in slot 1, whose
                ' NonPlayerList entry supplies the ID, name and team.
                .Fields("PlayerID").Value = modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(mlCoY(lastLev)).GetCoachID(1)).UniqueNPID
                .Fields("PlayerName").Value = modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(mlCoY(lastLev)).GetCoachID(1)).GetFirstName & " " & modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(mlCoY(lastLev)).GetCoachID(1)).GetLastName
                .Fields("Season").Value = modGlobal.League.SeasonID
                .Fields("AwardName").Value = player & "Coach of the Year"
                .Fields("TeamID").Value = modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(mlCoY(lastLev)).GetCoachID(1)).TeamID
                .Update()

                For i As Short = 1 To 5
					.AddNew()
					.Fields("PlayerID").Value = modGlobal.PlayerList.Item(mlAllLeague1(i, lastLev)).UniqueID
					.Fields("PlayerName").Value = modGlobal.PlayerList.Item(mlAllLeague1(i, lastLev)).GetFirstName & " " & modGlobal.PlayerList.Item(mlAllLeague1(i, lastLev)).GetLastName
                    .Fields("Season").Value = modGlobal.League.SeasonID
                    .Fields("AwardName").Value = player & "All-League 1st Team"
                    .Fields("TeamID").Value = modGlobal.PlayerList.Item(mlAllLeague1(i, lastLev)).TeamID
					.Update()
				Next i

				For i As Short = 1 To 5
					.AddNew()
					.Fields("PlayerID").Value = modGlobal.PlayerList.Item(mlAllLeague2(i, lastLev)).UniqueID
					.Fields("PlayerName").Value = modGlobal.PlayerList.Item(mlAllLeague2(i, lastLev)).GetFirstName & " " & modGlobal.PlayerList.Item(mlAllLeague2(i, lastLev)).GetLastName
                    .Fields("Season").Value = modGlobal.League.SeasonID
                    .Fields("AwardName").Value = player & "All-League 2nd Team"
                    .Fields("TeamID").Value = modGlobal.PlayerList.Item(mlAllLeague2(i, lastLev)).TeamID
					.Update()
				Next i

				' The All-League third team exists only for level 1, since mlAllLeague3 has no
				' level dimension.
				If lastLev = 1 Then
					For i As Short = 1 To 5
						.AddNew()
						.Fields("PlayerID").Value = modGlobal.PlayerList.Item(mlAllLeague3(i)).UniqueID
						.Fields("PlayerName").Value = modGlobal.PlayerList.Item(mlAllLeague3(i)).GetFirstName & " " & modGlobal.PlayerList.Item(mlAllLeague3(i)).GetLastName
                        .Fields("Season").Value = modGlobal.League.SeasonID
                        .Fields("AwardName").Value = player & "All-League 3rd Team"
                        .Fields("TeamID").Value = modGlobal.PlayerList.Item(mlAllLeague3(i)).TeamID
						.Update()
					Next i
				End If

				For i As Short = 1 To 5
					.AddNew()
					.Fields("PlayerID").Value = modGlobal.PlayerList.Item(mlAllDefense1(i, lastLev)).UniqueID
					.Fields("PlayerName").Value = modGlobal.PlayerList.Item(mlAllDefense1(i, lastLev)).GetFirstName & " " & modGlobal.PlayerList.Item(mlAllDefense1(i, lastLev)).GetLastName
                    .Fields("Season").Value = modGlobal.League.SeasonID
                    .Fields("AwardName").Value = player & "All-Defense 1st Team"
                    .Fields("TeamID").Value = modGlobal.PlayerList.Item(mlAllDefense1(i, lastLev)).TeamID
					.Update()
				Next i

				For i As Short = 1 To 5
					.AddNew()
					.Fields("PlayerID").Value = modGlobal.PlayerList.Item(mlAllDefense2(i, lastLev)).UniqueID
					.Fields("PlayerName").Value = modGlobal.PlayerList.Item(mlAllDefense2(i, lastLev)).GetFirstName & " " & modGlobal.PlayerList.Item(mlAllDefense2(i, lastLev)).GetLastName
                    .Fields("Season").Value = modGlobal.League.SeasonID
                    .Fields("AwardName").Value = player & "All-Defense 2nd Team"
                    .Fields("TeamID").Value = modGlobal.PlayerList.Item(mlAllDefense2(i, lastLev)).TeamID
					.Update()
				Next i

				If lastLev = 1 Then
					For i As Short = 1 To 5
						' Unfilled rookie slots are skipped, so fewer than five rows may be
						' written for a rookie team.
						If mlAllRookie1(i) > 0 Then
							.AddNew()
							.Fields("PlayerID").Value = modGlobal.PlayerList.Item(mlAllRookie1(i)).UniqueID
							.Fields("PlayerName").Value = modGlobal.PlayerList.Item(mlAllRookie1(i)).GetFirstName & " " & modGlobal.PlayerList.Item(mlAllRookie1(i)).GetLastName
                            .Fields("Season").Value = modGlobal.League.SeasonID
                            .Fields("AwardName").Value = player & "All-Rookie 1st Team"
                            .Fields("TeamID").Value = modGlobal.PlayerList.Item(mlAllRookie1(i)).TeamID
							.Update()
						End If
					Next i

					For i As Short = 1 To 5
						If mlAllRookie2(i) > 0 Then
							.AddNew()
							.Fields("PlayerID").Value = modGlobal.PlayerList.Item(mlAllRookie2(i)).UniqueID
							.Fields("PlayerName").Value = modGlobal.PlayerList.Item(mlAllRookie2(i)).GetFirstName & " " & modGlobal.PlayerList.Item(mlAllRookie2(i)).GetLastName
                            .Fields("Season").Value = modGlobal.League.SeasonID
                            .Fields("AwardName").Value = player & "All-Rookie 2nd Team"
                            .Fields("TeamID").Value = modGlobal.PlayerList.Item(mlAllRookie2(i)).TeamID
							.Update()
						End If
					Next i
				End If
			End With


		Next lastLev
		' The recordset is closed before its database, and each COM object is released explicitly
		' so the file is let go at once rather than at garbage collection.
		rsPre.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(rsPre)
		dbPre.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(dbPre)
	End Sub

	Private Sub cmbAward_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAward.SelectedIndexChanged
		' SelectedValue is the Value of the chosen pair, and the blank entry gives 0; DisplayData
		' is called only after mlAward is updated.
		mlAward = CShort(Me.cmbAward.SelectedValue)
		DisplayData()
	End Sub

	Private Sub cmbLeague_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbLeague.SelectedIndexChanged
		' Index 0 maps to level 1, so the combo's order must match the level numbering used by the
		' winner arrays and SaveData.
		mlLeague = CShort(Me.cmbLeague.SelectedIndex + 1)

		' Images from Image.FromFile keep their file open until disposed, so the old logos are
		' released before new ones load.
		If imgLogo.Image IsNot Nothing Then
			imgLogo.Image.Dispose()
			imgLogo.Image = Nothing
		End If
		If imgLogo2.Image IsNot Nothing Then
			imgLogo2.Image.Dispose()
			imgLogo2.Image = Nothing
		End If

		' Levels 1 and 2 each use their own league logo, and every higher level shares logo 3.
		If mlLeague = 1 Then
			If fileExists(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(1)) Then
				' Each picture box gets its own Image from the same file, so disposing one box's
				' logo above does not affect the other.
				imgLogo.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(1))
				imgLogo2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(1))
			Else
				imgLogo.Image = Nothing
				imgLogo2.Image = Nothing
			End If
		ElseIf mlLeague = 2 Then 
			If fileExists(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(2)) Then
				imgLogo.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(2))
				imgLogo2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(2))
			Else
				imgLogo.Image = Nothing
				imgLogo2.Image = Nothing
			End If
		Else
			If fileExists(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(3)) Then
				imgLogo.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(3))
				imgLogo2.Image = Image.FromFile(modGlobal.League.GetLogoPath & modGlobal.League.GetLeagueLogoPath(3))
			Else
				imgLogo.Image = Nothing
				imgLogo2.Image = Nothing
			End If
		End If

        ' A new list, not the emptied one: Mono's binding keeps the old list's position (past the end
        ' of the shorter list) and throws when the award is selected.
        altList = New ArrayList
		' The binding is removed first because a bound ComboBox does not allow its Items to be
		' changed directly.
		Me.cmbAward.DataSource = Nothing
		Me.cmbAward.Items.Clear()

		' Level 1 lists all twelve awards. Other levels drop codes 4, 8, 11 and 12 but keep the
		' remaining codes, so a code means the same award at every level.
		If mlLeague = 1 Then
            altList.Add(New ValueDescriptionPair(0, ""))
            altList.Add(New ValueDescriptionPair(1, "Most Valuable Player"))
            altList.Add(New ValueDescriptionPair(2, "Defensive Player of the Year"))
            altList.Add(New ValueDescriptionPair(3, "Sixth Man of the Year"))
            altList.Add(New ValueDescriptionPair(4, "Rookie of the Year"))
            altList.Add(New ValueDescriptionPair(5, "Coach of the Year"))
            altList.Add(New ValueDescriptionPair(6, "All-League 1st"))
            altList.Add(New ValueDescriptionPair(7, "All-League 2nd"))
            altList.Add(New ValueDescriptionPair(8, "All-League 3rd"))
            altList.Add(New ValueDescriptionPair(9, "All-Defense 1st"))
            altList.Add(New ValueDescriptionPair(10, "All-Defense 2nd"))
            altList.Add(New ValueDescriptionPair(11, "All-Rookie 1st"))
            altList.Add(New ValueDescriptionPair(12, "All-Rookie 2nd"))
		Else
            altList.Add(New ValueDescriptionPair(0, ""))
            altList.Add(New ValueDescriptionPair(1, "Most Valuable Player"))
            altList.Add(New ValueDescriptionPair(2, "Defensive Player of the Year"))
            altList.Add(New ValueDescriptionPair(3, "Sixth Man of the Year"))
            altList.Add(New ValueDescriptionPair(5, "Coach of the Year"))
            altList.Add(New ValueDescriptionPair(6, "All-League 1st"))
            altList.Add(New ValueDescriptionPair(7, "All-League 2nd"))
            altList.Add(New ValueDescriptionPair(9, "All-Defense 1st"))
            altList.Add(New ValueDescriptionPair(10, "All-Defense 2nd"))
		End If

		With cmbAward
			.DisplayMember = "Description"
			.ValueMember = "Value"
            ' DisplayMember and ValueMember are set before DataSource, so the combo shows
            ' Description and returns Value from the moment it is bound.
            .DataSource = altList
		End With
		' Each league starts on the blank entry, whose value is 0.
		cmbAward.SelectedIndex = 0
	End Sub


#Region " Private Functions "
	''' <summary>
	''' True when the player's team falls in the range for the given level and the player has at
	''' least one game in the matching stats list.
	''' </summary>
	Private Function InSeason(ByVal level As Short, ByVal pIndex As Short) As Boolean
		Dim teamID As Short

		teamID = PlayerList.Item(pIndex).TeamID
		' Stays False for a team outside the level's range or for zero games.
		InSeason = False

		If level = 1 Then
			If (teamID > 0 And teamID <= League.NumTeams) Then
				If CurrentStatsList.Item(pIndex).G > 0 Then InSeason = True
			End If
		ElseIf level = 2 Then
			' Level 2 accepts teams 33 to 48, or a main-league team whose player is marked
			' Inactive, and counts games from DLeagueStatsList rather than CurrentStatsList.
			If (teamID > 32 And teamID <= 48) Or (teamID > 0 And teamID <= League.NumTeams And PlayerList.Item(pIndex).Inactive) Then
                If DLeagueStatsList.Item(pIndex).G > 0 Then InSeason = True
            End If
		Else
			' Each level from 3 up covers a band of eight teams after team 48: level 3 gives
			' 0*8+48=48 < team <= 1*8+48=56, so teams 49 to 56, and level 11 gives teams 113 to
			' 120.
			If (teamID > ((level - 3) * 8 + 48) And teamID <= ((level - 2) * 8 + 48)) Then
				If CurrentStatsList.Item(pIndex).G > 0 Then InSeason = True
			End If
		End If
	End Function
#End Region

End Class
