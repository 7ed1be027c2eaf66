Public Class frmOptions

    Private Sub frmOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' As an MDI child of frmBackground, the form's Top and Left set below are measured within
        ' that parent's client area.
        ' Mono loads the form again inside the MdiParent set below; that inner Load is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.MdiParent = frmBackground
        ' The image file is read on every load. Image.FromFile throws if the file is missing and
        ' keeps the file locked while the image is in use.
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/options.res")

        ' The action box is tied to StopOnEmail, both here and in its handler. Setting CheckState
        ' can raise CheckedChanged, so each handler below may write back the value it just read.
        If League.StopOnEmail Then
            Me.chkStopOnAction.CheckState = CheckState.Checked
        Else
            Me.chkStopOnAction.CheckState = CheckState.Unchecked
        End If

        If League.StopOnInjury Then
            Me.chkStopOnInjury.CheckState = CheckState.Checked
        Else
            Me.chkStopOnInjury.CheckState = CheckState.Unchecked
        End If

        If League.AutoDepth Then
            Me.chkAutoDepth.CheckState = CheckState.Checked
        Else
            Me.chkAutoDepth.CheckState = CheckState.Unchecked
        End If

        If League.AutoManage Then
            Me.chkAutoManage.CheckState = CheckState.Checked
        Else
            Me.chkAutoManage.CheckState = CheckState.Unchecked
        End If

        If League.AutoOffseason Then
            Me.chkAutoOffseason.CheckState = CheckState.Checked
        Else
            Me.chkAutoOffseason.CheckState = CheckState.Unchecked
        End If

        If League.UseForeign Then
            Me.chkUseForeign.CheckState = CheckState.Checked
        Else
            Me.chkUseForeign.CheckState = CheckState.Unchecked
        End If

        If League.UseHighSchool Then
            Me.chkUseHS.CheckState = CheckState.Checked
        Else
            Me.chkUseHS.CheckState = CheckState.Unchecked
        End If
        ' The designer puts the form at -1000,-1000 with a manual start position. It is moved into
        ' place here, before it first appears.
        Me.Top = 133
        Me.Left = 3
    End Sub

    Private Sub butClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClose.Click
        ' Each box writes to League the moment it changes, so closing has nothing left to save.
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.Close()
    End Sub

    Private Sub chkStopOnInjury_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkStopOnInjury.CheckedChanged
        ' CBool of CheckState gives False for Unchecked (0) and True for Checked (1).
        ' Indeterminate (2) would also give True.
        League.StopOnInjury = CBool(chkStopOnInjury.CheckState)
    End Sub

    Private Sub chkStopOnAction_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkStopOnAction.CheckedChanged
        League.StopOnEmail = CBool(chkStopOnAction.CheckState)
    End Sub

    Private Sub chkAutoDepth_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAutoDepth.CheckedChanged
        League.AutoDepth = CBool(Me.chkAutoDepth.CheckState)
    End Sub

    Private Sub chkAutoManage_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAutoManage.CheckedChanged
        League.AutoManage = CBool(Me.chkAutoManage.CheckState)
    End Sub

    Private Sub chkAutoOffseason_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAutoOffseason.CheckedChanged
        League.AutoOffseason = CBool(Me.chkAutoOffseason.CheckState)
    End Sub

    Private Sub chkUseForeign_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkUseForeign.CheckedChanged
        League.UseForeign = CBool(Me.chkUseForeign.CheckState)
    End Sub

    Private Sub chkUseHS_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkUseHS.CheckedChanged
        League.UseHighSchool = CBool(Me.chkUseHS.CheckState)
    End Sub
End Class
