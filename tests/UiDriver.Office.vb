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
    ' then Continue. With a password the league is multiplayer (behind the demo check): the password
    ' is the commissioner's and the manager's.
    Public Function NewLeague(ByVal sFirst As String, ByVal sLast As String, Optional ByVal iTeam As Short = 0, Optional ByVal sPassword As String = "") As Short
        Dim F = TORMETIX.My.MyProject.Forms
        StartDemo()
        OpenCreation()
        If sPassword <> "" Then
            F.frmCreate.chkMP.Checked = True
            F.frmCreate.txtPassword.Text = sPassword
        End If
        Press(F.frmCreate.butNext)
        WaitFor(Function() F.frmCreate2.Visible)
        Press(F.frmCreate2.butNext)
        WaitFor(Function() F.frmCreate3.Visible)
        With F.frmCreate3
            .txtFirstName.Text = sFirst
            .txtLastName.Text = sLast
            If sPassword <> "" Then .txtPassword.Text = sPassword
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

    ' Continues from frmLoadLeague as sUser ("Commissioner's Office" or a manager's "First Last"),
    ' with his password in a multiplayer league, and waits for the office the top bar opens for him.
    Public Sub ContinueAs(ByVal sUser As String, Optional ByVal sPassword As String = "")
        Dim F = TORMETIX.My.MyProject.Forms
        WaitFor(Function() F.frmLoadLeague.Visible)
        F.frmLoadLeague.txtPassword.Text = sPassword
        LoadUser(sUser)
        If sUser = "Commissioner's Office" Then
            WaitFor(Function() F.frmCommishOffice.Visible)
        Else
            WaitFor(Function() F.frmOffice.Visible)
        End If
    End Sub

    ' Switches the top bar's user list to sUser (a manager's "First Last" or "Commissioner's
    ' Office"), as picking him there does.
    Public Sub SwitchUser(ByVal sUser As String)
        With TORMETIX.My.MyProject.Forms.frmTopBar.cmbUser
            .SelectedIndex = .FindStringExact(sUser)
        End With
        Application.DoEvents()
    End Sub

    ' The office in front of the main window: of the open offices, the one nearest the user.
    Public Function FrontOffice() As Form
        Dim oClient = TORMETIX.My.MyProject.Forms.frmBackground.Controls.OfType(Of MdiClient)().Single()
        For Each oChild As Control In oClient.Controls
            If oChild.Visible AndAlso (oChild.Name = "frmOffice" OrElse oChild.Name = "frmCommishOffice") Then Return oChild
        Next
        Return Nothing
    End Function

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

    ' A local FTP server (Debian's pyftpdlib) on a free port of 127.0.0.1, sharing sFolder with the
    ' user "mp", password "mp"; gives its address. The caller ends it.
    Public Function StartFtpServer(ByVal sFolder As String, ByRef oServer As Process) As String
        Dim oFree As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        oFree.Start()
        Dim iPort As Integer = CType(oFree.LocalEndpoint, Net.IPEndPoint).Port
        oFree.Stop()
        oServer = Process.Start(New ProcessStartInfo("/bin/sh", "-c ""exec /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p " & iPort & " -w -u mp -P mp -d '" & sFolder & "' >/dev/null 2>&1""") With {.UseShellExecute = False})
        WaitFor(Function()
                    Try
                        Using oClient As New Net.Sockets.TcpClient("127.0.0.1", iPort)
                            Return True
                        End Using
                    Catch ex As Net.Sockets.SocketException
                        Return False
                    End Try
                End Function, 20)
        Return "ftp://127.0.0.1:" & iPort & "/"
    End Function

    ' An item chosen from a combo's list as a click on it chooses it: it becomes the selection and the
    ' choice is committed.
    Public Sub Choose(ByVal oCombo As ComboBox, ByVal sItem As String)
        oCombo.SelectedIndex = oCombo.FindStringExact(sItem)
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oCombo, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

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
