Option Strict Off
Option Explicit On

' Steps for Play/Sim: a created league brought onto a season day with its schedule, and the day
' schedule screen opened from the top bar.
Partial Public Class UiDriver

    ' What the message loop threw while the sim steps ran. Under Mono a paint or mouse move can reach a
    ' form the program has just closed (UnloadActiveForms closes the office while Play/Sim's click
    ' runs); an interactive program shows that in a dialog and goes on, the non-interactive runner
    ' would end the application.
    Public ReadOnly SimLoopFaults As New List(Of Exception)
    Private Shared oSimFaultsTo As UiDriver
    Private Sub CatchSimLoopFaults()
        If oSimFaultsTo Is Nothing Then AddHandler Application.ThreadException, Sub(o, e) If oSimFaultsTo IsNot Nothing Then oSimFaultsTo.SimLoopFaults.Add(e.Exception)
        oSimFaultsTo = Me
    End Sub

    ' The loop faults other than a message reaching a closed form.
    Public Function OtherSimLoopFaults() As List(Of Exception)
        Return SimLoopFaults.Where(Function(x) Not TypeOf x Is ObjectDisposedException).ToList()
    End Function

    ' A new league of the default settings, loaded as the commissioner, with the season schedule made
    ' as the day-12 e-mail makes it, then moved to day iDay (134 opens the season).
    Public Sub SeasonLeague(Optional ByVal iDay As Short = 134)
        Dim F = TORMETIX.My.MyProject.Forms
        CatchSimLoopFaults()
        CreateLeague()
        ' What frmLoadLeague's Continue does for the Commissioner's Office.
        TORMETIX.modGlobal.UserLoaded = 0
        TORMETIX.modGlobal.League.TeamLoaded = 0
        F.frmTopBar.LoadUser()
        F.frmTopBar.butPlaySim.Visible = True
        WaitFor(Function() F.frmCommishOffice.Visible)
        TORMETIX.modGlobal.League.GameDate = 12
        Call New TORMETIX.CScheduleMaker().Initialize(False, False)
        TORMETIX.modGlobal.League.GameDate = iDay - 1
        TORMETIX.modGlobal.AdvanceDate(1)
    End Sub

    ' The pause a user makes before the next click: the shown forms finish painting (Mono keeps
    ' repainting a form closed with a paint still pending, and each repaint throws).
    Public Sub Settle()
        For i As Integer = 1 To 25
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ' The Play/Sim button of the top bar: the day schedule of the league's date.
    Public Sub OpenPlaySim()
        Dim F = TORMETIX.My.MyProject.Forms
        Settle()
        Press(F.frmTopBar.butPlaySim)
        WaitFor(Function() F.frmDaySchedule.Visible)
    End Sub

End Class
