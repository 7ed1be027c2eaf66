Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmOffice
	Inherits System.Windows.Forms.Form
	Dim iEmailRow As Short
	Dim dch As Short
	Dim sEmailType As String
	Dim dcm As Short
	Dim bDeleteBlocked As Boolean
	Dim iYouTrade(5) As Short
	Dim iWeTrade(5) As Short
	''' <summary>
	''' Deletes the selected email unless column 3 marks it as still needing an action. In that case
	''' it warns and sets bDeleteBlocked instead. Either way the grid is rebuilt afterwards.
	''' </summary>
	Private Sub EmailDelete()
		''UPGRADE_WARNING: Couldn't resolve default property of object EmailGrid(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If EmailGrid.Item(3, iEmailRow).Value = "Y" Then
			MsgBox("You cannot delete this email until you perform an action!")
			bDeleteBlocked = True
		Else
			Dim dbCoachSave As DAO.Database
			Dim rsEmail As DAO.Recordset
			Dim sCoachFile As String

			'This section deletes the email in question
			sCoachFile = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"
			DAODBEngine_definst.SetOption(62, 15000)
			dbCoachSave = DAODBEngine_definst.OpenDatabase(sCoachFile, True, False, ";pwd=YOUR_DB_PASSWORD")
			' iEmailID is the ID taken from grid column 4. Only the first record this query returns is
			' deleted.
			rsEmail = dbCoachSave.OpenRecordset("SELECT * FROM Emails WHERE ID = " & iEmailID)
			rsEmail.Delete()
			rsEmail.Close()
			System.Runtime.InteropServices.Marshal.ReleaseComObject(rsEmail)
			dbCoachSave.Close()
			System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCoachSave)
		End If

		' No row counts as current until ClearEmail and CheckEmail pick the next email.
		iEmailRow = -1
		'This updates the grid and shows the first email
		ClearEmail()
		' SelectionChanged only opens an email while the grid is visible, so hiding it here keeps
		' EmailGrid_SelectionChanged from calling ReadEmail.
		EmailGrid.Visible = False
		CheckEmail()
	End Sub
	''' <summary>
	''' Shows email iEmailID in the panel, marks it read, and sets the navigation and action buttons for
	''' row iEmailRow.
	''' </summary>
	Private Sub ReadEmail()

		Dim dbCoachSave As DAO.Database
		Dim ded As Short
		Dim rsEmail As DAO.Recordset
		Dim sCoachFile As String
		'This section opens the email in question
		sCoachFile = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"
		DAODBEngine_definst.SetOption(62, 15000)
		dbCoachSave = DAODBEngine_definst.OpenDatabase(sCoachFile, True, False, ";pwd=YOUR_DB_PASSWORD")
		rsEmail = dbCoachSave.OpenRecordset("SELECT * FROM Emails WHERE ID = " & iEmailID)
		labFrom.Text = rsEmail.Fields("From").Value
		labDate.Text = ConvertDate(CShort(rsEmail.Fields("Day").Value))
		ded = rsEmail.Fields("Day").Value
		labSubject.Text = rsEmail.Fields("Subject").Value
		txtEmail.Text = rsEmail.Fields("Message").Value
		dcm = rsEmail.Fields("Player").Value
		sEmailType = rsEmail.Fields("Type").Value
		'These next variable store information about the player
		If sEmailType = "trade offer" Then
			' Slot 0 holds the team ID and slots 1 to 5 the players. iYouTrade and iWeTrade must already
			' have indexes 0 to 5.
			iYouTrade(0) = rsEmail.Fields("TeamID").Value
			iYouTrade(1) = rsEmail.Fields("YouTrade1").Value
			iYouTrade(2) = rsEmail.Fields("YouTrade2").Value
			iYouTrade(3) = rsEmail.Fields("YouTrade3").Value
			iYouTrade(4) = rsEmail.Fields("YouTrade4").Value
			iYouTrade(5) = rsEmail.Fields("YouTrade5").Value
			iWeTrade(0) = rsEmail.Fields("OtherTeamID").Value
			iWeTrade(1) = rsEmail.Fields("WeTrade1").Value
			iWeTrade(2) = rsEmail.Fields("WeTrade2").Value
			iWeTrade(3) = rsEmail.Fields("WeTrade3").Value
			iWeTrade(4) = rsEmail.Fields("WeTrade4").Value
			iWeTrade(5) = rsEmail.Fields("WeTrade5").Value
		Else
			dch = rsEmail.Fields("Player").Value
		End If
		' Read is set to 1 every time the email is opened, even if it was already read.
		rsEmail.Edit()
		rsEmail.Fields("Read").Value = 1
		rsEmail.Update()
		rsEmail.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(rsEmail)
		dbCoachSave.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCoachSave)

		' At row 0 there is nothing before, and at the last row nothing after. With 5 rows, iEmailRow =
		' 4 disables Next.
		If iEmailRow = 0 Then
			butLast.Enabled = False
		Else
			butLast.Enabled = True
		End If
		If iEmailRow = EmailGrid.RowCount - 1 Then
			butNext.Enabled = False
		Else
			butNext.Enabled = True
		End If
		butDelete.Enabled = True
		''UPGRADE_WARNING: Couldn't resolve default property of object EmailGrid(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If EmailGrid.Item(3, iEmailRow).Value = "Y" Then
			If sEmailType = "scheduling" Then
				butEmailAction(1).Text = "default"
				butEmailAction(2).Text = ""
				butEmailAction(3).Text = "import"
				butEmailAction(1).Enabled = True
				butEmailAction(2).Enabled = False
				butEmailAction(3).Enabled = True
			ElseIf sEmailType = "rookies" Then
				butEmailAction(1).Text = "default"
				butEmailAction(2).Text = ""
				butEmailAction(3).Text = "import"
				butEmailAction(1).Enabled = True
				butEmailAction(2).Enabled = False
				butEmailAction(3).Enabled = True
			ElseIf sEmailType = "matchoffer" Then
				butEmailAction(1).Text = "match"
				butEmailAction(2).Text = ""
				butEmailAction(3).Text = "decline"
				butEmailAction(1).Enabled = True
				butEmailAction(2).Enabled = False
				butEmailAction(3).Enabled = True
			ElseIf sEmailType = "ddscbrookies" Then
				butEmailAction(1).Text = "continue"
				butEmailAction(2).Text = ""
				butEmailAction(3).Text = ""
				butEmailAction(1).Enabled = True
				butEmailAction(2).Enabled = False
				butEmailAction(3).Enabled = False
			ElseIf sEmailType = "trade offer" Then
				butEmailAction(1).Text = "view trade"
				butEmailAction(2).Text = ""
				butEmailAction(3).Text = "reject trade"
				butEmailAction(1).Enabled = True
				butEmailAction(2).Enabled = False
				butEmailAction(3).Enabled = True
			ElseIf sEmailType = "rightsheld" Then
				butEmailAction(1).Text = "exercise rights"
				butEmailAction(2).Text = "ignore rights"
				butEmailAction(3).Text = "give up rights"
				butEmailAction(1).Enabled = True
				butEmailAction(2).Enabled = True
				butEmailAction(3).Enabled = True
			ElseIf sEmailType = "media_trade" Then
				butEmailAction(1).Text = "make peace"
				butEmailAction(2).Text = "no comment"
				butEmailAction(3).Text = "rip player"
				butEmailAction(1).Enabled = True
				butEmailAction(2).Enabled = True
				butEmailAction(3).Enabled = True
			ElseIf sEmailType = "media_hot" Then
				butEmailAction(1).Text = "downplay player"
				butEmailAction(2).Text = "no comment"
				butEmailAction(3).Text = "praise player"
				butEmailAction(1).Enabled = True
				butEmailAction(2).Enabled = True
				butEmailAction(3).Enabled = True
			ElseIf sEmailType = "media_cold" Then
				butEmailAction(1).Text = "be encouraging"
				butEmailAction(2).Text = "no comment"
				butEmailAction(3).Text = "be critical"
				butEmailAction(1).Enabled = True
				butEmailAction(2).Enabled = True
				butEmailAction(3).Enabled = True
			ElseIf sEmailType = "media_pt" Then
				butEmailAction(1).Text = "acknowledge"
				butEmailAction(2).Text = "no comment"
				butEmailAction(3).Text = "blast player"
				butEmailAction(1).Enabled = True
				butEmailAction(2).Enabled = True
				butEmailAction(3).Enabled = True
			ElseIf sEmailType = "media_rumor" Then
				butEmailAction(1).Text = "deny"
				butEmailAction(2).Text = "no comment"
				butEmailAction(3).Text = "admit"
				butEmailAction(1).Enabled = True
				butEmailAction(2).Enabled = True
				butEmailAction(3).Enabled = True
			End If
		Else
			butEmailAction(1).Text = " "
			butEmailAction(2).Text = " "
			butEmailAction(3).Text = " "
			butEmailAction(1).Enabled = False
			butEmailAction(2).Enabled = False
			butEmailAction(3).Enabled = False
		End If

	End Sub

	''' <summary>
	''' CShort throws an overflow error if grid column 4 holds an ID above 32767.
	''' </summary>
	Private Sub EmailGrid_CellClick(ByVal e As System.Object, ByVal i As System.Windows.Forms.DataGridViewCellEventArgs) Handles EmailGrid.CellClick
		If fraEmail.Visible And EmailGrid.RowCount > 0 Then
			iEmailRow = CShort(EmailGrid.CurrentRow.Index)
			iEmailID = CShort(EmailGrid.Item(4, iEmailRow).Value)
			ReadEmail()
		End If
	End Sub

	Private Sub EmailGrid_SelectionChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles EmailGrid.SelectionChanged

		' Unlike a cell click, this also requires a visible grid, so changes made while the grid
		' is rebuilt are ignored.
		' Mono raises this while CheckEmail refills the shown grid, before any row is current.
		If fraEmail.Visible And EmailGrid.Visible And EmailGrid.RowCount > 0 And EmailGrid.CurrentRow IsNot Nothing Then
			iEmailRow = CShort(EmailGrid.CurrentRow.Index)
			iEmailID = CShort(EmailGrid.Item(4, iEmailRow).Value)
			ReadEmail()
		End If
	End Sub
End Class
