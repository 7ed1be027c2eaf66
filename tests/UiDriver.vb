Option Strict Off
Option Explicit On

' Runs the program's forms in the test: pumps their messages while waiting, and answers the message
' boxes the program shows (as a user clicking OK).
Public Class UiDriver
    Implements IDisposable

    Private WithEvents oAnswer As New Timer With {.Interval = 100}
    Public ReadOnly Messages As New List(Of String)

    Public Sub New()
        oAnswer.Start()
    End Sub

    Private Sub oAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles oAnswer.Tick
        For Each oForm As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If oForm.GetType().Name = "MessageBoxForm" Then
                Messages.Add(oForm.Text)
                oForm.Close()
            End If
        Next
    End Sub

    Public Sub WaitFor(ByVal fDone As Func(Of Boolean), Optional ByVal iSeconds As Integer = 60)
        Dim dEnd As Date = Now.AddSeconds(iSeconds)
        Do Until fDone()
            If Now > dEnd Then Throw New TimeoutException("The program did not get there in " & iSeconds & " s.")
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        oAnswer.Stop()
    End Sub
End Class
