' Builds the office screen's power rankings and transaction log for the league or conference
' picked in a combo box, and handles the screen's news, injury, award, next-game and phone clicks.
' Each league combo writes its choice into CF0A1 and rebuilds its panel only if that panel is
' already showing. CPUPowerRankings and GetTransactions both turn CF0A1 into a team-ID range and
' fill a table whose second column holds 10000 on text-only rows. Grid double-clicks and news
' headline clicks open the player card, a box score or a story panel by filling PlayerOrder or
' reading the MediaNews table. Dialing plays a tone and starts AnswerTimer, which plays the pickup
' sound on its second tick, while CallTimer closes the phone panel on its tenth tick.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports ESELLERATECONTROL365Lib
Imports DAO
Partial Public Class frmOffice
    Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Set by LoadNextGame to the team ID of the next scheduled opponent, or left at 0 when none is
	''' found.
	''' </summary>
	Private iNextOpponent As Short
	''' <summary>
	''' Tick count for AnswerTimer; butDial_Click resets it before each call.
	''' </summary>
	Private iAnswerTicks As Short
	''' <summary>
	''' Tick count for CallTimer; it is reset to 0 on the tick that closes the phone panel.
	''' </summary>
	Private dcn As Short
	''' <summary>
	''' Used as the Day filter in both news headline queries.
	''' </summary>
	Private dcr As Short
	
	''' <summary>
	''' Scores every team in the selected range from roster credits, season record and point margin,
	''' sorts the scores high to low, then lists them as numbered rows with the score to one
	''' decimal.
	''' </summary>
	Private Sub CPUPowerRankings()
		
		' PURPOSE: Displays the Power Rankings
		
		Dim CPUPower(120) As Integer
		Dim CPUAve(120) As Object
		Dim FA(120) As Object
		Dim PMRating(120) As Object
        Dim Temp As Object
        Dim CPUTeam(120) As Short
		Dim LgStartRank, LgStopRank As Short
		Dim CPUPoints1, CPUPoints2 As Integer
        Dim Y As Short
        Dim i As Short
        Dim X As Short
        Dim j As Short
        Dim m_TID As Short
		
		TableRankings.Clear()
		If CF0A1 <= 2 Then
			TableRankings.Rows.Add(League.GetLeagueName(CF0A1) & " Power Rankings", 10000)
		Else
			TableRankings.Rows.Add(League.GetConfName(CF0A1) & " Power Rankings", 10000)
		End If
		TableRankings.Rows.Add(" ", 10000)
		
		' CF0A1 of 0 or 1 covers every team, 2 covers IDs 33 to 48, and higher values cover blocks
		' of eight, e.g. CF0A1 = 3 gives 41 + 8 = 49 to 48 + 8 = 56.
		If CF0A1 <= 1 Then
            LgStartRank = 1
            LgStopRank = League.NumTeams
        ElseIf CF0A1 = 2 Then
            LgStartRank = 33
            LgStopRank = 48
        Else
            LgStartRank = 41 + ((CF0A1 - 2) * 8)
            LgStopRank = 48 + ((CF0A1 - 2) * 8)
        End If
		
		' The arrays are indexed by team ID, so only slots LgStartRank to LgStopRank are filled
		' and later read.
		For i = LgStartRank To LgStopRank
			CPUPower(i) = 0
			
			'cycle through the team roster, adding up the total player credits
			For j = 1 To TeamList.Item(i).NumPlayers
                CPUPower(i) = CPUPower(i) + PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Credits
            Next j
			
			FA(i) = 0
			CPUPoints1 = 0
			CPUPoints2 = 0
			
			' Only the schedule days 134 to 303 are scanned for scores; a team's points for and
			' against are summed from the home or visitor side, whichever it was.
			For X = 134 To 303
				
				For Y = 1 To ScheduleList(X).Count
					If ScheduleList(X).Item(Y).Home = i Then
						CPUPoints1 = CPUPoints1 + ScheduleList(X).Item(Y).HomeScore
						CPUPoints2 = CPUPoints2 + ScheduleList(X).Item(Y).VisitorScore
					ElseIf ScheduleList(X).Item(Y).Visitor = i Then 
						CPUPoints1 = CPUPoints1 + ScheduleList(X).Item(Y).VisitorScore
						CPUPoints2 = CPUPoints2 + ScheduleList(X).Item(Y).HomeScore
					End If
				Next Y
			Next X
			
			' FA is the average point margin per game, e.g. 2100 scored and 2040 allowed over 20
			' games gives 105 - 102 = 3; with no games it stays 0, avoiding a divide by zero.
			If TeamList.Item(i).GamesPlayed > 0 Then
				FA(i) = (CPUPoints1 / TeamList.Item(i).GamesPlayed) - (CPUPoints2 / TeamList.Item(i).GamesPlayed)
			Else
				FA(i) = 0
			End If
			
			PMRating(i) = 0
			' Roster strength (average credits / 150) is weighted by half the games left before
			' 82, record (WinPct / 1000 / 0.75) by twice the games played, plus 1.9 times FA.
			' Example: 1500 credits over 10 players, 20 games, WinPct 600, FA 3 gives 1.0 * 62 / 2
			' = 31, plus 0.8 * 40 = 32, plus 5.7, so 68.7. The tiny addend keeps an empty roster
			' from dividing by zero.
			PMRating(i) = (((CPUPower(i) / (TeamList.Item(i).NumPlayers + 0.00000001)) / 150) * (82 - (TeamList.Item(i).GamesPlayed)) / 2) + ((TeamList.Item(i).WinPct / 1000 / 0.75) * (TeamList.Item(i).GamesPlayed) * 2) + ((FA(i) * 1.9))
			CPUTeam(i) = TeamList.Item(i).TeamID
		Next i
		
		' bubble sort the CPU Teams
		For i = LgStartRank To LgStopRank
			' Adjacent swaps move higher ratings forward, and CPUTeam is swapped in step so each
			' rating stays paired with its team ID; one pass per team in the range is enough to
			' finish the descending order.
			For X = LgStartRank To LgStopRank - 1
                If PMRating(X) < PMRating(X + 1) Then
                    Temp = PMRating(X)
                    PMRating(X) = PMRating(X + 1)
                    PMRating(X + 1) = Temp
                    m_TID = CPUTeam(X)
                    CPUTeam(X) = CPUTeam(X + 1)
                    CPUTeam(X + 1) = m_TID
                End If
			Next X
		Next i
		
		i = 0
		' i restarts at 1 so displayed ranks begin at 1 even when the range starts at team ID 33
		' or higher.
		For j = LgStartRank To LgStopRank
			i = i + 1
            TableRankings.Rows.Add(i & ". " & TeamList.Item(CPUTeam(j)).GetCityName & " " & TeamList.Item(CPUTeam(j)).GetTeamName & " (" & Format(PMRating(j), "0.0") & ")", 10000)
		Next j
		
		fraRankings.Visible = True

    End Sub

    ''' <summary>
    ''' Lists transactions for the selected team range, newest day first, with a dated header and
    ''' divider line before each day's entries.
    ''' </summary>
    Private Sub GetTransactions()

        ' PURPOSE: Process transactions
		
        Dim ThisDate As Short
        Dim LgStartRank, LgStopRank As Short
        Dim X, Counter As Short

        TableTransactions.Clear()
		
		If CF0A1 <= 2 Then
			TableTransactions.Rows.Add(League.GetLeagueName(CF0A1) & " Transactions", 10000)
		Else
			TableTransactions.Rows.Add(League.GetConfName(CF0A1) & " Transactions", 10000)
		End If
		TableTransactions.Rows.Add(" ", 10000)
		
		If CF0A1 <= 1 Then
            LgStartRank = 1
            LgStopRank = League.NumTeams
        ElseIf CF0A1 = 2 Then
            LgStartRank = 33
            LgStopRank = 48
        Else
            LgStartRank = 41 + ((CF0A1 - 2) * 8)
            LgStopRank = 48 + ((CF0A1 - 2) * 8)
        End If
		
		' Before day 364, days run from today back to 1, then days 365 and 364 of the previous
		' season are appended; on day 364 or 365 only those days are shown.
		If League.GameDate <= 363 Then
			
			For ThisDate = League.GameDate To 1 Step -1
				Counter = 0
				TableTransactions.Rows.Add(ConvertFullDate(ThisDate), 10000)
				TableTransactions.Rows.Add("------------------------------------------------", 10000)
				For X = TransactionList.Count To 1 Step -1
					' TransactionList is scanned from its last item backward, so within a day the
					' newest entries print first.
					If TransactionList.Item(X).GameDate = ThisDate And TransactionList.Item(X).TeamID >= LgStartRank And TransactionList.Item(X).TeamID <= LgStopRank Then
						Counter = Counter + 1
                        TableTransactions.Rows.Add(TransactionList.Item(X).GetAction, 10000)
					ElseIf TransactionList.Item(X).GameDate < ThisDate Then 
						' Setting X to 1 ends the loop after this pass, since Next steps it to 0;
						' the early exit relies on TransactionList being ordered by ascending
						' GameDate, so once an older entry appears no later one can match.
						X = 1
					End If
				Next X
				TableTransactions.Rows.Add(" ", 10000)
			Next ThisDate
			
			' SeasonID is lowered only while days 365 and 364 are printed and raised again right
			' after, so anything reading it during those dates sees the previous season; skipping
			' the restore would leave the league a season behind.
			League.SeasonID = League.SeasonID - 1
			
			For ThisDate = 365 To 364 Step -1
				TableTransactions.Rows.Add(ConvertFullDate(ThisDate), 10000)
				TableTransactions.Rows.Add("------------------------------------------------", 10000)
				For X = TransactionList.Count To 1 Step -1
					If TransactionList.Item(X).GameDate = ThisDate And TransactionList.Item(X).TeamID >= LgStartRank And TransactionList.Item(X).TeamID <= LgStopRank Then
						Counter = Counter + 1
                        TableTransactions.Rows.Add(TransactionList.Item(X).GetAction, 10000)
					ElseIf TransactionList.Item(X).GameDate < ThisDate Then 
						X = 1
					End If
				Next X
				' No blank spacer follows day 364, the last day printed.
				If ThisDate <> 364 Then
					TableTransactions.Rows.Add(" ", 10000)
				End If
			Next ThisDate
			
			League.SeasonID = League.SeasonID + 1
		Else
            ' On day 365 this runs for 365 and 364; on day 364 only once; headers are written
            ' directly using the next season number rather than through ConvertFullDate.
            For ThisDate = League.GameDate To 364 Step -1
                Counter = 0
                If ThisDate = 364 Then
                    TableTransactions.Rows.Add("June 18, " & CStr(League.SeasonID + 1), 10000)
                    TableTransactions.Rows.Add("------------------------------------------------", 10000)
                ElseIf ThisDate = 365 Then
                    TableTransactions.Rows.Add("June 19, " & CStr(League.SeasonID + 1), 10000)
                    TableTransactions.Rows.Add("------------------------------------------------", 10000)
                End If
                
                For X = TransactionList.Count To 1 Step -1
                    If TransactionList.Item(X).GameDate = ThisDate And TransactionList.Item(X).TeamID >= LgStartRank And TransactionList.Item(X).TeamID <= LgStopRank Then
                        Counter = Counter + 1
                        TableTransactions.Rows.Add(TransactionList.Item(X).GetAction, 10000)
                    ElseIf TransactionList.Item(X).GameDate < ThisDate Then 
                        X = 1
                    End If
                Next X
                
                TableTransactions.Rows.Add(" ", 10000)
            Next ThisDate
		End If
		
		fraTransactions.Visible = True
	End Sub
	
	Private Sub cmbInjuryLg_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbInjuryLg.SelectedIndexChanged
		CF0A1 = cmbInjuryLg.SelectedValue
		If fraInjuries.Visible Then DisplayInjuries()
    End Sub
	
	Private Sub InjuryGrid_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles InjuryGrid.CellDoubleClick
		
		Dim ClickedFirstLetter As Short
		' Row index -1 is the column header row.
		If eventArgs.RowIndex = -1 Then Exit Sub
		
		' Column 1 holds a player ID, or 10000 on text-only rows, which open nothing.
		If InjuryGrid.Item(1, eventArgs.RowIndex).Value <> 10000 Then
			PlayerOrder(1) = CShort(InjuryGrid.Item(1, eventArgs.RowIndex).Value)
			' Only PlayerOrder(1) is kept and slots 2 to 1800 are cleared, so the card has just
			' the clicked player to show.
			For ClickedFirstLetter = 2 To 1800
				PlayerOrder(ClickedFirstLetter) = 0
			Next ClickedFirstLetter
			' The card is hidden and reformatted before ShowCard so it opens on the new player ID.
			frmPlayerCard.txtPID.Text = CStr(InjuryGrid.Item(1, eventArgs.RowIndex).Value)
			frmPlayerCard.Visible = False
			frmPlayerCard.FormatCard()
			frmPlayerCard.ShowCard(1, True)
		End If
		
	End Sub
	
	Private Sub cmbAwardsLg_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAwardsLg.SelectedIndexChanged
		CF0A1 = cmbAwardsLg.SelectedValue
		If fraAwards.Visible Then DisplayAwards()
    End Sub
	
	Private Sub AwardsGrid_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles AwardsGrid.CellDoubleClick
		
		Dim ClickedFirstLetter As Short
		If eventArgs.RowIndex = -1 Then Exit Sub
		
		' Same player-card path as the injury grid, keyed on column 1 of the awards grid.
		If AwardsGrid.Item(1, eventArgs.RowIndex).Value <> 10000 Then
			PlayerOrder(1) = CShort(AwardsGrid.Item(1, eventArgs.RowIndex).Value)
			For ClickedFirstLetter = 2 To 1800
				PlayerOrder(ClickedFirstLetter) = 0
			Next ClickedFirstLetter
			frmPlayerCard.txtPID.Text = CStr(AwardsGrid.Item(1, eventArgs.RowIndex).Value)
			frmPlayerCard.Visible = False
			frmPlayerCard.FormatCard()
			frmPlayerCard.ShowCard(1, True)
		End If
	End Sub
	
	Private Sub butCloseNews_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCloseNews.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		fraNewsDisplay.Visible = False
	End Sub
	
	Private Sub LoadNewsItem(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		Dim iCount As Short
		Dim ThisItem As Short
        Dim Conn As DAO.Database
        Dim strSQL As String
        Dim MyRecordset As DAO.Recordset

        ' The headline is found by matching the sender's control name against the 21 controls in
        ' CH0A1; ThisItem stays 0 if nothing matches.
        For iCount = 1 To 21
            If CH0A1(iCount).Name = eventSender.name Then
                ThisItem = iCount
            End If
        Next iCount

        ' Empty headline slots open nothing.
        If CH0A1(ThisItem).Text = "" Then Exit Sub

        Conn = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)

        ' Single quotes in the title are doubled so the title stays one SQL string literal; only
        ' the first matching record is read.
        strSQL = "SELECT Day, StoryType, RefID, Story FROM MediaNews WHERE Day = " & dcr & " AND Title = '" & Replace(CH0A1(ThisItem).Text, "'", "''") & "'"

        MyRecordset = Conn.OpenRecordset(strSQL)

        ' StoryType 1, 2 and 4 do nothing; 3 opens the player card for RefID, 5 opens a box score
        ' and 6 shows the stored story text.
        If MyRecordset.Fields("StoryType").Value = 1 Then

        ElseIf MyRecordset.Fields("StoryType").Value = 2 Then

        ElseIf MyRecordset.Fields("StoryType").Value = 3 Then 'Player Profile
            PlayerOrder(1) = MyRecordset.Fields("RefID").Value
            For iCount = 2 To 1800
                PlayerOrder(iCount) = 0
            Next iCount
            frmPlayerCard.txtPID.Text = CStr(MyRecordset.Fields("RefID").Value)
            frmPlayerCard.Visible = False
            frmPlayerCard.FormatCard()
            frmPlayerCard.ShowCard(1, False)

        ElseIf MyRecordset.Fields("StoryType").Value = 4 Then

        ElseIf MyRecordset.Fields("StoryType").Value = 5 Then             'Box Score

            ' The popup progress bar is reset and DoEvents lets it paint before the box score
            ' loads.
            With frmPopup
                .Show()
                .imgProgressBar.Width = 0
                .imgProgressBar.Visible = True
                iProgress = 3
                iIncrements = 0
                .labMessage.Text = "Loading Box Score"
                System.Windows.Forms.Application.DoEvents()
            End With

            ' ShowBox is given the story's Day minus one together with RefID.
            frmBoxScore.ShowBox(MyRecordset.Fields("Day").Value - 1, MyRecordset.Fields("RefID").Value)
            frmBoxScore.Visible = True

        ElseIf MyRecordset.Fields("StoryType").Value = 6 Then             'Non-playing related media

            labHeadline.Text = CH0A1(ThisItem).Text
            txtStory.Text = MyRecordset.Fields("Story").Value
            fraNewsDisplay.Visible = True

        End If

        ' Recordset and database are closed and their COM references released so the working save
        ' file is not left open.
        MyRecordset.Close()
        Call System.Runtime.InteropServices.Marshal.ReleaseComObject(MyRecordset)
        Conn.Close()
        Call System.Runtime.InteropServices.Marshal.ReleaseComObject(Conn)

    End Sub
	
	''' <summary>
	''' Same lookup and dispatch as LoadNewsItem, but for headlines held in the 21 ddt controls.
	''' </summary>
	Private Sub LoadNewsColumnItem(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		Dim iCount As Short
		Dim ThisItem As Short
        Dim Conn As DAO.Database
        Dim strSQL As String
        Dim MyRecordset As DAO.Recordset

        For iCount = 1 To 21
            If ddt(iCount).Name = eventSender.name Then
                ThisItem = iCount
            End If
        Next iCount

        If ddt(ThisItem).Text = "" Then Exit Sub

        Conn = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)

        strSQL = "SELECT Day, StoryType, RefID, Story FROM MediaNews WHERE Day = " & dcr & " AND Title = '" & Replace(ddt(ThisItem).Text, "'", "''") & "'"

        MyRecordset = Conn.OpenRecordset(strSQL)

        If MyRecordset.Fields("StoryType").Value = 1 Then

        ElseIf MyRecordset.Fields("StoryType").Value = 2 Then

        ElseIf MyRecordset.Fields("StoryType").Value = 3 Then 'Player Profile
            PlayerOrder(1) = MyRecordset.Fields("RefID").Value
            For iCount = 2 To 1800
                PlayerOrder(iCount) = 0
            Next iCount
            frmPlayerCard.txtPID.Text = CStr(MyRecordset.Fields("RefID").Value)
            frmPlayerCard.Visible = False
            frmPlayerCard.FormatCard()
            frmPlayerCard.ShowCard(1, False)

        ElseIf MyRecordset.Fields("StoryType").Value = 4 Then

        ElseIf MyRecordset.Fields("StoryType").Value = 5 Then             'Box Score

            With frmPopup
                .Show()
                .imgProgressBar.Width = 0
                .imgProgressBar.Visible = True
                iProgress = 3
                iIncrements = 0
                .labMessage.Text = "Loading Box Score"
                System.Windows.Forms.Application.DoEvents()
            End With

            frmBoxScore.ShowBox(MyRecordset.Fields("Day").Value - 1, MyRecordset.Fields("RefID").Value)
            frmBoxScore.Visible = True

        ElseIf MyRecordset.Fields("StoryType").Value = 6 Then             'Non-playing related media

            labHeadline.Text = ddt(ThisItem).Text
            txtStory.Text = MyRecordset.Fields("Story").Value
            fraNewsDisplay.Visible = True

        End If

        MyRecordset.Close()
        Call System.Runtime.InteropServices.Marshal.ReleaseComObject(MyRecordset)
        Conn.Close()
        Call System.Runtime.InteropServices.Marshal.ReleaseComObject(Conn)

    End Sub
	
	Private Sub LoadNextGame()
		
		Dim x As Short
		Dim h As Boolean
		Dim d As Short
        Dim LGID As Short
        Dim i As Short


        ' Only the user's team ID from NonPlayerList is checked here; the schedule search itself
        ' matches League.TeamLoaded.
        LGID = NonPlayerList.Item(UserLoaded).TeamID

        ' On day 0, or when the user has no team, no search is made.
        If League.GameDate = 0 Or LGID <= 0 Then
            imgOpponent.Image = Nothing
            labNextGame.Text = "Next Game : none"
            Exit Sub
        End If


        iNextOpponent = 0
        d = 0
        h = False

        ' Days are scanned forward from today to 365; h records whether the user is home and d the
        ' game's day.
        For x = League.GameDate To 365
            For i = 1 To ScheduleList(x).Count
                If ScheduleList(x).Item(i).Home = League.TeamLoaded Then
                    iNextOpponent = ScheduleList(x).Item(i).Visitor
                    h = True
                    d = x
                ElseIf ScheduleList(x).Item(i).Visitor = League.TeamLoaded Then
                    iNextOpponent = ScheduleList(x).Item(i).Home
                    h = False
                    d = x
                End If

            Next i
            ' Setting x to 365 stops the search after the first day with a game; if that day has
            ' several matches, the last one wins.
            If iNextOpponent > 0 Then x = 365
        Next x

        ' iNextOpponent of 0 means no game remains through day 365.
        If iNextOpponent > 0 Then
            ' The logo is loaded only when the file exists; otherwise the picture is cleared.
            If modGlobal.fileExists(League.GetLogoPath() & TeamList.Item(iNextOpponent).GetLogoPath()) Then
                imgOpponent.Image = Bitmap.FromFile(League.GetLogoPath() & TeamList.Item(iNextOpponent).GetLogoPath())
            Else
                imgOpponent.Image = Nothing
            End If

            ' A home game is shown as "vs." and an away game as "@".
            If h = True Then
                labNextGame.Text = "Next Game : " & ConvertShortDate(d) & vbNewLine & "           vs. " & TeamList.Item(iNextOpponent).GetCityName
            Else
                labNextGame.Text = "Next Game : " & ConvertShortDate(d) & vbNewLine & "           @ " & TeamList.Item(iNextOpponent).GetCityName
            End If
        Else
            imgOpponent.Image = Nothing
            labNextGame.Text = "Next Game : none"
        End If

    End Sub
	
	
	Private Sub cmbRankingsLg_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbRankingsLg.SelectedIndexChanged
		CF0A1 = cmbRankingsLg.SelectedValue
		If fraRankings.Visible Then CPUPowerRankings()
    End Sub
	
	Private Sub cmbTransactionsLg_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTransactionsLg.SelectedIndexChanged
		CF0A1 = cmbTransactionsLg.SelectedValue
		If fraTransactions.Visible Then GetTransactions()
    End Sub
	
	''' <summary>
	''' Prepares frmTrades for a computer offer with the two player arrays while the form is still
	''' hidden.
	''' </summary>
	Private Sub TradeVisitor(ByVal HomeArray() As Short, ByVal VisitorArray() As Short)

        frmTrades.Visible = False
        frmTrades.txtWord.Text = "office"
        frmTrades.FormatPage()
        frmTrades.Initialize()
        ' The offer is loaded after FormatPage and Initialize, and SalaryCheck runs after both
        ' arrays are in place, before txtCPUOffer is set to "Y".
        frmTrades.SetupCPUOffer(HomeArray, VisitorArray)
        frmTrades.SalaryCheck()
        frmTrades.txtCPUOffer.Text = "Y"

    End Sub
	
	Private Sub butClosePhone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClosePhone.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		fraPhone.Visible = False
	End Sub
	
	Private Sub AnswerTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AnswerTimer.Tick
		
		iAnswerTicks = iAnswerTicks + 1
		' The dial tone keeps playing until the second tick, when all game sounds stop, the pickup
		' sound plays and the timer turns itself off.
		If iAnswerTicks = 2 Then
			StopGameSounds()
			PlayNonLoopSound(True, "\audio\interface\pickup.wav")
			AnswerTimer.Enabled = False
		End If
		
	End Sub
	
	Private Sub butDial_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butDial.Click
		
		' Dialing does nothing until an entry in the call list is selected.
		If cmbCallList.SelectedIndex >= 0 Then
			' iAnswerTicks is reset so every call waits the same two ticks.
			iAnswerTicks = 0
			PlayNonLoopSound(True, "\audio\interface\tone.wav")
			AnswerTimer.Enabled = True
			DialCall()
		End If
	End Sub
	
	Private Sub CallTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CallTimer.Tick
		
		dcn = dcn + 1
		' On the tenth tick the phone panel closes, the counter resets for the next call, the
		' timer stops and CallLoaded is cleared.
		If dcn = 10 Then
			fraPhone.Visible = False
			dcn = 0
			CallTimer.Enabled = False
			CallLoaded = 0
		End If
		
	End Sub
	
	
End Class
