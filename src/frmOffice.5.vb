Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmOffice
	Inherits System.Windows.Forms.Form
	Dim dcf As Short
	Dim dch As Short
	Dim dcj As String
	Dim dcm As Short
	Dim dcx As Boolean
	Dim dcy(5) As Short
	Dim BF0AA(5) As Short
	''' <summary>
	''' Deletes the selected email unless column 3 marks it as still needing an action. In that case
	''' it warns and sets dcx instead. Either way the grid is rebuilt afterwards.
	''' </summary>
	Private Sub dev()
		''UPGRADE_WARNING: Couldn't resolve default property of object EmailGrid(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If EmailGrid.Item(3, dcf).Value = "Y" Then
			MsgBox("You cannot delete this email until you perform an action!")
			dcx = True
		Else
			Dim dcz As DAO.Database
			Dim dda As DAO.Recordset
			Dim ddb As String

			'This section deletes the email in question
			ddb = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"
			DAODBEngine_definst.SetOption(62, 15000)
			dcz = DAODBEngine_definst.OpenDatabase(ddb, True, False, ";pwd=YOUR_DB_PASSWORD")
			' dcg is the ID taken from grid column 4. Only the first record this query returns is
			' deleted.
			dda = dcz.OpenRecordset("SELECT * FROM Emails WHERE ID = " & dcg)
			dda.Delete()
			dda.Close()
			System.Runtime.InteropServices.Marshal.ReleaseComObject(dda)
			dcz.Close()
			System.Runtime.InteropServices.Marshal.ReleaseComObject(dcz)
		End If

		' No row counts as current until ClearEmail and CheckEmail pick the next email.
		dcf = -1
		'This updates the grid and shows the first email
		ClearEmail()
		' SelectionChanged only opens an email while the grid is visible, so hiding it here keeps
		' dey from calling dew.
		EmailGrid.Visible = False
		CheckEmail()
	End Sub
	''' <summary>
	''' Shows email dcg in the panel, marks it read, and sets the navigation and action buttons for
	''' row dcf.
	''' </summary>
	Private Sub dew()

		Dim dcz As DAO.Database
		Dim ded As Short
		Dim dda As DAO.Recordset
		Dim ddb As String
		'This section opens the email in question
		ddb = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"
		DAODBEngine_definst.SetOption(62, 15000)
		dcz = DAODBEngine_definst.OpenDatabase(ddb, True, False, ";pwd=YOUR_DB_PASSWORD")
		dda = dcz.OpenRecordset("SELECT * FROM Emails WHERE ID = " & dcg)
		labFrom.Text = dda.Fields("From").Value
		labDate.Text = ConvertDate(CShort(dda.Fields("Day").Value))
		ded = dda.Fields("Day").Value
		labSubject.Text = dda.Fields("Subject").Value
		txtEmail.Text = dda.Fields("Message").Value
		dcm = dda.Fields("Player").Value
		dcj = dda.Fields("Type").Value
		'These next variable store information about the player
		If dcj = "trade offer" Then
			' Slot 0 holds the team ID and slots 1 to 5 the players. dcy and BF0AA must already
			' have indexes 0 to 5.
			dcy(0) = dda.Fields("TeamID").Value
			dcy(1) = dda.Fields("YouTrade1").Value
			dcy(2) = dda.Fields("YouTrade2").Value
			dcy(3) = dda.Fields("YouTrade3").Value
			dcy(4) = dda.Fields("YouTrade4").Value
			dcy(5) = dda.Fields("YouTrade5").Value
			BF0AA(0) = dda.Fields("OtherTeamID").Value
			BF0AA(1) = dda.Fields("WeTrade1").Value
			BF0AA(2) = dda.Fields("WeTrade2").Value
			BF0AA(3) = dda.Fields("WeTrade3").Value
			BF0AA(4) = dda.Fields("WeTrade4").Value
			BF0AA(5) = dda.Fields("WeTrade5").Value
		Else
			dch = dda.Fields("Player").Value
		End If
		' Read is set to 1 every time the email is opened, even if it was already read.
		dda.Edit()
		dda.Fields("Read").Value = 1
		dda.Update()
		dda.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(dda)
		dcz.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(dcz)

		' At row 0 there is nothing before, and at the last row nothing after. With 5 rows, dcf =
		' 4 disables Next.
		If dcf = 0 Then
			butLast.Enabled = False
		Else
			butLast.Enabled = True
		End If
		If dcf = EmailGrid.RowCount - 1 Then
			butNext.Enabled = False
		Else
			butNext.Enabled = True
		End If
		butDelete.Enabled = True
		''UPGRADE_WARNING: Couldn't resolve default property of object EmailGrid(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If EmailGrid.Item(3, dcf).Value = "Y" Then
			If dcj = "scheduling" Then
				ddr(1).Text = "default"
				ddr(2).Text = ""
				ddr(3).Text = "import"
				ddr(1).Enabled = True
				ddr(2).Enabled = False
				ddr(3).Enabled = True
			ElseIf dcj = "rookies" Then
				ddr(1).Text = "default"
				ddr(2).Text = ""
				ddr(3).Text = "import"
				ddr(1).Enabled = True
				ddr(2).Enabled = False
				ddr(3).Enabled = True
			ElseIf dcj = "matchoffer" Then
				ddr(1).Text = "match"
				ddr(2).Text = ""
				ddr(3).Text = "decline"
				ddr(1).Enabled = True
				ddr(2).Enabled = False
				ddr(3).Enabled = True
			ElseIf dcj = "ddscbrookies" Then
				ddr(1).Text = "continue"
				ddr(2).Text = ""
				ddr(3).Text = ""
				ddr(1).Enabled = True
				ddr(2).Enabled = False
				ddr(3).Enabled = False
			ElseIf dcj = "trade offer" Then
				ddr(1).Text = "view trade"
				ddr(2).Text = ""
				ddr(3).Text = "reject trade"
				ddr(1).Enabled = True
				ddr(2).Enabled = False
				ddr(3).Enabled = True
			ElseIf dcj = "rightsheld" Then
				ddr(1).Text = "exercise rights"
				ddr(2).Text = "ignore rights"
				ddr(3).Text = "give up rights"
				ddr(1).Enabled = True
				ddr(2).Enabled = True
				ddr(3).Enabled = True
			ElseIf dcj = "media_trade" Then
				ddr(1).Text = "make peace"
				ddr(2).Text = "no comment"
				ddr(3).Text = "rip player"
				ddr(1).Enabled = True
				ddr(2).Enabled = True
				ddr(3).Enabled = True
			ElseIf dcj = "media_hot" Then
				ddr(1).Text = "downplay player"
				ddr(2).Text = "no comment"
				ddr(3).Text = "praise player"
				ddr(1).Enabled = True
				ddr(2).Enabled = True
				ddr(3).Enabled = True
			ElseIf dcj = "media_cold" Then
				ddr(1).Text = "be encouraging"
				ddr(2).Text = "no comment"
				ddr(3).Text = "be critical"
				ddr(1).Enabled = True
				ddr(2).Enabled = True
				ddr(3).Enabled = True
			ElseIf dcj = "media_pt" Then
				ddr(1).Text = "acknowledge"
				ddr(2).Text = "no comment"
				ddr(3).Text = "blast player"
				ddr(1).Enabled = True
				ddr(2).Enabled = True
				ddr(3).Enabled = True
			ElseIf dcj = "media_rumor" Then
				ddr(1).Text = "deny"
				ddr(2).Text = "no comment"
				ddr(3).Text = "admit"
				ddr(1).Enabled = True
				ddr(2).Enabled = True
				ddr(3).Enabled = True
			End If
		Else
			ddr(1).Text = " "
			ddr(2).Text = " "
			ddr(3).Text = " "
			ddr(1).Enabled = False
			ddr(2).Enabled = False
			ddr(3).Enabled = False
		End If

	End Sub

	''' <summary>
	''' CShort throws an overflow error if grid column 4 holds an ID above 32767.
	''' </summary>
	Private Sub dex(ByVal e As System.Object, ByVal i As System.Windows.Forms.DataGridViewCellEventArgs) Handles EmailGrid.CellClick
		If fraEmail.Visible And EmailGrid.RowCount > 0 Then
			dcf = CShort(EmailGrid.CurrentRow.Index)
			dcg = CShort(EmailGrid.Item(4, dcf).Value)
			dew()
		End If
	End Sub

	Private Sub dey(ByVal e As System.Object, ByVal i As System.EventArgs) Handles EmailGrid.SelectionChanged

		' Unlike a cell click, this also requires a visible grid, so changes made while the grid
		' is rebuilt are ignored.
		' Mono raises this while CheckEmail refills the shown grid, before any row is current.
		If fraEmail.Visible And EmailGrid.Visible And EmailGrid.RowCount > 0 And EmailGrid.CurrentRow IsNot Nothing Then
			dcf = CShort(EmailGrid.CurrentRow.Index)
			dcg = CShort(EmailGrid.Item(4, dcf).Value)
			dew()
		End If
	End Sub
End Class
