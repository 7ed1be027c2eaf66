''' <summary>
''' Shows a small notification inside the background MDI window, then fades it out on each timer
''' tick and closes it. Clicking its link resets DaysToSim to zero. When a user is loaded, the click
''' also opens email in the office view, hiding the day schedule if it is visible.
''' </summary>
Public Class frmEmailPopup

    Private Sub frmEmailPopup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        Me.Opacity = 1
        Timer.Enabled = True
        Me.Left = 750
        Me.Top = 550
    End Sub

    Private Sub Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer.Tick

        ' Opacity starts at 1 and drops 0.05 per tick, so the form closes after about 18 ticks.
        If Me.Opacity > 0.1 Then

            Me.Opacity = Me.Opacity - 0.05

        Else

            Timer.Enabled = False
            Me.Close()

        End If

    End Sub

    Private Sub labLink_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles labLink.Click

        ' This reset happens even when no user is loaded and neither branch runs.
        DaysToSim = 0

        If UserLoaded > 0 And frmDaySchedule.Visible = False Then

            frmTopBar.ShowOffice()
            frmOffice.ShowEmail()

        ElseIf UserLoaded > 0 And frmDaySchedule.Visible = True Then

            frmOffice.ShowEmail()
            frmOffice.Show()
            frmOffice.Visible = True
            frmDaySchedule.Visible = False

        End If

    End Sub

End Class
