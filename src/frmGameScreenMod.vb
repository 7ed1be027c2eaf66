''' <summary>
''' On load, hides the form and aligns it to frmBackground's top, offsetting its left edge by the
''' primary screen's width.
''' </summary>
Public Class frmGameScreenMod

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Visible = False 'hide

        ' A width of 1025 or more gives an offset of 1025 pixels; 1024 or less gives only 10.
        If Screen.PrimaryScreen.Bounds.Width > 1024 Then
            Me.Left = frmBackground.Left + 1025
        Else
            Me.Left = frmBackground.Left + 10
        End If

        Me.Top = frmBackground.Top 'set the top of the form
    End Sub

End Class
