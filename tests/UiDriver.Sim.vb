Option Strict Off
Option Explicit On

' Steps for Play/Sim and the season's end: a league on the first day of the season (made once per test
' run the calendar's way and saved; later tests load that save), and the day schedule's sim.
Partial Public Class UiDriver

    ' The saves folder of the league that reached day 134, kept aside for the later tests.
    Private Shared sSeasonSaves As String
    Private Shared sSeasonName As String

    ' A default league, loaded as the commissioner, on day 134 (the season's first day) with its
    ' schedule: the first call takes a new league there through the calendar and saves it; the next
    ' calls load that save through the Load button, as a user would.
    Public Sub SeasonLeague()
        Dim F = TORMETIX.My.MyProject.Forms
        Dim sSaves As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "saves")
        If sSeasonSaves Is Nothing Then
            CreateLeague()
            LoadUser()
            AdvanceTo(134)
            sSeasonName = TORMETIX.modGlobal.League.GetSaveName(0)
            PressAndChooseFile(F.frmTopBar.butSave, SavesPath(sSeasonName & ".pbb"))
            sSeasonSaves = IO.Path.Combine(IO.Path.GetTempPath(), "season-saves-" & Process.GetCurrentProcess().Id)
            CopyFolder(sSaves, sSeasonSaves)
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() IO.Directory.Delete(sSeasonSaves, True)
        Else
            StartDemo()
            If F.frmLoadLeague.Visible Then LoadUser()
            If IO.Directory.Exists(SavesPath(sSeasonName)) Then IO.Directory.Delete(SavesPath(sSeasonName), True)
            CopyFolder(IO.Path.Combine(sSeasonSaves, sSeasonName), SavesPath(sSeasonName))
            IO.File.Copy(IO.Path.Combine(sSeasonSaves, sSeasonName & ".pbb"), SavesPath(sSeasonName & ".pbb"), True)
            If F.frmTopBar.butLoad.Enabled Then
                PressAndChooseFile(F.frmTopBar.butLoad, SavesPath(sSeasonName & ".pbb"))
            Else
                PressAndChooseFile(F.frmMainMenu.butLoad, SavesPath(sSeasonName & ".pbb"))
            End If
            LoadUser()
        End If
    End Sub

    ' The pause a user makes before looking: the shown forms finish painting.
    Public Sub Settle()
        For i As Integer = 1 To 25
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    Private Shared Sub CopyFolder(ByVal sFrom As String, ByVal sTo As String)
        IO.Directory.CreateDirectory(sTo)
        For Each sFile As String In IO.Directory.GetFiles(sFrom)
            IO.File.Copy(sFile, IO.Path.Combine(sTo, IO.Path.GetFileName(sFile)), True)
        Next
        For Each sDir As String In IO.Directory.GetDirectories(sFrom)
            CopyFolder(sDir, IO.Path.Combine(sTo, IO.Path.GetFileName(sDir)))
        Next
    End Sub

    ' The games of a day as (visitor, visitor's score, home, home's score).
    Public Shared Function GamesOf(ByVal iDay As Integer) As List(Of Integer())
        Dim oGames As New List(Of Integer())
        For i As Integer = 1 To TORMETIX.modGlobal.ScheduleList(iDay).Count
            With TORMETIX.modGlobal.ScheduleList(iDay).Item(i)
                oGames.Add(New Integer() {.Visitor, .VisitorScore, .Home, .HomeScore})
            End With
        Next
        Return oGames
    End Function

End Class
