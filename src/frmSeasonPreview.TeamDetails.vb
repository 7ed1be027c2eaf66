' Fills the season preview's team frame for one conference rank. It opens the save database, reads
' the SeasonPrev row chosen by the form's currConf and currTeam, and copies that team's logo,
' court, record, scoring, coach, five starters and up to seven bench players into the form's
' labels. IDs stored in the row are looked up in TeamList, NonPlayerList and PlayerList, so those
' collections must already contain every ID the row refers to. The routine reads currConf and
' currTeam without changing them, closes and releases the DAO objects in a Finally block, and then
' sets the previous/next buttons and shows the frame.
Imports System.Runtime.InteropServices

Partial Public Class frmSeasonPreview
    Inherits System.Windows.Forms.Form

#Region "Team Details"
    ''' <summary>
    ''' Loads the SeasonPrev row for currConf and currTeam and fills the team frame from it.
    ''' A matching row must exist: DAO raises an error when Fields is read on an empty recordset,
    ''' and the frame is then left as it was.
    ''' </summary>
    Private Sub ShowTeamDetails()
        ' In DAO's OpenDatabase the second and third arguments are Options (True opens the file
        ' exclusively) and ReadOnly, and the last argument is the connect string carrying the
        ' password. The call sits outside the Try, so if it fails the exception goes straight to
        ' the caller and the Finally block never runs.
        Dim SeasonPrev As DAO.Database = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\commish.coa", True, True, ";pwd=YOUR_DB_PASSWORD")
        ' Starts as Nothing so the Finally block can tell whether OpenRecordset returned anything
        ' before it tries to close it.
        Dim Prev As DAO.Recordset = Nothing
        ' Shared by the bench-clearing loop (0 to 6) and the colouring loop (1 to 5).
        Dim x As Short
        Try

        ' currTeam is matched against ConfRank, not a team ID, so it selects a position in the
        ' conference standings; for example, currConf 2 and currTeam 3 give "SELECT * FROM
        ' SeasonPrev WHERE ConfID = 2 AND ConfRank = 3". Only the current (first) row is read
        ' after this.
        Prev = SeasonPrev.OpenRecordset("SELECT * FROM SeasonPrev WHERE ConfID = " & currConf & " AND ConfRank = " & currTeam)

        ' Logo, coach, etc.
        Dim oldLogo As Image = imgTeamLogo.Image
        ' The old image is saved first and disposed only after its replacement is assigned, so the
        ' picture box never shows a disposed image. Image.FromFile keeps the file locked until the
        ' image is disposed, so leaving it undisposed would pile up handles with each team shown.
        ' The path is the league logo folder joined to the team's own relative logo path.
        imgTeamLogo.Image = Image.FromFile(League.GetLogoPath & TeamList.Item(Prev.Fields("TeamID").Value).GetLogoPath)
        If oldLogo IsNot Nothing Then oldLogo.Dispose()
        Dim oldCourt As Image = imgCourt.Image
        ' Same replace-then-dispose order as the logo, using the league court folder and the
        ' team's court path.
        imgCourt.Image = Image.FromFile(League.GetCourtPath & TeamList.Item(Prev.Fields("TeamID").Value).GetCourtPath)
        If oldCourt IsNot Nothing Then oldCourt.Dispose()
        ' Each call to TeamList.Item uses the same TeamID, so city and team name always come from
        ' one entry.
        labTeam.Text = TeamList.Item(Prev.Fields("TeamID").Value).GetCityName & " " & TeamList.Item(Prev.Fields("TeamID").Value).GetTeamName
        ' Division and conference rank are shown unformatted, and ConfRank matches currTeam
        ' because of the query.
        labDivRank.Text = Prev.Fields("DivRank").Value
        labConfRank.Text = Prev.Fields("ConfRank").Value
        ' Shown as wins, a hyphen and losses; for example, 50 and 32 display as "50-32".
        labRecord.Text = Prev.Fields("Wins").Value & "-" & Prev.Fields("Losses").Value
        ' The total is followed by its rank in parentheses; for example, 8642 and 4 display as
        ' "8642 (4)". Neither value is formatted.
        labPtsFor.Text = Prev.Fields("PtsScored").Value & " (" & Prev.Fields("PtsScoredRank").Value & ")"
        labPtsAgainst.Text = Prev.Fields("PtsAllowed").Value & " (" & Prev.Fields("PtsAllowedRank").Value & ")"
        ' The coach comes from NonPlayerList, not PlayerList, because CoachID indexes that
        ' separate collection.
        labCoach.Text = NonPlayerList.Item(Prev.Fields("CoachID").Value).GetFirstName & " " & NonPlayerList.Item(Prev.Fields("CoachID").Value).GetLastName

        ' Starter slots 1 to 5 read PlayerID1 to PlayerID5 and fill label index 1 to 5, so these
        ' label arrays are used from index 1 here. A value of 0 from GetExperience(1) marks the
        ' player as a rookie and appends " (R)".
        labPlayer(1).Text = PlayerList.Item(Prev.Fields("PlayerID1").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID1").Value).GetLastName
        If PlayerList.Item(Prev.Fields("PlayerID1").Value).GetExperience(1) = 0 Then
            labPlayer(1).Text = labPlayer(1).Text & " (R)"
        End If
        ' The position text is fixed by the slot (PG, SG, SF, PF, C) and does not come from the
        ' player's own Position, unlike the bench lines.
        labPoS(1).Text = "PG"
        ' Only PPG is tested for DBNull; when it is null, all seven stat labels get "0.0" and the
        ' other stat fields are not read.
        If IsDBNull(Prev.Fields("PPG1").Value) Then
            labPPG(1).Text = "0.0"
            labRPG(1).Text = "0.0"
            labAPG(1).Text = "0.0"
            labBPG(1).Text = "0.0"
            labSPG(1).Text = "0.0"
            labFG(1).Text = "0.0"
            labFT(1).Text = "0.0"
        Else
            ' The "0.0" format rounds to one decimal; for example, 17.46 shows as "17.5".
            labPPG(1).Text = Format(Prev.Fields("PPG1").Value, "0.0")
            labRPG(1).Text = Format(Prev.Fields("RPG1").Value, "0.0")
            labAPG(1).Text = Format(Prev.Fields("APG1").Value, "0.0")
            labBPG(1).Text = Format(Prev.Fields("BPG1").Value, "0.0")
            labSPG(1).Text = Format(Prev.Fields("SPG1").Value, "0.0")
            ' The ".000" format has no digit before the point, so a fraction such as 0.4567 shows
            ' as ".457".
            labFG(1).Text = Format(Prev.Fields("FG1").Value, ".000")
            labFT(1).Text = Format(Prev.Fields("FT1").Value, ".000")
        End If

        ' Slots 2 to 5 repeat slot 1 step for step; only the field suffix, the label index and the
        ' position text change.
        labPlayer(2).Text = PlayerList.Item(Prev.Fields("PlayerID2").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID2").Value).GetLastName
        If PlayerList.Item(Prev.Fields("PlayerID2").Value).GetExperience(1) = 0 Then
            labPlayer(2).Text = labPlayer(2).Text & " (R)"
        End If
        ' Shooting guard for slot 2.
        labPoS(2).Text = "SG"
        If IsDBNull(Prev.Fields("PPG2").Value) Then
            labPPG(2).Text = "0.0"
            labRPG(2).Text = "0.0"
            labAPG(2).Text = "0.0"
            labBPG(2).Text = "0.0"
            labSPG(2).Text = "0.0"
            labFG(2).Text = "0.0"
            labFT(2).Text = "0.0"
        Else
            labPPG(2).Text = Format(Prev.Fields("PPG2").Value, "0.0")
            labRPG(2).Text = Format(Prev.Fields("RPG2").Value, "0.0")
            labAPG(2).Text = Format(Prev.Fields("APG2").Value, "0.0")
            labBPG(2).Text = Format(Prev.Fields("BPG2").Value, "0.0")
            labSPG(2).Text = Format(Prev.Fields("SPG2").Value, "0.0")
            labFG(2).Text = Format(Prev.Fields("FG2").Value, ".000")
            labFT(2).Text = Format(Prev.Fields("FT2").Value, ".000")
        End If

        labPlayer(3).Text = PlayerList.Item(Prev.Fields("PlayerID3").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID3").Value).GetLastName
        If PlayerList.Item(Prev.Fields("PlayerID3").Value).GetExperience(1) = 0 Then
            labPlayer(3).Text = labPlayer(3).Text & " (R)"
        End If
        ' Small forward for slot 3.
        labPoS(3).Text = "SF"
        If IsDBNull(Prev.Fields("PPG3").Value) Then
            labPPG(3).Text = "0.0"
            labRPG(3).Text = "0.0"
            labAPG(3).Text = "0.0"
            labBPG(3).Text = "0.0"
            labSPG(3).Text = "0.0"
            labFG(3).Text = "0.0"
            labFT(3).Text = "0.0"
        Else
            labPPG(3).Text = Format(Prev.Fields("PPG3").Value, "0.0")
            labRPG(3).Text = Format(Prev.Fields("RPG3").Value, "0.0")
            labAPG(3).Text = Format(Prev.Fields("APG3").Value, "0.0")
            labBPG(3).Text = Format(Prev.Fields("BPG3").Value, "0.0")
            labSPG(3).Text = Format(Prev.Fields("SPG3").Value, "0.0")
            labFG(3).Text = Format(Prev.Fields("FG3").Value, ".000")
            labFT(3).Text = Format(Prev.Fields("FT3").Value, ".000")
        End If

        labPlayer(4).Text = PlayerList.Item(Prev.Fields("PlayerID4").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID4").Value).GetLastName
        If PlayerList.Item(Prev.Fields("PlayerID4").Value).GetExperience(1) = 0 Then
            labPlayer(4).Text = labPlayer(4).Text & " (R)"
        End If
        ' Power forward for slot 4.
        labPoS(4).Text = "PF"
        If IsDBNull(Prev.Fields("PPG4").Value) Then
            labPPG(4).Text = "0.0"
            labRPG(4).Text = "0.0"
            labAPG(4).Text = "0.0"
            labBPG(4).Text = "0.0"
            labSPG(4).Text = "0.0"
            labFG(4).Text = "0.0"
            labFT(4).Text = "0.0"
        Else
            labPPG(4).Text = Format(Prev.Fields("PPG4").Value, "0.0")
            labRPG(4).Text = Format(Prev.Fields("RPG4").Value, "0.0")
            labAPG(4).Text = Format(Prev.Fields("APG4").Value, "0.0")
            labBPG(4).Text = Format(Prev.Fields("BPG4").Value, "0.0")
            labSPG(4).Text = Format(Prev.Fields("SPG4").Value, "0.0")
            labFG(4).Text = Format(Prev.Fields("FG4").Value, ".000")
            labFT(4).Text = Format(Prev.Fields("FT4").Value, ".000")
        End If

        labPlayer(5).Text = PlayerList.Item(Prev.Fields("PlayerID5").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID5").Value).GetLastName
        If PlayerList.Item(Prev.Fields("PlayerID5").Value).GetExperience(1) = 0 Then
            labPlayer(5).Text = labPlayer(5).Text & " (R)"
        End If
        ' Center for slot 5, the last starter.
        labPoS(5).Text = "C"
        If IsDBNull(Prev.Fields("PPG5").Value) Then
            labPPG(5).Text = "0.0"
            labRPG(5).Text = "0.0"
            labAPG(5).Text = "0.0"
            labBPG(5).Text = "0.0"
            labSPG(5).Text = "0.0"
            labFG(5).Text = "0.0"
            labFT(5).Text = "0.0"
        Else
            labPPG(5).Text = Format(Prev.Fields("PPG5").Value, "0.0")
            labRPG(5).Text = Format(Prev.Fields("RPG5").Value, "0.0")
            labAPG(5).Text = Format(Prev.Fields("APG5").Value, "0.0")
            labBPG(5).Text = Format(Prev.Fields("BPG5").Value, "0.0")
            labSPG(5).Text = Format(Prev.Fields("SPG5").Value, "0.0")
            labFG(5).Text = Format(Prev.Fields("FG5").Value, ".000")
            labFT(5).Text = Format(Prev.Fields("FT5").Value, ".000")
        End If

        ' All seven bench labels are cleared first because empty bench slots are skipped below and
        ' would otherwise keep text left by the previously shown team.
        For x = 0 To 6
            labBench(x).Text = ""
        Next x
        ' Bench fields PlayerID6 to PlayerID12 map to labBench(0) to labBench(6), an offset of 6;
        ' for example, PlayerID9 fills labBench(3). An ID of 0 means the slot is empty and its
        ' label stays blank.
        If Prev.Fields("PlayerID6").Value <> 0 Then
            ' Holds the display name, with " (R)" added for a rookie, so it is built once for both
            ' stat branches below.
            Dim strx As String
            If PlayerList.Item(Prev.Fields("PlayerID6").Value).GetExperience(1) = 0 Then
                strx = PlayerList.Item(Prev.Fields("PlayerID6").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID6").Value).GetLastName & " (R)"
            Else
                strx = PlayerList.Item(Prev.Fields("PlayerID6").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID6").Value).GetLastName
            End If
            ' Bench lines show five averages on one line and leave out FG and FT; a null PPG again
            ' stands for the whole slot and gives fixed zeros.
            If IsDBNull(Prev.Fields("PPG6").Value) Then
                labBench(0).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID6").Value).Position) & " " & strx & "   0.0 PPG  -  0.0 RPG  -  0.0 APG  -  0.0 BPG  -  0.0 SPG"
            Else
                ' The line starts with ConvertPosition applied to the player's own Position, then
                ' the name, three spaces and the averages, for example "<position> <name>   12.3
                ' PPG  -  4.0 RPG  -  2.1 APG  -  0.5 BPG  -  1.2 SPG".
                labBench(0).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID6").Value).Position) & " " & strx & "   " & Format(Prev.Fields("PPG6").Value, "0.0") & " PPG  -  " & Format(Prev.Fields("RPG6").Value, "0.0") & " RPG  -  " & Format(Prev.Fields("APG6").Value, "0.0") & " APG  -  " & Format(Prev.Fields("BPG6").Value, "0.0") & " BPG  -  " & Format(Prev.Fields("SPG6").Value, "0.0") & " SPG"
            End If
        End If
        ' Bench slot 7 goes to labBench(1); the block is otherwise the same as slot 6.
        If Prev.Fields("PlayerID7").Value <> 0 Then
            Dim strx As String
            If PlayerList.Item(Prev.Fields("PlayerID7").Value).GetExperience(1) = 0 Then
                strx = PlayerList.Item(Prev.Fields("PlayerID7").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID7").Value).GetLastName & " (R)"
            Else
                strx = PlayerList.Item(Prev.Fields("PlayerID7").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID7").Value).GetLastName
            End If
            If IsDBNull(Prev.Fields("PPG7").Value) Then
                labBench(1).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID7").Value).Position) & " " & strx & "   0.0 PPG  -  0.0 RPG  -  0.0 APG  -  0.0 BPG  -  0.0 SPG"
            Else
                labBench(1).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID7").Value).Position) & " " & strx & "   " & Format(Prev.Fields("PPG7").Value, "0.0") & " PPG  -  " & Format(Prev.Fields("RPG7").Value, "0.0") & " RPG  -  " & Format(Prev.Fields("APG7").Value, "0.0") & " APG  -  " & Format(Prev.Fields("BPG7").Value, "0.0") & " BPG  -  " & Format(Prev.Fields("SPG7").Value, "0.0") & " SPG"
            End If
        End If
        ' Bench slot 8 goes to labBench(2).
        If Prev.Fields("PlayerID8").Value <> 0 Then
            Dim strx As String
            If PlayerList.Item(Prev.Fields("PlayerID8").Value).GetExperience(1) = 0 Then
                strx = PlayerList.Item(Prev.Fields("PlayerID8").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID8").Value).GetLastName & " (R)"
            Else
                strx = PlayerList.Item(Prev.Fields("PlayerID8").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID8").Value).GetLastName
            End If
            If IsDBNull(Prev.Fields("PPG8").Value) Then
                labBench(2).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID8").Value).Position) & " " & strx & "   0.0 PPG  -  0.0 RPG  -  0.0 APG  -  0.0 BPG  -  0.0 SPG"
            Else
                labBench(2).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID8").Value).Position) & " " & strx & "   " & Format(Prev.Fields("PPG8").Value, "0.0") & " PPG  -  " & Format(Prev.Fields("RPG8").Value, "0.0") & " RPG  -  " & Format(Prev.Fields("APG8").Value, "0.0") & " APG  -  " & Format(Prev.Fields("BPG8").Value, "0.0") & " BPG  -  " & Format(Prev.Fields("SPG8").Value, "0.0") & " SPG"
            End If
        End If
        ' Bench slot 9 goes to labBench(3).
        If Prev.Fields("PlayerID9").Value <> 0 Then
            Dim strx As String
            If PlayerList.Item(Prev.Fields("PlayerID9").Value).GetExperience(1) = 0 Then
                strx = PlayerList.Item(Prev.Fields("PlayerID9").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID9").Value).GetLastName & " (R)"
            Else
                strx = PlayerList.Item(Prev.Fields("PlayerID9").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID9").Value).GetLastName
            End If
            If IsDBNull(Prev.Fields("PPG9").Value) Then
                labBench(3).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID9").Value).Position) & " " & strx & "   0.0 PPG  -  0.0 RPG  -  0.0 APG  -  0.0 BPG  -  0.0 SPG"
            Else
                labBench(3).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID9").Value).Position) & " " & strx & "   " & Format(Prev.Fields("PPG9").Value, "0.0") & " PPG  -  " & Format(Prev.Fields("RPG9").Value, "0.0") & " RPG  -  " & Format(Prev.Fields("APG9").Value, "0.0") & " APG  -  " & Format(Prev.Fields("BPG9").Value, "0.0") & " BPG  -  " & Format(Prev.Fields("SPG9").Value, "0.0") & " SPG"
            End If
        End If
        ' Bench slot 10 goes to labBench(4).
        If Prev.Fields("PlayerID10").Value <> 0 Then
            Dim strx As String
            If PlayerList.Item(Prev.Fields("PlayerID10").Value).GetExperience(1) = 0 Then
                strx = PlayerList.Item(Prev.Fields("PlayerID10").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID10").Value).GetLastName & " (R)"
            Else
                strx = PlayerList.Item(Prev.Fields("PlayerID10").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID10").Value).GetLastName
            End If
            If IsDBNull(Prev.Fields("PPG10").Value) Then
                labBench(4).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID10").Value).Position) & " " & strx & "   0.0 PPG  -  0.0 RPG  -  0.0 APG  -  0.0 BPG  -  0.0 SPG"
            Else
                labBench(4).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID10").Value).Position) & " " & strx & "   " & Format(Prev.Fields("PPG10").Value, "0.0") & " PPG  -  " & Format(Prev.Fields("RPG10").Value, "0.0") & " RPG  -  " & Format(Prev.Fields("APG10").Value, "0.0") & " APG  -  " & Format(Prev.Fields("BPG10").Value, "0.0") & " BPG  -  " & Format(Prev.Fields("SPG10").Value, "0.0") & " SPG"
            End If
        End If
        ' Bench slot 11 goes to labBench(5).
        If Prev.Fields("PlayerID11").Value <> 0 Then
            Dim strx As String
            If PlayerList.Item(Prev.Fields("PlayerID11").Value).GetExperience(1) = 0 Then
                strx = PlayerList.Item(Prev.Fields("PlayerID11").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID11").Value).GetLastName & " (R)"
            Else
                strx = PlayerList.Item(Prev.Fields("PlayerID11").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID11").Value).GetLastName
            End If
            If IsDBNull(Prev.Fields("PPG11").Value) Then
                labBench(5).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID11").Value).Position) & " " & strx & "   0.0 PPG  -  0.0 RPG  -  0.0 APG  -  0.0 BPG  -  0.0 SPG"
            Else
                labBench(5).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID11").Value).Position) & " " & strx & "   " & Format(Prev.Fields("PPG11").Value, "0.0") & " PPG  -  " & Format(Prev.Fields("RPG11").Value, "0.0") & " RPG  -  " & Format(Prev.Fields("APG11").Value, "0.0") & " APG  -  " & Format(Prev.Fields("BPG11").Value, "0.0") & " BPG  -  " & Format(Prev.Fields("SPG11").Value, "0.0") & " SPG"
            End If
        End If
        ' Bench slot 12 goes to labBench(6), the last bench label.
        If Prev.Fields("PlayerID12").Value <> 0 Then
            Dim strx As String
            If PlayerList.Item(Prev.Fields("PlayerID12").Value).GetExperience(1) = 0 Then
                strx = PlayerList.Item(Prev.Fields("PlayerID12").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID12").Value).GetLastName & " (R)"
            Else
                strx = PlayerList.Item(Prev.Fields("PlayerID12").Value).GetFirstName & " " & PlayerList.Item(Prev.Fields("PlayerID12").Value).GetLastName
            End If
            If IsDBNull(Prev.Fields("PPG12").Value) Then
                labBench(6).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID12").Value).Position) & " " & strx & "   0.0 PPG  -  0.0 RPG  -  0.0 APG  -  0.0 BPG  -  0.0 SPG"
            Else
                labBench(6).Text = ConvertPosition(PlayerList.Item(Prev.Fields("PlayerID12").Value).Position) & " " & strx & "   " & Format(Prev.Fields("PPG12").Value, "0.0") & " PPG  -  " & Format(Prev.Fields("RPG12").Value, "0.0") & " RPG  -  " & Format(Prev.Fields("APG12").Value, "0.0") & " APG  -  " & Format(Prev.Fields("BPG12").Value, "0.0") & " BPG  -  " & Format(Prev.Fields("SPG12").Value, "0.0") & " SPG"
            End If
        End If
        ' Arithmetic binds tighter than &, so SeasonID - 1 is computed before concatenation; for
        ' example, SeasonID 12 gives " Bench    (11-12 stats)".
        labBar.Text = " Bench    (" & League.SeasonID - 1 & "-" & League.SeasonID & " stats)"

        ' Team colours are stored as OLE colour integers, so ColorTranslator.FromOle converts
        ' them. The bar gets the primary colour as its background and the secondary colour as its
        ' text.
        labBar.BackColor = ColorTranslator.FromOle(TeamList.Item(Prev.Fields("TeamID").Value).PrimeColor)
        labBar.ForeColor = ColorTranslator.FromOle(TeamList.Item(Prev.Fields("TeamID").Value).SecondColor)
        ' Only the starter labels at indices 1 to 5 take the primary colour; bench labels keep
        ' whatever colour they already have.
        For x = 1 To 5
            labPlayer(x).ForeColor = ColorTranslator.FromOle(TeamList.Item(Prev.Fields("TeamID").Value).PrimeColor)
            labPoS(x).ForeColor = ColorTranslator.FromOle(TeamList.Item(Prev.Fields("TeamID").Value).PrimeColor)
            labPPG(x).ForeColor = ColorTranslator.FromOle(TeamList.Item(Prev.Fields("TeamID").Value).PrimeColor)
            labRPG(x).ForeColor = ColorTranslator.FromOle(TeamList.Item(Prev.Fields("TeamID").Value).PrimeColor)
            labAPG(x).ForeColor = ColorTranslator.FromOle(TeamList.Item(Prev.Fields("TeamID").Value).PrimeColor)
            labBPG(x).ForeColor = ColorTranslator.FromOle(TeamList.Item(Prev.Fields("TeamID").Value).PrimeColor)
            labSPG(x).ForeColor = ColorTranslator.FromOle(TeamList.Item(Prev.Fields("TeamID").Value).PrimeColor)
            labFG(x).ForeColor = ColorTranslator.FromOle(TeamList.Item(Prev.Fields("TeamID").Value).PrimeColor)
            labFT(x).ForeColor = ColorTranslator.FromOle(TeamList.Item(Prev.Fields("TeamID").Value).PrimeColor)
        Next x

        Finally
            ' Prev is still Nothing if OpenRecordset threw. The recordset is closed before the
            ' database that owns it.
            If Prev IsNot Nothing Then
                Prev.Close()
                ' ReleaseComObject drops the COM reference at once instead of waiting for garbage
                ' collection, which could otherwise keep the save file held open.
                Marshal.ReleaseComObject(Prev)
            End If
            ' Runs on every path once OpenDatabase has succeeded, including when a field read or
            ' image load throws.
            SeasonPrev.Close()
            Marshal.ReleaseComObject(SeasonPrev)
        End Try

        ' Rank 1 is the first team in the conference, and confTeam(currConf) is the last.
        ' The buttons are disabled at those ends so navigation cannot step outside them.
        If currTeam = 1 Then
            ' This code runs only when the Try block finished without an exception, because there
            ' is no Catch. After a failure, the buttons and the frame's visibility stay as they
            ' were before the call.
            butPrevTeam.Enabled = False
        Else
            butPrevTeam.Enabled = True
        End If
        ' If a conference has only one team, currTeam 1 equals confTeam(currConf), so both buttons
        ' end up disabled.
        If currTeam = confTeam(currConf) Then
            butNextTeam.Enabled = False
        Else
            butNextTeam.Enabled = True
        End If
        ' The frame is shown only after every label, image and button has been set, so a partly
        ' filled frame is never made visible by this call.
        fraTeam.Visible = True
    End Sub
#End Region

End Class
