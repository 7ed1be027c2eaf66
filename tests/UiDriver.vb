Option Strict Off
Option Explicit On

' Runs the program's forms in the tests, as its user would: on one thread for the whole test run (the
' program's forms and state are shared), pumping their messages while waiting, pressing their
' buttons, and answering the message boxes the program shows (as a user clicking OK).
Partial Public Class UiDriver

    Private Shared oThread As Threading.Thread
    Private Shared ReadOnly oJobs As New Concurrent.BlockingCollection(Of Action)
    Private WithEvents oAnswer As Timer
    Public ReadOnly Messages As New List(Of String)
    ' When set, the message boxes are answered with the button of this text (e.g. "No") instead.
    Public Answer As String = ""

    ' Runs a test's steps on the program's thread and hands back what they threw.
    Public Shared Sub Run(ByVal oSteps As Action(Of UiDriver))
        SyncLock oJobs
            If oThread Is Nothing Then
                oThread = New Threading.Thread(Sub()
                                                   For Each oJob As Action In oJobs.GetConsumingEnumerable()
                                                       oJob()
                                                   Next
                                               End Sub)
                oThread.SetApartmentState(Threading.ApartmentState.STA)
                oThread.IsBackground = True
                oThread.Start()
            End If
        End SyncLock
        Dim oError As Exception = Nothing
        Dim oDone As New Threading.ManualResetEventSlim()
        oJobs.Add(Sub()
                      Dim oUI As New UiDriver
                      Try
                          oSteps(oUI)
                      Catch ex As Exception
                          oError = ex
                      Finally
                          oUI.oAnswer.Stop()
                          oDone.Set()
                      End Try
                  End Sub)
        oDone.Wait()
        If oError IsNot Nothing Then Throw New Exception(oError.Message, oError)
    End Sub

    Private Sub New()
        oAnswer = New Timer With {.Interval = 100}
        oAnswer.Start()
    End Sub

    Private Sub oAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles oAnswer.Tick
        For Each oForm As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If oForm.GetType().Name = "MessageBoxForm" Then
                Messages.Add(oForm.Text & ": " & CStr(oForm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(oForm)))
                ' The box's accept button (OK, or Yes) is pressed, so OK/Cancel boxes read OK.
                If Answer <> "" Then
                    oForm.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = Answer).PerformClick()
                ElseIf oForm.AcceptButton IsNot Nothing Then
                    oForm.AcceptButton.PerformClick()
                Else
                    oForm.Close()
                End If
            End If
        Next
    End Sub

    Public Sub WaitFor(ByVal fDone As Func(Of Boolean), Optional ByVal iSeconds As Integer = 60)
        Dim dEnd As Date = Now.AddSeconds(iSeconds)
        Do Until fDone()
            If Now > dEnd Then Throw New TimeoutException("The program did not get there in " & iSeconds & " s. Messages: " & String.Join(" | ", Messages))
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ' A click as the program's mouse handlers see it: the left button goes down and up on the control
    ' (a mouse click's Click carries the mouse's event data, as under Mono and Windows).
    Public Sub Press(ByVal oControl As Control)
        Dim oArgs As New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)
        For Each sEvent As String In New String() {"OnMouseDown", "OnMouseUp", "OnClick"}
            ' A form that closed under the button's press gets no more of the click.
            If oControl.IsDisposed OrElse oControl.FindForm() Is Nothing OrElse oControl.FindForm().IsDisposed OrElse Not oControl.FindForm().Visible Then Exit For
            GetType(Control).GetMethod(sEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oControl, New Object() {oArgs})
        Next
        Application.DoEvents()
    End Sub

    ' A click at the control's centre, where the mouse lands on what is drawn on top: the control
    ' must be the topmost visible one there (not under another control of its form), then it is
    ' pressed.
    Public Sub PressOnTop(ByVal oControl As Control)
        Dim oPoint As Drawing.Point = oControl.PointToScreen(New Drawing.Point(oControl.Width \ 2, oControl.Height \ 2))
        Dim oHit As Control = oControl.FindForm()
        Dim oChild As Control = oHit
        Do Until oChild Is Nothing OrElse oChild Is oControl
            oHit = oChild
            oChild = oHit.GetChildAtPoint(oHit.PointToClient(oPoint), GetChildAtPointSkip.Invisible)
        Loop
        If oChild Is Nothing Then Throw New InvalidOperationException("A click at the centre of " & oControl.Name & " lands on " & oHit.Name)
        Press(oControl)
    End Sub

    ' What the program's start showed before the demo button: the licence panel and the messages.
    Public Shared LicencePanelShown As Boolean
    Public Shared StartMessages As New List(Of String)

    ' The program's start, once: the licence is refused and the demo opens the main menu.
    Public Sub StartDemo()
        Dim F = TORMETIX.My.MyProject.Forms
        If F.frmMainMenu.Visible OrElse F.frmTopBar.Visible Then Exit Sub
        F.frmBackground.Show()
        WaitFor(Function() F.frmSplash.fraLicense.Visible)
        LicencePanelShown = F.frmSplash.fraLicense.Visible And Not TORMETIX.modGlobal.IsDemo
        StartMessages.AddRange(Messages)
        F.frmSplash.butDemo.PerformClick()
        WaitFor(Function() F.frmMainMenu.Visible)
    End Sub

    ' A new league of the default settings, made through the three creation steps from the main menu
    ' (a league already loaded is left first, OpenCreation).
    Public Sub CreateLeague()
        Dim F = TORMETIX.My.MyProject.Forms
        StartDemo()
        OpenCreation()
        Press(F.frmCreate.butNext)
        WaitFor(Function() F.frmCreate2.Visible)
        Press(F.frmCreate2.butNext)
        WaitFor(Function() F.frmCreate3.Visible)
        Press(F.frmCreate3.butNext)
        WaitFor(Function() F.frmLoadLeague.Visible, 600)
    End Sub
End Class
