''' <summary>
''' Shows a ticker strip inside the frmBackground MDI parent and cycles through four parallel ticker
''' lists, one entry per timer tick. Load resets the shared TickerIndex and blanks the labels, and
''' each tick displays the current entry before advancing.
''' </summary>
Public Class frmPowerBar
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TickerIndex = 1
        labDay.Text = " "
        labGame.Text = " "
        labHighVisitor.Text = " "
        labHighHome.Text = " "
        Me.MdiParent = frmBackground


        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/ticker.res")

        Me.Left = 3

        Me.Top = 724

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        labDay.Text = TickerList1(TickerIndex)
        labGame.Text = TickerList2(TickerIndex)
        labHighVisitor.Text = TickerList3(TickerIndex)
        labHighHome.Text = TickerList4(TickerIndex)

        ' Lists are read from index 1, and the index wraps after TickerCount or 350 entries,
        ' whichever comes first; with TickerCount 3 the ticker shows entries 1, 2, 3, 1.
        If TickerIndex >= TickerCount Or TickerIndex >= 350 Then
            TickerIndex = 1
        Else
            TickerIndex += 1
        End If

    End Sub

End Class
