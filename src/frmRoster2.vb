' Handles three buttons on the roster form. AI Suggest rebuilds the substitution matrix. Assign
' moves the selected player onto the summer roster or down to the development-league affiliate,
' and logs that move both in memory and in the working save database. Contract shows and stores a
' typed offer amount. The selected player and offer amount live in the shared fields iSelectedPID
' and lngOfferAmount, reached through property wrappers, so other handlers of the form see the
' same values. The autoset flag decides whether assigning a player rebuilds the team's roster
' setup or only patches the depth chart by swapping slots.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmRoster
	Inherits System.Windows.Forms.Form

	Friend WithEvents labContract As System.Windows.Forms.Label
	Friend WithEvents txtContract As System.Windows.Forms.TextBox
	Friend WithEvents fraSignPick As System.Windows.Forms.Panel
	Friend WithEvents butNoSignPick As System.Windows.Forms.Button
	Friend WithEvents butSignPick As System.Windows.Forms.Button
	Friend WithEvents labSignPick As System.Windows.Forms.Label
	Friend WithEvents txtDraftPickYears As System.Windows.Forms.TextBox
	Friend WithEvents picCover As System.Windows.Forms.PictureBox
	Friend WithEvents fraInjuryReport As System.Windows.Forms.Panel
	Friend WithEvents butClose As System.Windows.Forms.Button
	Friend WithEvents labInjuries As System.Windows.Forms.Label
	Friend WithEvents butInjury As System.Windows.Forms.Button
	Friend WithEvents fraHelp As System.Windows.Forms.Panel
	Friend WithEvents imgHelp As System.Windows.Forms.PictureBox
	Friend WithEvents chkRights As System.Windows.Forms.CheckBox

	''' <summary>
	''' Wrapper over iSelectedPID, the player currently picked on the form; butAssign treats a value
	''' of zero or less as no selection and does nothing.
	''' </summary>
	Private Property Player_Renamed As Short
		Get
			Return iSelectedPID
		End Get
		Set(ByVal value As Short)
			iSelectedPID = value
		End Set
	End Property
	''' <summary>
	''' Wrapper over lngOfferAmount, so the amount set by butContract is what other offer code
	''' reads.
	''' </summary>
	Private Property temp_contract As Integer
		Get
			Return lngOfferAmount
		End Get
		Set(ByVal value As Integer)
			lngOfferAmount = value
		End Set
	End Property
	''' <summary>
	''' When False, assigning a player reinitializes the whole roster setup; when True, only the
	''' depth chart entries are swapped by hand.
	''' </summary>
	Private autoset As Boolean
	
	Private Sub butAISuggest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAISuggest.Click
        Dim CRosterSetup As CRosterSetup
        Dim CRosterSummerSetup As New CRosterSummerSetup

        CRosterSetup = New CRosterSetup
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		' Game dates 13 through 26 for a team ID of 32 or less use the summer setup. For example,
		' date 20 with team 5 goes summer, while date 27 or team 33 falls to the regular setup.
		If League.GameDate >= 13 And League.GameDate <= 26 And League.TeamLoaded <= 32 Then
			CRosterSummerSetup.UpdateSubMatrix((League.TeamLoaded))
		Else
			CRosterSetup.UpdateSubMatrix(League.TeamLoaded)
		End If
		' Runs after either setup so the displayed matrix is refreshed from the new data.
		ClearSubMatrix()
	End Sub
	
	Private Sub butAssign_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAssign.Click
		Dim CRosterSetup As CRosterSetup
		Dim CTransaction As New clsTransaction
		Dim CRosterSummerSetup As New CRosterSummerSetup
		Dim rsTransactions As DAO.Recordset
		Dim dbTransactions As DAO.Database
		Dim tstring As String
		Dim PPosition As Short
		Dim PDepthChart As Short
		CRosterSetup = New CRosterSetup
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		tstring = ""
		If Player_Renamed > 0 Then
			' Direct changes happen only outside multiplayer leagues or with no user loaded;
			' multiplayer users get a message instead.
			If League.IsMPLeague = False Or UserLoaded = 0 Then
				' Date 13 is the summer-roster day. Any other date means a move to the affiliate
				' team.
				If League.GameDate = 13 Then
                    Dim not_found As Boolean
                    Dim i As Short
					not_found = True
                    ' Scans the summer roster so the same player is never appended twice.
                    For i = 1 To SummerTeamList.Item((League.TeamLoaded)).NumPlayers
                        If SummerTeamList.Item((League.TeamLoaded)).GetCurrentPlayers((i)) = Player_Renamed Then
                            not_found = False
                        End If
                    Next i
					If not_found Then
                        ' The count is raised first and then used as the slot index, so roster
                        ' slots run from 1 to NumPlayers.
                        SummerTeamList.Item((League.TeamLoaded)).NumPlayers = SummerTeamList.Item((League.TeamLoaded)).NumPlayers + 1
                        SummerTeamList.Item((League.TeamLoaded)).SetCurrentPlayers(Player_Renamed, SummerTeamList.Item((League.TeamLoaded)).NumPlayers)
						If Not autoset Then
							CRosterSummerSetup.Initialize((League.TeamLoaded), False)
						End If
						If fraDepthChart.Visible = True Then
							ShowDepthChart()
						End If
						If fraSubMatrix.Visible = True Then
							ClearSubMatrix()
						End If
					End If
				ElseIf TeamList.Item((TeamList.Item((League.TeamLoaded)).AffilID)).NumPlayers < 15 Then
                    ' Position codes 1 to 5 map to PG, SG, SF, PF and C. Any other code leaves
                    ' only the team and affiliate wording in the text.
                    If PlayerList.Item((Player_Renamed)).Position = 1 Then
                        tstring = "PG " & PlayerList.Item((Player_Renamed)).GetFirstName() & " " & PlayerList.Item((Player_Renamed)).GetLastName()
                    ElseIf PlayerList.Item((Player_Renamed)).Position = 2 Then
                        tstring = "SG " & PlayerList.Item((Player_Renamed)).GetFirstName() & " " & PlayerList.Item((Player_Renamed)).GetLastName()
                    ElseIf PlayerList.Item((Player_Renamed)).Position = 3 Then
                        tstring = "SF " & PlayerList.Item((Player_Renamed)).GetFirstName() & " " & PlayerList.Item((Player_Renamed)).GetLastName()
                    ElseIf PlayerList.Item((Player_Renamed)).Position = 4 Then
                        tstring = "PF " & PlayerList.Item((Player_Renamed)).GetFirstName() & " " & PlayerList.Item((Player_Renamed)).GetLastName()
                    ElseIf PlayerList.Item((Player_Renamed)).Position = 5 Then
                        tstring = "C " & PlayerList.Item((Player_Renamed)).GetFirstName() & " " & PlayerList.Item((Player_Renamed)).GetLastName()
                    End If
                    tstring = TeamList.Item((League.TeamLoaded)).GetTeamName() & " assign " & tstring & " to " & TeamList.Item((TeamList.Item((League.TeamLoaded)).AffilID)).GetCityName() & " of the development league."
					CTransaction.GameDate = League.GameDate
					CTransaction.TeamID = League.TeamLoaded
					CTransaction.Season = League.SeasonID
					CTransaction.SetAction((tstring))
                    TransactionList.Add((CTransaction))
                    CTransaction = Nothing
                    ' Raises the DAO lock limit, then opens the working save exclusively and
                    ' writable to append one row to the Transactions table.
                    DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                    dbTransactions = DAODBEngine_definst.OpenDatabase((My.Application.Info.DirectoryPath & "\saves\" & "working.pbb"), True, False)
                    rsTransactions = dbTransactions.OpenRecordset("Transactions")
                    rsTransactions.AddNew()
                    rsTransactions.Fields("PlayerID").Value = PlayerList.Item((Player_Renamed)).UniqueID
                    rsTransactions.Fields("PlayerName").Value = PlayerList.Item((Player_Renamed)).GetFirstName() & " " & PlayerList.Item((Player_Renamed)).GetLastName()
                    rsTransactions.Fields("Day").Value = League.GameDate
                    rsTransactions.Fields("Season").Value = League.SeasonID
                    rsTransactions.Fields("Transaction").Value = "Assigned to " & TeamList.Item((TeamList.Item((League.TeamLoaded)).AffilID)).GetCityName() & " of the development league (" & ConvertDate(League.GameDate) & ")"
                    rsTransactions.Fields("TeamID").Value = TeamList.Item((League.TeamLoaded)).TeamID
                    rsTransactions.Update()
                    rsTransactions.Close()
                    ' Releases the COM objects right after closing so the save file is not held
                    ' open.
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rsTransactions)
                    dbTransactions.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(dbTransactions)
                    TeamList.Item((TeamList.Item((League.TeamLoaded)).AffilID)).NumPlayers = TeamList.Item((TeamList.Item((League.TeamLoaded)).AffilID)).NumPlayers + 1
                    TeamList.Item((TeamList.Item((League.TeamLoaded)).AffilID)).SetCurrentPlayers(Player_Renamed, TeamList.Item((TeamList.Item((League.TeamLoaded)).AffilID)).NumPlayers)
					' The affiliate's roster setup is rebuilt unless the loaded user runs it: in
					' local mode this is judged by coach slot 1, otherwise by GMID.
					If League.LocalMode Then
						If TeamList.Item((TeamList.Item((League.TeamLoaded)).AffilID)).GetCoachID(1) > 0 Then
							If TeamList.Item((TeamList.Item((League.TeamLoaded)).AffilID)).GetCoachID(1) <> UserLoaded Then
								CRosterSetup.Initialize((TeamList.Item((League.TeamLoaded)).AffilID), False)
							End If
						Else
							CRosterSetup.Initialize((TeamList.Item((League.TeamLoaded)).AffilID), False)
						End If
					ElseIf TeamList.Item((TeamList.Item((League.TeamLoaded)).AffilID)).GMID <> UserLoaded Then 
						CRosterSetup.Initialize((TeamList.Item((League.TeamLoaded)).AffilID), False)
					End If
                    ' The player stays on the parent team's list but is flagged inactive and
                    ' counted in NumInactive.
                    TeamList.Item((League.TeamLoaded)).NumInactive = TeamList.Item((League.TeamLoaded)).NumInactive + 1
                    PlayerList.Item((Player_Renamed)).Inactive = True
					If autoset = False Then
						CRosterSetup.Initialize((League.TeamLoaded), False)
					Else
						' Finds the player's slot among depth chart positions 1 to 12; if listed
						' twice, the last match wins. Zero means the player is not in those slots.
						PDepthChart = 0
                        For PPosition = 1 To 12
                            If TeamList.Item((League.TeamLoaded)).GetDepthChart((PPosition)) = Player_Renamed Then
                                PDepthChart = PPosition
                            End If
                        Next PPosition
						If PDepthChart > 0 Then
                            ' Moves the player into the reserve slots 13 to 15. An empty slot
                            ' takes the player and the old slot is cleared. An active occupant
                            ' swaps places with the player instead, and an inactive occupant is
                            ' skipped. For example, with the player at slot 3 and an active X at
                            ' 13, X goes to 3 and the player to 13. Setting PPosition to 15 makes
                            ' Next end the loop.
                            For PPosition = 13 To 15
                                If TeamList.Item((League.TeamLoaded)).GetDepthChart((PPosition)) = 0 Then
                                    TeamList.Item((League.TeamLoaded)).SetDepthChart((Player_Renamed), (PPosition))
                                    TeamList.Item((League.TeamLoaded)).SetDepthChart(0, (PDepthChart))
                                    PPosition = 15
                                ElseIf PlayerList.Item((TeamList.Item((League.TeamLoaded)).GetDepthChart((PPosition)))).Inactive = False Then 
                                    TeamList.Item((League.TeamLoaded)).SetDepthChart(TeamList.Item((League.TeamLoaded)).GetDepthChart((PPosition)), (PDepthChart))
                                    TeamList.Item((League.TeamLoaded)).SetDepthChart(Player_Renamed, (PPosition))
                                    PPosition = 15
                                End If
                            Next PPosition
                            ' Redrawn only when a swap was attempted.
                            ShowDepthChart()
                        End If
                    End If
                End If
                ShowRosterOption()
            ElseIf League.GameDate = 13 Then 
                MsgBox("To assign this player to your summer roster please email your commissioner")
            ElseIf TeamList.Item((TeamList.Item((League.TeamLoaded)).AffilID)).NumPlayers < 15 Then 
                MsgBox("To send this player to your affiliate please email your commissioner")
            End If
        End If
		
	End Sub

	''' <summary>
	''' Val reads the leading number of the text, so "1500000" shows as $1,500,000. The same parsed
	''' value becomes the stored offer, converted to Integer under Option Strict Off.
	''' </summary>
	Private Sub butContract_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butContract.Click
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
        labContract.Text = "$" & Format((VB.Val(txtContract.Text)), "0,000")
		temp_contract = VB.Val(txtContract.Text)
	End Sub
	
End Class
