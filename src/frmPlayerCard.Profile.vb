' Fills the player card's profile, contract, development, achievements and game-log sections from
' two sources: the PlayerList entry keyed by txtPID.Text, and two save databases in the
' application's saves folder. Attribute and credit values become bar widths in pixels, contract
' years and awards become label and text-box strings, and per-game stats become rows of the grid's
' DataTable. Each method that reads a save file opens, reads and releases the shared dbCardSave
' and rsCardSave within one call, so no such method may be started inside another while that pair
' is open. RefreshDevelopment also leaves the capped and uncapped credit totals in form fields.
' The button handlers only show or hide the stats frame.
#Region "frmPlayerCard.vb CODE"

Imports DAO
Imports System.Runtime.InteropServices.Marshal

Partial Public Class frmPlayerCard
    Inherits System.Windows.Forms.Form

    ' VARIABLE DECLARATION
    Dim dbCardSave As DAO.Database
    ''' <summary>
    ''' dbCardSave and rsCardSave are reused by each method that reads a save file; each method closes and
    ''' releases both before it returns.
    ''' </summary>
    Dim rsCardSave As DAO.Recordset
    ''' <summary>
    ''' Current credits after being capped at iPotentialCredits.
    ''' </summary>
    Dim iCurrentCredits As Integer
    ''' <summary>
    ''' Ceiling for iCurrentCredits. It comes from the Credits column of the matching commish.coa
    ''' Players row when one exists, and otherwise from the player object's Credits.
    ''' </summary>
    Dim iPotentialCredits As Integer
    ''' <summary>
    ''' Returns intPID, which is used as the player ID in the transactions query. The transactions
    ''' shown therefore follow intPID, while every other section comes from the PlayerList entry
    ''' keyed by txtPID.Text.
    ''' </summary>
    Private ReadOnly Property dxo As Integer
        Get
            Return intPID
        End Get
    End Property
    ''' <summary>
    ''' Returns rsSimGameLog, the table RefreshGameLogGrid clears and refills. Rows are added
    ''' positionally, so its column order must match the argument order of the Rows.Add calls there.
    ''' </summary>
    Private ReadOnly Property dxs As System.Data.DataTable
        Get
            Return rsSimGameLog
        End Get
    End Property
    ''' <summary>
    ''' Returns imgProfile. RefreshProfile reads indexes 1 to 10 only, one bar per attribute, so the
    ''' array needs at least 11 slots.
    ''' </summary>
    Private ReadOnly Property dxx As PictureBox()
        Get
            Return imgProfile
        End Get
    End Property

    ' CODE TO OPEN PLAYER STATISTICS
    Private Sub RefreshProfile()
        ' VARIABLE DECLARATION
        Dim intIndex As Integer

        ' CONFIGURE FORM LAYOUT
        For intIndex = 1 To 10
            ' Bars are hidden and reset to full width before their new widths are set, then all
            ' are made visible again together after the With block.
            dxx(intIndex).Visible = False
            dxx(intIndex).Width = 75
        Next
        imgShot0.Visible = False
        imgShot0.Width = 75
        imgShot1.Visible = False
        imgShot1.Width = 75
        imgShot2.Visible = False
        imgShot2.Width = 75
        imgShot3.Visible = False
        imgShot3.Width = 75

        ' SET FORM TO MATCH CURRENT ATTRIBUTES
        With PlayerList.Item(txtPID.Text)
            ' Each attribute on a 0 to 100 scale maps to a 75 pixel bar, and Int rounds down. For
            ' example, Loyalty 50 gives 37.5, so the bar is 37 px, and 100 gives the full 75 px.
            imgRelationship0.Width = Int(.AttitudeC / 100 * 75)
            imgRelationship1.Width = Int(.AttitudeT / 100 * 75)
            imgRelationship2.Width = Int(.AttitudeO / 100 * 75)
            dxx(1).Width = Int(.Loyalty / 100 * 75)
            ' Motivation under 70 shows an empty bar; only the 70 to 100 band is stretched across
            ' the full width. For example, 85 gives (85 - 70) / 30 * 75 = 37.5, so the bar is 37
            ' px.
            If .Motivation >= 70 Then dxx(2).Width = Int((.Motivation - 70) / 30 * 75) Else dxx(2).Width = 0
            dxx(3).Width = Int(.Consistency / 100 * 75)
            dxx(4).Width = Int(.Greed / 100 * 75)
            dxx(5).Width = Int(.PlayForWinner / 100 * 75)
            dxx(6).Width = Int(.Durability / 100 * 75)
            dxx(7).Width = Int(.WorkEthic / 100 * 75)
            dxx(8).Width = Int(.Personality / 100 * 75)
            dxx(9).Width = Int(.PlayingTime / 100 * 75)
            dxx(10).Width = Int(.Popularity / 100 * 75)
            ' The first shot bar adds the dunk and post preferences for slot 1 together. A
            ' combined value above 100 makes this bar wider than the 75 px the others reach.
            imgShot0.Width = Int((.GetPrefDunk(1) + .GetPrefPost(1)) / 100 * 75)
            imgShot1.Width = Int(.GetPrefDrive(1) / 100 * 75)
            imgShot2.Width = Int(.GetPrefJumper(1) / 100 * 75)
            imgShot3.Width = Int(.GetPrefPerim(1) / 100 * 75)
        End With
        For intIndex = 1 To 10
            dxx(intIndex).Visible = True
        Next
        imgShot0.Visible = True
        imgShot1.Visible = True
        imgShot2.Visible = True
        imgShot3.Visible = True

        ' SET FORM TO SHOW MOST RECENT TRANSACTIONS FIRST
        txtTransactions.Text = ""
        ' The second argument asks DAO for exclusive mode and the third for read-only access.
        dbCardSave = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
        ' Sorted by Season then Day, both descending, so the newest entry comes first. Each row
        ' adds one line ending in vbNewLine, so the text ends with a trailing line break; with no
        ' rows the box stays empty.
        rsCardSave = dbCardSave.OpenRecordset("SELECT Transaction FROM Transactions Where PlayerID = " & dxo & " ORDER BY Season DESC, Day DESC")
        While rsCardSave.EOF = False
            txtTransactions.Text = txtTransactions.Text & rsCardSave.Fields("Transaction").Value & vbNewLine
            rsCardSave.MoveNext()
        End While
        ' The recordset is closed and released before the database that owns it.
        rsCardSave.Close()
        ReleaseComObject(rsCardSave)
        dbCardSave.Close()
        ReleaseComObject(dbCardSave)
    End Sub

    ' CODE TO OPEN PLAYER CONTRACT
    Private Sub RefreshContract()
        ' VARIABLE DECLARATION
        Dim objPlayer As clsPlayer

        ' SHOW PLAYER INFO
        objPlayer = PlayerList.Item(txtPID.Text)
        ' All seven contract years follow the same pattern. A positive amount becomes "$" plus the
        ' thousands-grouped figure; zero or less shows "N/A". Option code 1 adds " (p)", 2 adds "
        ' (t)" and 3 adds " (x)"; any other code adds nothing. For example, 2500000 with option 2
        ' shows "$2,500,000 (t)".
        If objPlayer.GetContractYear(1) > 0 Then
            labContract1.Text = "$" & Format(objPlayer.GetContractYear(1), "0,000")
            If objPlayer.GetOptionType(1) = 1 Then
                labContract1.Text = labContract1.Text & " (p)"
            ElseIf objPlayer.GetOptionType(1) = 2 Then
                labContract1.Text = labContract1.Text & " (t)"
            ElseIf objPlayer.GetOptionType(1) = 3 Then
                labContract1.Text = labContract1.Text & " (x)"
            End If
        Else
            labContract1.Text = "N/A"
        End If
        If objPlayer.GetContractYear(2) > 0 Then
            labContract2.Text = "$" & Format(objPlayer.GetContractYear(2), "0,000")
            If objPlayer.GetOptionType(2) = 1 Then
                labContract2.Text = labContract2.Text & " (p)"
            ElseIf objPlayer.GetOptionType(2) = 2 Then
                labContract2.Text = labContract2.Text & " (t)"
            ElseIf objPlayer.GetOptionType(2) = 3 Then
                labContract2.Text = labContract2.Text & " (x)"
            End If
        Else
            labContract2.Text = "N/A"
        End If
        If objPlayer.GetContractYear(3) > 0 Then
            labContract3.Text = "$" & Format(objPlayer.GetContractYear(3), "0,000")
            If objPlayer.GetOptionType(3) = 1 Then
                labContract3.Text = labContract3.Text & " (p)"
            ElseIf objPlayer.GetOptionType(3) = 2 Then
                labContract3.Text = labContract3.Text & " (t)"
            ElseIf objPlayer.GetOptionType(3) = 3 Then
                labContract3.Text = labContract3.Text & " (x)"
            End If
        Else
            labContract3.Text = "N/A"
        End If
        If objPlayer.GetContractYear(4) > 0 Then
            labContract4.Text = "$" & Format(objPlayer.GetContractYear(4), "0,000")
            If objPlayer.GetOptionType(4) = 1 Then
                labContract4.Text = labContract4.Text & " (p)"
            ElseIf objPlayer.GetOptionType(4) = 2 Then
                labContract4.Text = labContract4.Text & " (t)"
            ElseIf objPlayer.GetOptionType(4) = 3 Then
                labContract4.Text = labContract4.Text & " (x)"
            End If
        Else
            labContract4.Text = "N/A"
        End If
        If objPlayer.GetContractYear(5) > 0 Then
            labContract5.Text = "$" & Format(objPlayer.GetContractYear(5), "0,000")
            If objPlayer.GetOptionType(5) = 1 Then
                labContract5.Text = labContract5.Text & " (p)"
            ElseIf objPlayer.GetOptionType(5) = 2 Then
                labContract5.Text = labContract5.Text & " (t)"
            ElseIf objPlayer.GetOptionType(5) = 3 Then
                labContract5.Text = labContract5.Text & " (x)"
            End If
        Else
            labContract5.Text = "N/A"
        End If
        If objPlayer.GetContractYear(6) > 0 Then
            labContract6.Text = "$" & Format(objPlayer.GetContractYear(6), "0,000")
            If objPlayer.GetOptionType(6) = 1 Then
                labContract6.Text = labContract6.Text & " (p)"
            ElseIf objPlayer.GetOptionType(6) = 2 Then
                labContract6.Text = labContract6.Text & " (t)"
            ElseIf objPlayer.GetOptionType(6) = 3 Then
                labContract6.Text = labContract6.Text & " (x)"
            End If
        Else
            labContract6.Text = "N/A"
        End If
        If objPlayer.GetContractYear(7) > 0 Then
            labContract7.Text = "$" & Format(objPlayer.GetContractYear(7), "0,000")
            If objPlayer.GetOptionType(7) = 1 Then
                labContract7.Text = labContract7.Text & " (p)"
            ElseIf objPlayer.GetOptionType(7) = 2 Then
                labContract7.Text = labContract7.Text & " (t)"
            ElseIf objPlayer.GetOptionType(7) = 3 Then
                labContract7.Text = labContract7.Text & " (x)"
            End If
        Else
            labContract7.Text = "N/A"
        End If
        ' Bird years are shown only when FinanceModel is 0 and the player's TeamID is 32 or lower;
        ' in every other case the label reads "N/A".
        If League.FinanceModel = 0 And objPlayer.TeamID <= 32 Then
            labBirdYears.Text = objPlayer.BirdYears
        Else
            labBirdYears.Text = "N/A"
        End If
        If objPlayer.CanBeExtended = True Then labExtEligible.Text = "YES" Else labExtEligible.Text = "NO"
        ' Shows YES only while the rookie option is available and has not yet been taken.
        If objPlayer.RookieOptionAvailable = True And objPlayer.RookieOptionTaken = False Then labOptEligible.Text = "YES" Else labOptEligible.Text = "NO"
        objPlayer = Nothing
    End Sub

    ' CODE TO OPEN PLAYER DEVELOPMENT
    Private Sub RefreshDevelopment()
        ' VARIABLE DECLARATION
        Dim strPath As String
        Dim objPlayer As clsPlayer

        ' SHOW PLAYER PERSONNEL FILE INFO
        strPath = My.Application.Info.DirectoryPath & "\saves\commish.coa"
        ' commish.coa is a separate database that needs a connect-string password. It is opened
        ' with the same exclusive and read-only flags as working.pbb.
        dbCardSave = DAODBEngine_definst.OpenDatabase(strPath, True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")
        ' Val turns the ID text into a number; text that does not start with a digit becomes 0.
        rsCardSave = dbCardSave.OpenRecordset("SELECT * FROM Players WHERE RookieID = " & Val(txtPID.Text))
        ' A RecordCount above zero only shows that at least one row matched. Just the current,
        ' first row is read.
        If rsCardSave.RecordCount > 0 Then
            If Not IsDBNull(rsCardSave.Fields("Strengths").Value) AndAlso rsCardSave.Fields("Strengths").Value <> "" Then labStrengths.Text = rsCardSave.Fields("Strengths").Value Else labStrengths.Text = ""
            ' Weaknesses are appended after " ...... " even when Strengths was empty, so the label
            ' can start with the separator.
            If Not IsDBNull(rsCardSave.Fields("Weaknesses").Value) AndAlso rsCardSave.Fields("Weaknesses").Value <> "" Then labStrengths.Text = labStrengths.Text & " ...... " & rsCardSave.Fields("Weaknesses").Value
            iPotentialCredits = rsCardSave.Fields("Credits").Value
        Else
            labStrengths.Text = ""
            ' With no matching row, the label is cleared and potential credits fall back to the
            ' player object's own Credits.
            iPotentialCredits = PlayerList.Item(txtPID.Text).Credits
        End If
        rsCardSave.Close()
        ReleaseComObject(rsCardSave)
        dbCardSave.Close()
        ReleaseComObject(dbCardSave)

        ' UPDATE CREDITS
        objPlayer = PlayerList.Item(txtPID.Text)
        ' The CalcCredits result is capped at the potential figure, so the current bar is never
        ' longer than the potential bar.
        iCurrentCredits = CalcCredits(Val(txtPID.Text))
        objPlayer = Nothing
        If iCurrentCredits > iPotentialCredits Then iCurrentCredits = iPotentialCredits
        ' Players on teams 49 to 120 use a lower scale that tops out at 1600 credits; all other
        ' TeamIDs use a scale that tops out at 2340. Both bars always use the same scale, so they
        ' stay comparable.
        If PlayerList.Item(txtPID.Text).TeamID > 48 And PlayerList.Item(txtPID.Text).TeamID <= 120 Then
            ' There are ten steps of an 88 pixel bar, and Int gives 88, 79, 70, 61, 52, 44, 35,
            ' 26, 17 and 8 px. For example, 1000 credits meets the 930 threshold and gives 70 px;
            ' any negative total gives 8 px.
            If iCurrentCredits >= 1600 Then
                imgCurrent.Width = 88
            ElseIf iCurrentCredits >= 1250 Then
                imgCurrent.Width = Int(88 * 0.9)
            ElseIf iCurrentCredits >= 930 Then
                imgCurrent.Width = Int(88 * 0.8)
            ElseIf iCurrentCredits >= 630 Then
                imgCurrent.Width = Int(88 * 0.7)
            ElseIf iCurrentCredits >= 370 Then
                imgCurrent.Width = Int(88 * 0.6)
            ElseIf iCurrentCredits >= 270 Then
                imgCurrent.Width = Int(88 * 0.5)
            ElseIf iCurrentCredits >= 170 Then
                imgCurrent.Width = Int(88 * 0.4)
            ElseIf iCurrentCredits >= 70 Then
                imgCurrent.Width = Int(88 * 0.3)
            ElseIf iCurrentCredits >= 0 Then
                imgCurrent.Width = Int(88 * 0.2)
            Else
                imgCurrent.Width = Int(88 * 0.1)
            End If
            If iPotentialCredits >= 1600 Then
                imgPotential.Width = 88
            ElseIf iPotentialCredits >= 1250 Then
                imgPotential.Width = Int(88 * 0.9)
            ElseIf iPotentialCredits >= 930 Then
                imgPotential.Width = Int(88 * 0.8)
            ElseIf iPotentialCredits >= 630 Then
                imgPotential.Width = Int(88 * 0.7)
            ElseIf iPotentialCredits >= 370 Then
                imgPotential.Width = Int(88 * 0.6)
            ElseIf iPotentialCredits >= 270 Then
                imgPotential.Width = Int(88 * 0.5)
            ElseIf iPotentialCredits >= 170 Then
                imgPotential.Width = Int(88 * 0.4)
            ElseIf iPotentialCredits >= 70 Then
                imgPotential.Width = Int(88 * 0.3)
            ElseIf iPotentialCredits >= 0 Then
                imgPotential.Width = Int(88 * 0.2)
            Else
                imgPotential.Width = Int(88 * 0.1)
            End If
        Else
            ' The same totals give shorter bars on this scale. For example, 1000 credits meets the
            ' 930 threshold here and gives only 44 px; 2340 or more fills the bar.
            If iCurrentCredits >= 2340 Then
                imgCurrent.Width = 88
            ElseIf iCurrentCredits >= 2140 Then
                imgCurrent.Width = Int(88 * 0.9)
            ElseIf iCurrentCredits >= 1950 Then
                imgCurrent.Width = Int(88 * 0.8)
            ElseIf iCurrentCredits >= 1600 Then
                imgCurrent.Width = Int(88 * 0.7)
            ElseIf iCurrentCredits >= 1250 Then
                imgCurrent.Width = Int(88 * 0.6)
            ElseIf iCurrentCredits >= 930 Then
                imgCurrent.Width = Int(88 * 0.5)
            ElseIf iCurrentCredits >= 630 Then
                imgCurrent.Width = Int(88 * 0.4)
            ElseIf iCurrentCredits >= 370 Then
                imgCurrent.Width = Int(88 * 0.3)
            ElseIf iCurrentCredits >= 0 Then
                imgCurrent.Width = Int(88 * 0.2)
            Else
                imgCurrent.Width = Int(88 * 0.1)
            End If
            If iPotentialCredits >= 2340 Then
                imgPotential.Width = 88
            ElseIf iPotentialCredits >= 2140 Then
                imgPotential.Width = Int(88 * 0.9)
            ElseIf iPotentialCredits >= 1950 Then
                imgPotential.Width = Int(88 * 0.8)
            ElseIf iPotentialCredits >= 1600 Then
                imgPotential.Width = Int(88 * 0.7)
            ElseIf iPotentialCredits >= 1250 Then
                imgPotential.Width = Int(88 * 0.6)
            ElseIf iPotentialCredits >= 930 Then
                imgPotential.Width = Int(88 * 0.5)
            ElseIf iPotentialCredits >= 630 Then
                imgPotential.Width = Int(88 * 0.4)
            ElseIf iPotentialCredits >= 370 Then
                imgPotential.Width = Int(88 * 0.3)
            ElseIf iPotentialCredits >= 0 Then
                imgPotential.Width = Int(88 * 0.2)
            Else
                imgPotential.Width = Int(88 * 0.1)
            End If
        End If
    End Sub

    ' CODE TO OPEN PLAYER STATUS
    Private Sub RefreshAchievements()
        ' VARIABLE DECLARATION
        Dim blnMatch As Boolean
        Dim intASGCount As Short
        Dim objPlayer As clsPlayer

        ' INITIALIZE ALL-STAR GAME TOTAL
        intASGCount = 0

        ' SHOW PLAYER INFO
        objPlayer = PlayerList.Item(txtPID.Text)
        labHighPts.Text = objPlayer.HighPoints
        labHighRebs.Text = objPlayer.HighRebounds
        labHighAsts.Text = objPlayer.HighAssists
        labHighBlks.Text = objPlayer.HighBlocks
        labHighStls.Text = objPlayer.HighSteals
        labDoubleDoubles.Text = objPlayer.DoubleDoubles
        labTripleDoubles.Text = objPlayer.TripleDoubles
        labPlayerofGame.Text = objPlayer.PlayerOfGame
        labPlayerofWeek.Text = objPlayer.PlayerOfWeek
        ' This label shows player-of-month and rookie-of-month awards added together.
        labPlayerofMonth.Text = objPlayer.PlayerOfMonth + objPlayer.RookieOfMonth
        labTitles.Text = objPlayer.TitlesWon

        ' CODE TO FORM AWARDS LIST
        txtAwards.Text = ""
        dbCardSave = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
        ' Awards are fetched by UniqueID with no ORDER BY, so the list follows whatever order the
        ' recordset returns.
        rsCardSave = dbCardSave.OpenRecordset("SELECT Season, PlayerName, AwardName FROM Awards Where PlayerID = " & objPlayer.UniqueID)
        While rsCardSave.EOF = False
            blnMatch = True
            ' A row is kept only when its stored PlayerName exactly equals first name, a space and
            ' last name. Rows under the same ID with any other name are neither listed nor
            ' counted.
            If rsCardSave.Fields("PlayerName").Value <> (objPlayer.GetFirstName & " " & objPlayer.GetLastName) Then blnMatch = False
            If blnMatch = True Then
                txtAwards.Text = txtAwards.Text & rsCardSave.Fields("Season").Value & " - " & rsCardSave.Fields("AwardName").Value & vbNewLine
                ' Both All-Star award names count, so each starter or reserve selection adds one
                ' to the total shown in labASG.
                If rsCardSave.Fields("AwardName").Value = "All-Star Game Starter" Or rsCardSave.Fields("AwardName").Value = "All-Star Game Reserve" Then intASGCount += 1
            End If
            rsCardSave.MoveNext()
        End While
        rsCardSave.Close()
        ReleaseComObject(rsCardSave)
        dbCardSave.Close()
        ReleaseComObject(dbCardSave)
        labASG.Text = CStr(intASGCount)

        ' FINISH UP
        objPlayer = Nothing
    End Sub

    ' CODE TO CREATE GAME LOG
    Private Sub RefreshGameLogGrid()
        ' VARIABLE DECLARATION
        Dim intGame As Short
        Dim strMinutes As String
        Dim strStarter As String
        Dim objPlayer As clsPlayer

        ' CLEAR GRID
        dxs.Clear()

        ' POPULATE GRID
        objPlayer = PlayerList.Item(txtPID.Text)
        ' The stats list is walked from index 1 to Count. An empty list leaves the table empty,
        ' but the grid is still made visible.
        For intGame = 1 To objPlayer.clsGameStatsList.Count
            If objPlayer.clsGameStatsList.Item(intGame).Starter = True Then strStarter = "*" Else strStarter = " "
            ' Zero minutes shows "DNP"; otherwise the numeric minutes are converted to text for
            ' the column.
            If objPlayer.clsGameStatsList.Item(intGame).Minutes = 0 Then strMinutes = "DNP" Else strMinutes = objPlayer.clsGameStatsList.Item(intGame).Minutes
            ' For players whose TeamID is 48 or lower the opponent column uses the team name;
            ' otherwise it uses the city name. The first column is always the player's team name.
            If objPlayer.TeamID <= 48 Then
                ' Values are positional: team, converted date, opponent, starter mark, minutes,
                ' field goals, threes and free throws made and attempted, offensive, defensive and
                ' total rebounds (ORebs plus DRebs), assists, fouls, steals, turnovers, blocks and
                ' points.
                dxs.Rows.Add(TeamList.Item(objPlayer.clsGameStatsList.Item(intGame).TeamID).GetTeamName, ConvertDate(objPlayer.clsGameStatsList.Item(intGame).GameDate), TeamList.Item(objPlayer.clsGameStatsList.Item(intGame).OpponentID).GetTeamName, strStarter, strMinutes, objPlayer.clsGameStatsList.Item(intGame).FGM, objPlayer.clsGameStatsList.Item(intGame).FGA, objPlayer.clsGameStatsList.Item(intGame).FG3PM, objPlayer.clsGameStatsList.Item(intGame).FG3PA, objPlayer.clsGameStatsList.Item(intGame).FTM, objPlayer.clsGameStatsList.Item(intGame).FTA, objPlayer.clsGameStatsList.Item(intGame).ORebs, objPlayer.clsGameStatsList.Item(intGame).DRebs, objPlayer.clsGameStatsList.Item(intGame).ORebs + objPlayer.clsGameStatsList.Item(intGame).DRebs, objPlayer.clsGameStatsList.Item(intGame).Assists, objPlayer.clsGameStatsList.Item(intGame).Fouls, objPlayer.clsGameStatsList.Item(intGame).Steals, objPlayer.clsGameStatsList.Item(intGame).Turnovers, objPlayer.clsGameStatsList.Item(intGame).Blocks, objPlayer.clsGameStatsList.Item(intGame).Points)
            Else
                dxs.Rows.Add(TeamList.Item(objPlayer.clsGameStatsList.Item(intGame).TeamID).GetTeamName, ConvertDate(objPlayer.clsGameStatsList.Item(intGame).GameDate), TeamList.Item(objPlayer.clsGameStatsList.Item(intGame).OpponentID).GetCityName, strStarter, strMinutes, objPlayer.clsGameStatsList.Item(intGame).FGM, objPlayer.clsGameStatsList.Item(intGame).FGA, objPlayer.clsGameStatsList.Item(intGame).FG3PM, objPlayer.clsGameStatsList.Item(intGame).FG3PA, objPlayer.clsGameStatsList.Item(intGame).FTM, objPlayer.clsGameStatsList.Item(intGame).FTA, objPlayer.clsGameStatsList.Item(intGame).ORebs, objPlayer.clsGameStatsList.Item(intGame).DRebs, objPlayer.clsGameStatsList.Item(intGame).ORebs + objPlayer.clsGameStatsList.Item(intGame).DRebs, objPlayer.clsGameStatsList.Item(intGame).Assists, objPlayer.clsGameStatsList.Item(intGame).Fouls, objPlayer.clsGameStatsList.Item(intGame).Steals, objPlayer.clsGameStatsList.Item(intGame).Turnovers, objPlayer.clsGameStatsList.Item(intGame).Blocks, objPlayer.clsGameStatsList.Item(intGame).Points)
            End If
        Next
        objPlayer = Nothing

        ' SHOW GRID
        GameLogGrid.Visible = True
    End Sub

    Private Sub butCloseStats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCloseStats.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Only hides the frame; the grid and labels keep their contents for the next time it is
        ' shown.
        fraStats.Visible = False
    End Sub
    Private Sub butFullStats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFullStats.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PSDoevents()
        fraStats.Visible = True
    End Sub
    Private Sub butGameLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGameLogs.Click
        ' Reuses the butFullStats_MouseDown handler, passing this click's sender and its event
        ' arguments cast to MouseEventArgs.
        butFullStats_MouseDown(sender, CType(e, System.Windows.Forms.MouseEventArgs))
    End Sub

End Class

#End Region
