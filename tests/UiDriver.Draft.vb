Option Strict Off
Option Explicit On

' Steps for the drafts: a league made with a human manager (and, as asked, frmCreate2's initial draft),
' loaded as that manager; the drafts reached from the top bar's action button.
Partial Public Class UiDriver

    ' A new league through the three creation steps, with frmCreate2's initial-draft box as given and one
    ' human general manager (Test Manager) of the first team listed in frmCreate3; loaded as that manager.
    Public Sub CreateDraftLeague(ByVal bInitialDraft As Boolean)
        Dim F = TORMETIX.My.MyProject.Forms
        CatchDraftLoopFaults()
        StartDemo()
        ' What an earlier test left open (its league's forms, a draft, frmLoadLeague) is closed, as
        ' frmCreateNew does before a new league.
        TORMETIX.modNavigation.UnloadActiveForms("frmMainMenu")
        If IO.Directory.Exists(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves")) Then IO.Directory.Delete(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves"), True)
        IO.Directory.CreateDirectory(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves"))
        Press(F.frmMainMenu.butCreateNew)
        WaitFor(Function() F.frmCreate.Visible)
        Press(F.frmCreate.butNext)
        WaitFor(Function() F.frmCreate2.Visible)
        F.frmCreate2.chkInitialDraft.Checked = bInitialDraft
        Press(F.frmCreate2.butNext)
        WaitFor(Function() F.frmCreate3.Visible)
        Press(F.frmCreate3.butSave)
        F.frmCreate3.txtFirstName.Text = "Test"
        F.frmCreate3.txtLastName.Text = "Manager"
        ' The first team in the list ("-NONE-" sorts among the names).
        For i As Integer = 0 To F.frmCreate3.cmbTeams.Items.Count - 1
            If F.frmCreate3.cmbTeams.Items(i).Value > 0 Then
                F.frmCreate3.cmbTeams.SelectedIndex = i
                Exit For
            End If
        Next
        F.frmCreate3.chkGM.Checked = True
        Press(F.frmCreate3.butAccept)
        Press(F.frmCreate3.butNext)
        WaitFor(Function() F.frmLoadLeague.Visible, 600)
        F.frmLoadLeague.cmbUsers.SelectedIndex = 0
        Press(F.frmLoadLeague.butContinue)
        WaitFor(Function() F.frmTopBar.butAction.Visible)
    End Sub

    ' Advances the calendar with the top bar's Advance until the given day (days 1 to 9 here; the calendar's
    ' own helper covers the rest of the year). The owner's day-1 call is taken at the office phone (Advance
    ' waits for it), answering its questions with the first reply offered.
    Public Sub AdvanceToDraftDay(ByVal iDay As Integer)
        Dim F = TORMETIX.My.MyProject.Forms
        Do Until TORMETIX.modGlobal.League.GameDate = iDay
            If Not F.frmTopBar.butAdvance.Enabled AndAlso TORMETIX.modGlobal.CallLoaded > 0 Then
                Press(F.frmOffice.butPhone)
                For i As Integer = 1 To 5
                    Dim oReply = F.frmOffice.Controls.Find("lstSelection0", True).FirstOrDefault()
                    If oReply Is Nothing OrElse Not oReply.Enabled OrElse F.frmTopBar.butAdvance.Enabled Then Exit For
                    Press(oReply)
                Next
            End If
            If Not F.frmTopBar.butAdvance.Enabled Then Throw New InvalidOperationException("Advance is disabled on day " & TORMETIX.modGlobal.League.GameDate)
            Press(F.frmTopBar.butAdvance)
        Loop
    End Sub

    ' The rows of a table in the league's working file saves/working.pbb, read through the program's DAO.
    Public Function DraftWorkingRows(ByVal sSql As String) As List(Of Dictionary(Of String, Object))
        Return ReadRows(SavesFile("working.pbb"), sSql, "SeasonID", "PlayerID", "TeamID", "Round", "Pick")
    End Function

    ' What the message loop threw (Application.ThreadException) while these steps ran; with no handler the
    ' non-interactive runner ends the application. Under Mono a message can still reach a form closed
    ' after its MdiParent was set in its Load (the old window of the re-created handle, e.g. frmSplash):
    ' the form is disposed and the message throws ObjectDisposedException.
    Public ReadOnly DraftLoopFaults As New List(Of Exception)
    Private Shared oDraftFaultsTo As UiDriver
    Private Sub CatchDraftLoopFaults()
        If oDraftFaultsTo Is Nothing Then AddHandler Application.ThreadException, Sub(o, e) oDraftFaultsTo.DraftLoopFaults.Add(e.Exception)
        oDraftFaultsTo = Me
    End Sub

    ' The faults other than a message reaching a closed form.
    Public Function DraftOtherLoopFaults() As List(Of Exception)
        Return DraftLoopFaults.Where(Function(x) Not (TypeOf x Is ObjectDisposedException AndAlso x.StackTrace.Contains("Control.WndProc"))).ToList()
    End Function

    ' A click on a grid cell as the program's CellClick handlers see it.
    Public Sub ClickDraftGridCell(ByVal oGrid As DataGridView, ByVal iColumn As Integer, ByVal iRow As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oGrid, New Object() {New DataGridViewCellEventArgs(iColumn, iRow)})
        Application.DoEvents()
    End Sub

    ' The human manager's team.
    Public ReadOnly Property DraftManagerTeam As Short
        Get
            Return TORMETIX.modGlobal.NonPlayerList.Item(TORMETIX.modGlobal.UserLoaded).TeamID
        End Get
    End Property

    ' The day-0 fantasy draft from the top bar's action button: started, one CPU pick, skipped to the
    ' manager's pick, the manager takes the first player listed, the computer finishes; the draft is left
    ' open at its end (Exit Draft not yet pressed). Returns the player the manager took.
    Public Function RunFantasyDraft() As Integer
        Dim F = TORMETIX.My.MyProject.Forms
        Press(F.frmTopBar.butAction)
        WaitFor(Function() F.frmOtherDraft.Visible)
        Dim D = F.frmOtherDraft
        Press(D.butDraftControl)
        Press(D.butCPUPick)
        Press(D.butSkipPick)
        If Not D.butSelectPlayer.Enabled Then Throw New InvalidOperationException("Skip did not stop at the manager's pick: " & D.labCurrPickLabel.Text)
        ClickDraftGridCell(D.DraftGrid, 1, 0)
        Dim iPicked As Integer = CInt(D.txtSelectedPlayer.Text)
        Press(D.butSelectPlayer)
        Press(D.butCPUFinish)
        Return iPicked
    End Function

    ' The player ids on a team's roster (PlayerList TeamID).
    Public Function PlayerIdsOfTeam(ByVal iTeam As Integer) As List(Of Integer)
        Dim oIds As New List(Of Integer)
        For p As Integer = 1 To TORMETIX.modGlobal.PlayerList.Count
            If TORMETIX.modGlobal.PlayerList.Item(p).TeamID = iTeam Then oIds.Add(TORMETIX.modGlobal.PlayerList.Item(p).PlayerID)
        Next
        Return oIds
    End Function
End Class

