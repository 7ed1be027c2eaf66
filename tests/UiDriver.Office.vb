Option Strict Off
Option Explicit On

' Steps for the offices: a league with a human manager, made through the creation screens' own
' "add person" controls, the way into the manager's and the commissioner's office, and their
' e-mail.
Partial Public Class UiDriver

    ' A new league of the default settings, made through the three creation steps; ends at
    ' frmLoadLeague. The third step's Next waits for a person: the human GM sFirst sLast is added
    ' through its own controls (Save Player, team iTeam or the first of the pro-league list, Accept);
    ' his team is returned. A league already loaded is left as its user leaves it: the top bar's New,
    ' then Continue.
    Public Function NewLeague(ByVal sFirst As String, ByVal sLast As String, Optional ByVal iTeam As Short = 0) As Short
        Dim F = TORMETIX.My.MyProject.Forms
        StartDemo()
        OpenCreation()
        Press(F.frmCreate.butNext)
        WaitFor(Function() F.frmCreate2.Visible)
        Press(F.frmCreate2.butNext)
        WaitFor(Function() F.frmCreate3.Visible)
        With F.frmCreate3
            .txtFirstName.Text = sFirst
            .txtLastName.Text = sLast
            Press(.butSave)
            ' The team list is sorted by name with "-NONE-" (value 0) among the teams.
            .cmbTeams.SelectedIndex = 0
            If .cmbTeams.SelectedValue = 0 Then .cmbTeams.SelectedIndex = 1
            If iTeam > 0 Then .cmbTeams.SelectedValue = iTeam
            iTeam = .cmbTeams.SelectedValue
            .chkGM.Checked = True
            .chkCoach.Checked = False
            Press(.butAccept)
            Assert.True(.butNext.Enabled)
            Press(.butNext)
        End With
        WaitFor(Function() F.frmLoadLeague.Visible, 600)
        Return iTeam
    End Function

    ' NewLeague with the human GM "Pat Office".
    Public Function CreateLeagueWithManager() As Short
        Return NewLeague("Pat", "Office")
    End Function

    ' Continues from frmLoadLeague as sUser ("Commissioner's Office" or a manager's "First Last")
    ' and waits for the office the top bar opens for him.
    Public Sub ContinueAs(ByVal sUser As String)
        Dim F = TORMETIX.My.MyProject.Forms
        LoadUser(sUser)
        If sUser = "Commissioner's Office" Then
            WaitFor(Function() F.frmCommishOffice.Visible)
        Else
            WaitFor(Function() F.frmOffice.Visible)
        End If
    End Sub

    ' Opens the e-mail of the user's office with its Email button and opens the message with
    ' this subject as a click on its row does. Returns the row.
    Public Function OpenEmail(ByVal sSubject As String) As Integer
        If TORMETIX.modGlobal.UserLoaded > 0 Then
            Press(TORMETIX.My.MyProject.Forms.frmOffice.butEmail)
        Else
            Press(TORMETIX.My.MyProject.Forms.frmCommishOffice.butEmail)
        End If
        Return SelectEmail(sSubject)
    End Function

    ' Selects the row with this subject in the open e-mail panel (the grid opens it).
    Public Function SelectEmail(ByVal sSubject As String) As Integer
        Dim oGrid As DataGridView = EmailGrid()
        For r As Integer = 0 To oGrid.RowCount - 1
            If CStr(oGrid.Item(1, r).Value) = sSubject Then
                oGrid.CurrentCell = oGrid.Item(0, r)
                Application.DoEvents()
                Return r
            End If
        Next
        Throw New Exception("No e-mail """ & sSubject & """ in the grid")
    End Function

    Public Function EmailGrid() As DataGridView
        If TORMETIX.modGlobal.UserLoaded > 0 Then Return TORMETIX.My.MyProject.Forms.frmOffice.EmailGrid
        Return TORMETIX.My.MyProject.Forms.frmCommishOffice.EmailGrid
    End Function

    ' The subjects listed in the open e-mail panel.
    Public Function EmailSubjects() As List(Of String)
        Dim oGrid As DataGridView = EmailGrid()
        Dim oList As New List(Of String)
        If Not oGrid.Visible Then Return oList
        For r As Integer = 0 To oGrid.RowCount - 1
            oList.Add(CStr(oGrid.Item(1, r).Value))
        Next
        Return oList
    End Function

    ' A working file of the saves folder ("commish.coa", "Pat_Office.coa", "working.pbb").
    Public Shared Function SavesFile(ByVal sName As String) As String
        Return IO.Path.Combine(My.Application.Info.DirectoryPath, "saves", sName)
    End Function

    ' Fields of the rows a query gives in one of the program's databases, read with the program's
    ' DAO engine.
    Public Shared Function ReadRows(ByVal sFile As String, ByVal sSql As String, ByVal ParamArray sFields() As String) As List(Of Dictionary(Of String, Object))
        Dim oRows As New List(Of Dictionary(Of String, Object))
        Dim oDb = TORMETIX.modGlobal.DAODBEngine_definst.OpenDatabase(sFile, True, True)
        Dim oRs = oDb.OpenRecordset(sSql)
        Do Until oRs.EOF
            Dim oRow As New Dictionary(Of String, Object)
            For Each sField As String In sFields
                oRow(sField) = oRs.Fields(sField).Value
            Next
            oRows.Add(oRow)
            oRs.MoveNext()
        Loop
        oRs.Close()
        oDb.Close()
        Return oRows
    End Function

    ' The e-mails with this subject in a .coa file of the saves folder (Read, ActionTaken, ID).
    Public Shared Function CoaEmails(ByVal sCoa As String, ByVal sSubject As String) As List(Of Dictionary(Of String, Object))
        Return ReadRows(SavesFile(sCoa), "SELECT * FROM Emails", "Subject", "Read", "ActionTaken", "ID").Where(Function(r) CStr(r("Subject")) = sSubject).ToList()
    End Function

End Class
