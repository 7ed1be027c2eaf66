Public Class frmPopup

    Private Sub frmPopup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.MdiParent = frmBackground
        Visible = False
        Visible = True

    End Sub
    Public Sub MoveBar()

        ' Counts past the total drop back to one step short of full.
        If iIncrements > iProgress Then iIncrements = iProgress - 1

        ' Example: 3 of 10 steps gives 78 pixels.
        imgProgressBar.Width = CInt(iIncrements / iProgress * 260)
        PSDoevents()
        Return

    End Sub
End Class
