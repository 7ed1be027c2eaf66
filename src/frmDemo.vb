''' <summary>
''' Demo screen: Return closes it; Webstore opens the store page.
''' </summary>
Public Class frmDemo

    ''' <summary>
    ''' Uses the ANSI entry point, so the string arguments are passed as ANSI text.
    ''' </summary>

    Private Sub frmDemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Position window directly in center of parent window (form)
        'Associates the current window with the background form
        Me.MdiParent = frmBackground

        'Makes the window temporarily invisible until it is properly positioned
        Me.Visible = False

        'Centers the window on the screen
        Me.Left = frmBackground.Left + Int((frmBackground.Width - Me.Width) / 2)
        ' Example: a background 800 wide and this form 553 wide gives Left = background Left +
        ' Int(247 / 2) = +123.
        Me.Top = frmBackground.Top + Int((frmBackground.Height - Me.Height) / 2)
        Me.Visible = True
    End Sub

    Private Sub butReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butReturn.Click

        'Plays error sound effect
        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        'Close Me
        Me.Close()

    End Sub

    Private Sub butWebstore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butWebstore.Click

        'Plays sound effect and opens the webstore
        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Dim i As Integer = 0
        Dim s1 As String = Nothing
        Dim s2 As String = "http://store.eSellerate.net/s.aspx?s=STORE_ID_PLACEHOLDER"
        Dim s3 As String = Nothing
        Dim s4 As String = Nothing
        ' A Nothing operation runs the default verb, which opens the URL in the default browser; 1
        ' shows it normally. The result is ignored.
        Call ShellExecute(i, s1, s2, s3, s4, 1)

    End Sub

End Class
