Public Class frmPopup

    Public Sub New()
        InitializeComponent()
        ' Under Mono, MdiParent set in Load (after the handle exists) re-creates the handle: Load runs again
        ' from inside that line and the old window keeps getting messages after the form is closed. Set
        ' here, before the handle exists, Load's own assignment finds it set.
        MdiParent = frmBackground
    End Sub

    Private Sub frmPopup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.MdiParent = frmBackground
        Visible = False
        Visible = True

    End Sub
    Public Sub MoveBar()

        ' Counts past the total are held at full.
        If iIncrements > iProgress Then iIncrements = iProgress

        ' Example: 3 of 10 steps gives 78 pixels.
        imgProgressBar.Width = CInt(iIncrements / iProgress * 260)
        PSDoevents()
        Return

    End Sub
End Class
