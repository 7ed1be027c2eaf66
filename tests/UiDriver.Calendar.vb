Option Strict Off
Option Explicit On

' The calendar and the top bar's league steps, as the user takes them: choosing who to play as in
' frmLoadLeague, and pressing Advance (or the day's action) until the league reaches a day.
Partial Public Class UiDriver

    ' Chooses the user in frmLoadLeague (a manager's name, or "Commissioner's Office") and continues
    ' into the league; ends with the user's office open.
    Public Sub LoadUser(Optional ByVal sUser As String = "Commissioner's Office")
        Dim F = TORMETIX.My.MyProject.Forms
        WaitFor(Function() F.frmLoadLeague.Visible)
        F.frmLoadLeague.cmbUsers.SelectedIndex = F.frmLoadLeague.cmbUsers.FindStringExact(sUser)
        Press(F.frmLoadLeague.butContinue)
        WaitFor(Function() F.frmTopBar.cmbUser.Visible AndAlso Not F.frmLoadLeague.Visible)
    End Sub

    ' Takes the loaded league to calendar day iDay the program's way: Advance on the days it is
    ' open, and on the days that wait for something, the step the day waits for (the college draft
    ' made by the computer, the commissioner's e-mails answered with their default, ...).
    Public Sub AdvanceTo(ByVal iDay As Integer)
        Dim F = TORMETIX.My.MyProject.Forms
        Dim League = TORMETIX.modGlobal.League
        Do While League.GameDate < iDay
            Dim iFrom As Integer = League.GameDate
            If F.frmTopBar.butAdvance.Enabled Then
                Press(F.frmTopBar.butAdvance)
            ElseIf iFrom = 9 Then
                CollegeDraftByComputer()
            ElseIf iFrom = 108 Or iFrom = 0 Then
                OtherDraftByComputer()
            ElseIf iFrom = 12 Or iFrom = 133 Then
                AnswerCommissionerEmail("default")
            ElseIf iFrom >= 14 And iFrom <= 26 Then
                PlaySim("Sim Summer League")
            Else
                Throw New InvalidOperationException("The calendar stops on day " & iFrom & " ('" & F.frmTopBar.butAction.Text & "'). Messages: " & String.Join(" | ", Messages))
            End If
            If League.GameDate = iFrom Then Throw New InvalidOperationException("The calendar did not move from day " & iFrom & ". Messages: " & String.Join(" | ", Messages))
        Loop
    End Sub

    ' Day 9: the top bar's "start draft" opens the college draft; the computer makes every pick and
    ' the draft is left with its exit button, which moves the date on.
    Public Sub CollegeDraftByComputer()
        Dim F = TORMETIX.My.MyProject.Forms
        PressAction()
        WaitFor(Function() F.frmCollegeDraft.Visible)
        Dim oDraft = F.frmCollegeDraft
        Press(oDraft.butDraftControl)
        WaitFor(Function() oDraft.butCPUFinish.Enabled)
        Press(oDraft.butCPUFinish)
        WaitFor(Function() oDraft.butDraftControl.Enabled AndAlso oDraft.butDraftControl.Text = "Exit Draft", 300)
        Press(oDraft.butDraftControl)
        WaitFor(Function() oDraft.IsDisposed OrElse Not oDraft.Visible)
    End Sub

    ' Days 108 (and 0 of a league that starts with a draft): the top bar's "d-league draft" (or
    ' "fantasy draft") opens the draft of frmOtherDraft; the computer makes every pick and the exit
    ' button moves the date on.
    Public Sub OtherDraftByComputer()
        Dim F = TORMETIX.My.MyProject.Forms
        PressAction()
        WaitFor(Function() F.frmOtherDraft.Visible)
        Dim oDraft = F.frmOtherDraft
        Press(oDraft.butDraftControl)
        WaitFor(Function() oDraft.butCPUFinish.Enabled)
        Press(oDraft.butCPUFinish)
        WaitFor(Function() oDraft.butDraftControl.Enabled AndAlso oDraft.butDraftControl.Text = "Exit Draft", 300)
        Press(oDraft.butDraftControl)
        WaitFor(Function() oDraft.IsDisposed OrElse Not oDraft.Visible)
    End Sub

    ' The top bar's action button of the day, which the user can press only while it is enabled.
    Public Sub PressAction()
        Dim F = TORMETIX.My.MyProject.Forms
        If Not F.frmTopBar.butAction.Enabled Then Throw New InvalidOperationException("The action '" & F.frmTopBar.butAction.Text & "' of day " & TORMETIX.modGlobal.League.GameDate & " is not open to this user")
        Press(F.frmTopBar.butAction)
    End Sub

    ' Days 12 and 133: the commissioner's office shows its e-mail, the e-mail waiting for an
    ' action is opened, and its action button with the given text is pressed.
    Public Sub AnswerCommissionerEmail(ByVal sAction As String)
        Dim F = TORMETIX.My.MyProject.Forms
        Press(F.frmTopBar.butOffice)
        Dim oOffice = F.frmCommishOffice
        WaitFor(Function() oOffice.Visible)
        Press(oOffice.butEmail)
        WaitFor(Function() oOffice.fraEmail.Visible)
        Dim oGrid As DataGridView = oOffice.EmailGrid
        Dim iRow As Integer = -1
        For r As Integer = 0 To oGrid.RowCount - 1
            If CStr(oGrid.Item(3, r).Value) = "Y" Then iRow = r : Exit For
        Next
        If iRow < 0 Then Throw New InvalidOperationException("No e-mail waits for an action on day " & TORMETIX.modGlobal.League.GameDate)
        oGrid.CurrentCell = oGrid.Item(1, iRow)
        Dim oButton As Button = Nothing
        For Each oControl As Control In oOffice.fraEmail.Controls
            If oControl.Name.StartsWith("butAction") AndAlso oControl.Text = sAction AndAlso oControl.Enabled Then oButton = oControl
        Next
        If oButton Is Nothing Then Throw New InvalidOperationException("The e-mail '" & CStr(oGrid.Item(1, iRow).Value) & "' offers no '" & sAction & "'")
        Press(oButton)
    End Sub

    ' The top bar's Play/Sim screen simulates with the chosen length ("Sim Day", "Sim Summer League",
    ' "Sim Entire Season", ...).
    Public Sub PlaySim(ByVal sLength As String)
        Dim F = TORMETIX.My.MyProject.Forms
        If Not F.frmDaySchedule.Visible Then Press(F.frmTopBar.butPlaySim)
        Dim oSchedule = F.frmDaySchedule
        WaitFor(Function() oSchedule.Visible)
        Dim oLength As ComboBox = oSchedule.cmbDaysToSim
        oLength.SelectedIndex = oLength.FindStringExact(sLength)
        If oLength.SelectedIndex < 0 Then Throw New InvalidOperationException("Play/Sim offers no '" & sLength & "' on day " & TORMETIX.modGlobal.League.GameDate)
        Press(oSchedule.butPlaySimButton)
    End Sub

    ' Presses a control that opens a file dialog and hands the dialog to oAnswer once bReady finds it
    ' ready and a second has passed since (Mono's dialog hangs if closed while it draws the pictures
    ' of a folder of images).
    Private Sub PressAndAnswerFileDialog(ByVal oControl As Control, ByVal bReady As Func(Of FileDialog, Boolean), ByVal oAnswer As Action(Of FileDialog))
        Dim oTimer As New Timer With {.Interval = 100}
        Dim bAnswered As Boolean = False
        Dim dShown As Date = Date.MaxValue
        AddHandler oTimer.Tick, Sub()
                                    For Each oForm As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                                        Dim oOwner = oForm.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                        If oOwner IsNot Nothing AndAlso TypeOf oOwner.GetValue(oForm) Is FileDialog AndAlso oForm.Visible Then
                                            Dim oDialog As FileDialog = oOwner.GetValue(oForm)
                                            If Not bReady(oDialog) Then Exit Sub
                                            If dShown = Date.MaxValue Then dShown = Now
                                            If Now < dShown.AddSeconds(1) Then Exit Sub
                                            oTimer.Stop()
                                            oAnswer(oDialog)
                                            bAnswered = True
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
        Try
            Press(oControl)
        Finally
            oTimer.Stop()
        End Try
        If Not bAnswered Then Throw New InvalidOperationException(oControl.Name & " showed no file dialog")
    End Sub

    ' Presses a control that opens a file dialog (Save, Load) and answers the dialog with sFile, as
    ' the user typing the name and pressing its Open/Save button. Replacing an existing file is
    ' answered yes.
    Public Sub PressAndChooseFile(ByVal oControl As Control, ByVal sFile As String)
        Dim oFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        PressAndAnswerFileDialog(oControl, Function(oDialog) True,
                                 Sub(oDialog)
                                     If TypeOf oDialog Is SaveFileDialog Then CType(oDialog, SaveFileDialog).OverwritePrompt = False
                                     CType(GetType(FileDialog).GetField("fileNameComboBox", oFlags).GetValue(oDialog), ComboBox).Text = sFile
                                     CType(GetType(FileDialog).GetField("openSaveButton", oFlags).GetValue(oDialog), Button).PerformClick()
                                 End Sub)
    End Sub

    ' Presses a control that opens a file dialog and hands back the names the dialog lists in the
    ' folder it opens on, as the user sees them to pick from; the dialog is then cancelled.
    Public Function PressAndListFiles(ByVal oControl As Control) As List(Of String)
        Dim oNames As List(Of String) = Nothing
        Dim oFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim oView As Func(Of FileDialog, ListView) = Function(oDialog) GetType(FileDialog).GetField("mwfFileView", oFlags).GetValue(oDialog)
        PressAndAnswerFileDialog(oControl, Function(oDialog) oView(oDialog).Items.Count > 0,
                                 Sub(oDialog)
                                     oNames = (From oItem As ListViewItem In oView(oDialog).Items Select oItem.Text).ToList()
                                     CType(GetType(FileDialog).GetField("cancelButton", oFlags).GetValue(oDialog), Button).PerformClick()
                                 End Sub)
        Return oNames
    End Function

    ' PressAndListFiles on a staff photo's Browse button, with a picture (face.jpg) and a text file
    ' (notes.txt) put in the staff photo folder for the time of the press.
    Public Function PressAndListPhotoFiles(ByVal oControl As Control) As List(Of String)
        Dim sFolder As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "graphics", "nonplayers", "fac")
        Dim bMade As Boolean = Not IO.Directory.Exists(sFolder)
        IO.Directory.CreateDirectory(sFolder)
        IO.File.Copy(IO.Path.Combine(sFolder, "..", "default.jpg"), IO.Path.Combine(sFolder, "face.jpg"), True)
        IO.File.WriteAllText(IO.Path.Combine(sFolder, "notes.txt"), "not a picture")
        Try
            Return PressAndListFiles(oControl)
        Finally
            IO.File.Delete(IO.Path.Combine(sFolder, "face.jpg"))
            IO.File.Delete(IO.Path.Combine(sFolder, "notes.txt"))
            If bMade Then IO.Directory.Delete(sFolder)
        End Try
    End Function

    ' The league's save folder, as the program names it (beside the exe).
    Public Shared Function SavesPath(ByVal sName As String) As String
        Return IO.Path.Combine(My.Application.Info.DirectoryPath, "saves", sName)
    End Function

End Class
