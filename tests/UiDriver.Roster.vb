Option Strict Off
Option Explicit On

' Steps for the roster, trade and player-card screens: a league with a human manager, logged in as him,
' and the roster opened from the top bar.
Partial Public Class UiDriver

    ' A league of the default settings with one human general manager of the given team, made through the
    ' creation steps and the manager editor of the third step; ends logged in as him, in his office.
    Public Sub CreateLeagueWithManager(Optional ByVal iTeam As Short = 1)
        Dim F = TORMETIX.My.MyProject.Forms
        StartDemo()
        If IO.Directory.Exists(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves")) Then IO.Directory.Delete(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves"), True)
        IO.Directory.CreateDirectory(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves"))
        Press(F.frmMainMenu.butCreateNew)
        WaitFor(Function() F.frmCreate.Visible)
        Press(F.frmCreate.butNext)
        WaitFor(Function() F.frmCreate2.Visible)
        Press(F.frmCreate2.butNext)
        WaitFor(Function() F.frmCreate3.Visible)
        With F.frmCreate3
            Press(.butSave)
            .txtFirstName.Text = "Test"
            .txtLastName.Text = "Manager"
            For i As Integer = 0 To .cmbTeams.Items.Count - 1
                If .cmbTeams.Items(i).Value = iTeam Then .cmbTeams.SelectedIndex = i
            Next
            .chkGM.CheckState = CheckState.Checked
            .chkCoach.CheckState = CheckState.Unchecked
            Press(.butAccept)
            Press(.butNext)
        End With
        WaitFor(Function() F.frmLoadLeague.Visible, 600)
        With F.frmLoadLeague
            For i As Integer = 0 To .cmbUsers.Items.Count - 1
                If .cmbUsers.Items(i).Description = "Test Manager" Then .cmbUsers.SelectedIndex = i
            Next
            Press(.butContinue)
        End With
        WaitFor(Function() F.frmOffice.Visible)
    End Sub

    ' The user's roster, opened by the top bar's roster button.
    Public Sub OpenRoster()
        Dim F = TORMETIX.My.MyProject.Forms
        Press(F.frmTopBar.butRoster)
        WaitFor(Function() F.frmRoster.Visible)
    End Sub

End Class
