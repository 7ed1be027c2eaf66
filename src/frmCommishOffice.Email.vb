' Runs the commissioner office's in-game email screen and a few league option controls. CheckEmail
' fills emailTable from the Emails table in saves\commish.coa, keeping the loaded user's rows
' newest first, and sets bold fonts and the unread count. Selecting a row, or pressing Next or
' Last, sets emailIndex and emailID, then LoadEmail shows that message, marks it read and labels
' the three action buttons. EmailAction_Click acts on the button label LoadEmail chose and then
' sets ActionTaken. DeleteEmail removes a row and calls CheckEmail again, hiding the grid first so
' the selection handler stays idle during the reload.
Option Strict Off
Option Explicit On

Imports DAO

Partial Public Class frmCommishOffice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used as a re-entry guard between the two rating check boxes. "hundred" is a transient marker
    ''' set just before one handler unchecks the other box, so the other handler resets it to "ten"
    ''' and exits without acting.
    ''' </summary>
    Private ratingScale As String
    ''' <summary>
    ''' Zero-based grid row of the email on show. DeleteEmail sets it to -1 until a row is selected
    ''' again.
    ''' </summary>
    Private emailIndex As Short
    ''' <summary>
    ''' The Emails.ID of the shown email, read from grid column 4; every update and delete query
    ''' selects by it.
    ''' </summary>
    Private emailID As Short
    Private emailPlayer As Short
    ''' <summary>
    ''' Player taken from a matchoffer or rightsheld email by LoadEmail, and used by the rights
    ''' actions in EmailAction_Click.
    ''' </summary>
    Private matchPlayer As Short
    ''' <summary>
    ''' Only slots 1 to 3 are read or written here; their Text values are the commands
    ''' EmailAction_Click dispatches on.
    ''' </summary>
    Private actionButtons As Button()
    ''' <summary>
    ''' Created once and cleared, not replaced, on each CheckEmail call.
    ''' </summary>
    Private emailTable As DataTable = New DataTable

    ''' <summary>
    ''' Keeps the two GM boxes from naming the same team. Index 0 is treated as no choice, and when
    ''' both match, the other box is reset to 0.
    ''' </summary>
    Private Sub cmbTeam1GM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTeam1GM.SelectedIndexChanged
        If cmbTeam1GM.SelectedIndex > 0 And cmbTeam2GM.SelectedIndex > 0 Then
            If cmbTeam1GM.SelectedValue = cmbTeam2GM.SelectedValue Then cmbTeam2GM.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmbTeam2GM_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTeam2GM.SelectedIndexChanged
        If cmbTeam1GM.SelectedIndex > 0 And cmbTeam2GM.SelectedIndex > 0 Then
            If cmbTeam1GM.SelectedValue = cmbTeam2GM.SelectedValue Then cmbTeam1GM.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Reads every team from 1 to NumTeams, then the fixed index ranges 33-48 and, unless
    ''' IgnoreForeign is set, 49-120, whatever NumTeams is.
    ''' </summary>
    Private Sub butTeams_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTeams.Click
        Dim i As Short

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        For i = 1 To League.NumTeams
            ReadMPBinary(TeamList.Item(i).TeamID)
        Next i

        For i = 33 To 48
            ReadMPBinary(TeamList.Item(i).TeamID)
        Next i

        If League.IgnoreForeign = False Then
            For i = 49 To 120
                ReadMPBinary(TeamList.Item(i).TeamID)
            Next i
        End If

        MsgBox("Team files have been imported")
    End Sub

    ''' <summary>
    ''' Any non-numeric text, empty text included, is replaced at once by the default figure, so
    ''' later reads of the box always get a number.
    ''' </summary>
    Private Sub txtSalCap_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalCap.TextChanged
        If (IsNumeric(txtSalCap.Text) = False) Then txtSalCap.Text = "58680000"
    End Sub

    Private Sub txtLuxuryCap_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLuxuryCap.TextChanged
        If (IsNumeric(txtLuxuryCap.Text) = False) Then txtLuxuryCap.Text = "71150000"
    End Sub

    ''' <summary>
    ''' Checking the box turns all four trade rules on, and unchecking turns all four off; they are
    ''' never set separately here.
    ''' </summary>
    Private Sub chkNoTradeRestriction_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoTradeRestriction.CheckedChanged
        If chkNoTradeRestriction.Checked = False Then
            League.ConsecutivePicksRule = False
            League.ThirtyDayRule = False
            League.SixtyDayRule = False
            League.NinetyDayRule = False
        Else
            League.ConsecutivePicksRule = True
            League.ThirtyDayRule = True
            League.SixtyDayRule = True
            League.NinetyDayRule = True
        End If
    End Sub

    Private Sub chkAllowHS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAllowHS.CheckedChanged
        If chkAllowHS.Checked = True Then
            League.UseHighSchool = True
        Else
            League.UseHighSchool = False
        End If
    End Sub

    Private Sub chkNoForeign_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoForeign.CheckedChanged
        If chkNoForeign.Checked = True Then
            League.UseForeign = False
        Else
            League.UseForeign = True
        End If
    End Sub

    Private Sub chkAllowFire_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAllowFire.CheckedChanged
        If chkAllowFire.Checked = True Then
            League.CanBeFired = True
        Else
            League.CanBeFired = False
        End If
    End Sub

    ''' <summary>
    ''' Makes the 10 and 100 boxes act as a pair that can't both be unchecked. Trace: with
    ''' ratingScale "ten" and both boxes checked, the handler sets "hundred", then unchecks 100. The
    ''' 100 handler sees "hundred", resets to "ten" and exits, and control returns here to set
    ''' DisplayMode 0.
    ''' </summary>
    Private Sub chkRatings10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRatings10.CheckedChanged
        If ratingScale = "hundred" Then
            ratingScale = "ten"
            Exit Sub
        Else
            If ratingScale = "ten" And chkRatings10.Checked = True Then
                ratingScale = "hundred"
                If chkRatings100.Checked = False Then
                    ratingScale = "ten"
                Else
                    chkRatings100.Checked = False
                End If
            Else
                ' Unchecking the active box by hand re-checks it. This raises the handler again,
                ' which finds the other box off, keeps "ten", and sets DisplayMode 0 once more.
                If ratingScale = "ten" And chkRatings10.Checked = False Then
                    chkRatings10.Checked = True
                End If
            End If
        End If

        If chkRatings10.Checked = True Then
            League.DisplayMode = 0
        End If
    End Sub

    ''' <summary>
    ''' Mirror image of the 10-point handler: the same guard value is used, and the outcome is
    ''' DisplayMode 1.
    ''' </summary>
    Private Sub chkRatings100_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRatings100.CheckedChanged
        If ratingScale = "ten" And chkRatings100.Checked = True Then
            ratingScale = "hundred"
            If chkRatings10.Checked = False Then
                ratingScale = "ten"
            Else
                chkRatings10.Checked = False
            End If
        Else
            If ratingScale = "ten" And chkRatings100.Checked = False Then
                chkRatings100.Checked = True
            Else
                If ratingScale = "hundred" Then
                    ratingScale = "ten"
                    Exit Sub
                End If
            End If
        End If

        If chkRatings100.Checked = True Then
            League.DisplayMode = 1
        End If
    End Sub

    Private Sub butEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butEmail.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ShowEmail()
    End Sub

    ''' <summary>
    ''' Rebuilds the email list for UserLoaded. Rows for other users are skipped, and i counts only
    ''' the rows that were added.
    ''' </summary>
    Public Sub CheckEmail()
        Dim i As Short
        Dim z As Short
        Dim WorkOut As DAO.Database
        Dim rs As DAO.Recordset
        Dim text2 As String
        Dim path As String = My.Application.Info.DirectoryPath & "\saves\commish.coa"

        ' If no shared commish.coa exists in the saves root yet, it is copied up from the current
        ' league's save folder.
        If fileExists(path) = False Then
            Dim a As String
            Dim origdir As String

            origdir = My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\"

            a = Dir(origdir & "commish.coa")
            FileCopy(origdir & a, My.Application.Info.DirectoryPath & "\saves\" & a)
        End If

        emailTable.Clear()

        ' DAO OpenDatabase with Options True and ReadOnly True opens the file exclusively and
        ' read-only, because only reads are done here.
        WorkOut = DAODBEngine_definst.OpenDatabase(path, True, True, ";pwd=DATABASE_PASSWORD")
        rs = WorkOut.OpenRecordset("SELECT * FROM Emails ORDER BY Day DESC", , ,)

        i = 0
        z = 0
        Do While rs.EOF = False
            If rs.Fields.Item("UserID").Value = UserLoaded Then
                i += 1

                ' "Y" marks an email whose action is still due. That needs ActionNeeded 1,
                ' ActionTaken 0, and the game date on the email's day or the next. A matchoffer
                ' stays due up to three days later. Example: Day 50 is still due on GameDate 51
                ' for any type, but on 53 only for a matchoffer.
                If rs.Fields.Item("ActionNeeded").Value = 1 And rs.Fields.Item("ActionTaken").Value = 0 And (League.GameDate = rs.Fields.Item("Day").Value Or (League.GameDate = rs.Fields.Item("Day").Value + 1) Or (League.GameDate <= rs.Fields.Item("Day").Value + 3 And rs.Fields.Item("Type").Value = "matchoffer")) Then
                    text2 = "Y"
                Else
                    text2 = " "
                End If

                ' The row values are date, subject, sender, flag and ID; the rest of the class
                ' reads the flag at grid column 3 and the ID at column 4.
                emailTable.Rows.Add(ConvertDate(CShort(rs.Fields("Day").Value)), rs.Fields("Subject").Value, rs.Fields("From").Value, text2, rs.Fields("ID").Value)


                If rs.Fields.Item("Read").Value = 0 Then
                    ' i - 1 is the zero-based position of the email just added, so unread emails
                    ' are shown bold and counted in z.
                    EmailGrid.Rows(i - 1).DefaultCellStyle.Font = New Font(EmailGrid.Font, FontStyle.Bold)
                    z += 1
                Else
                    EmailGrid.Rows(i - 1).DefaultCellStyle.Font = New Font(EmailGrid.Font, FontStyle.Regular)
                End If
            End If

            rs.MoveNext()
        Loop

        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

        WorkOut.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(WorkOut)

        If z > 0 Then
            labNewEmail.Text = CStr(z)
        Else
            labNewEmail.Text = CStr(0)
        End If

        ' ShowEmail clears this flag before refreshing, and each completed CheckEmail sets it
        ' again.
        EmailSoundPlay = True

        ' With no emails for this user, the grid is hidden and disabled so no selection can load a
        ' missing row.
        If i = 0 Then
            EmailGrid.Enabled = False
            EmailGrid.Visible = False
            butDelete.Enabled = False
        Else
            EmailGrid.Visible = True
            EmailGrid.Enabled = True
        End If

        EmailGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        EmailGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
    End Sub

    ''' <summary>
    ''' Resets the reading pane before the list is refilled, so no earlier email's text or buttons
    ''' stay on screen.
    ''' </summary>
    Private Sub ShowEmail()
        ClearEmail()
        EmailSoundPlay = False
        CheckEmail()
        fraEmail.Visible = True
    End Sub

    Private Sub ClearEmail()
        txtEmail.Text = ""
        labFrom.Text = ""
        labSubject.Text = ""
        labDate.Text = ""
        Dim i As Integer

        For i = 1 To 3
            actionButtons(i).Text = ""
            actionButtons(i).Enabled = False
        Next i

        butLast.Enabled = False
        butNext.Enabled = False

        butDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Finds the clicked button by comparing its Name with the sender's name (late-bound, which
    ''' Option Strict Off allows). It then disables all three buttons so the action can't run twice.
    ''' The branch is picked by League.GameDate, and within it by the button's label.
    ''' </summary>
    Friend Sub EmailAction_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim itemp As Short
        Dim clicked As Short
        Dim mg As CScheduleMaker = New CScheduleMaker
        Dim dc As CRookieGen = New CRookieGen
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Dim import As Boolean
        For itemp = 1 To 3
            ' Each button is disabled as the loop passes it, whether or not it was the one
            ' clicked.
            If actionButtons(itemp).Name = sender.name Then
                clicked = itemp
            End If
            actionButtons(itemp).Enabled = False
        Next itemp
        fraEmail.Visible = False

        If League.GameDate = 12 Then
            If actionButtons(clicked).Text = "default" Then
                mg.Initialize(False, False)
                import = True
            ElseIf actionButtons(clicked).Text = "import" Then
                If fileExists(My.Application.Info.DirectoryPath & "\imports\schedule.mdb") = True Then
                    mg.Initialize(True, False)
                    import = True
                Else
                    MsgBox("The schedule.mdb file is missing from the imports folder!")
                End If
            End If
        ElseIf League.GameDate = 133 Then
            If actionButtons(clicked).Text = "default" Then
                dc.Initialize(False)
                import = True
            ElseIf actionButtons(clicked).Text = "import" Then
                ' The import file is looked for in the current league's save folder, not in the
                ' imports folder used for the schedule.
                If fileExists(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DraftPool.rkf") = True Then
                    dc.Initialize(True)
                    import = True
                Else
                    MsgBox("The draftpool.rkf file is missing from your league folder!")
                End If
            ElseIf actionButtons(clicked).Text = "continue" Then
                dc.InitDDSCB()
                import = True
            End If
        Else
            ' These labels are only set by LoadEmail for rightsheld emails, so matchPlayer holds
            ' that email's player here.
            If actionButtons(clicked).Text = "exercise rights" Then
                ExerciseDraftRights(matchPlayer)
                import = True
            ElseIf actionButtons(clicked).Text = "ignore rights" Then
                'do nothing
            ElseIf actionButtons(clicked).Text = "give up rights" Then
                PlayerList.Item(matchPlayer).RightsHeld = 0
                import = True
            End If

        End If

        ' ActionTaken is written only when the chosen action was actually carried out. If
        ' the import file is missing, the email stays flagged, so it can be tried again.
        If import = True Then
            Dim path As String = My.Application.Info.DirectoryPath & "\saves\commish.coa"
            Dim WorkOut As DAO.Database
            ' Opened with write access, not read-only, because ActionTaken is updated; the record
            ' is chosen by emailID, the email last loaded.
            DAODBEngine_definst.SetOption(62, 15000)
            WorkOut = DAODBEngine_definst.OpenDatabase(path, True, False, ";pwd=DATABASE_PASSWORD")
            Dim rs As DAO.Recordset = WorkOut.OpenRecordset("SELECT * FROM Emails WHERE ID = " & CStr(emailID), , ,)
            rs.Edit()
            rs.Fields("ActionTaken").Value = 1
            rs.Update(1, False)
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

            WorkOut.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(WorkOut)
        End If
    End Sub

    ''' <summary>
    ''' LoadEmail enables this button only when emailIndex is below the last row, so the increment
    ''' stays in range. For example, with 5 rows, index 4 disables Next.
    ''' </summary>
    Private Sub butNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butNext.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        emailIndex += 1
        emailID = CShort(EmailGrid.Item(4, emailIndex).Value)
        LoadEmail()
    End Sub

    ''' <summary>
    ''' Enabled by LoadEmail only when emailIndex is above 0.
    ''' </summary>
    Private Sub butLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butLast.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        emailIndex -= 1
        emailID = CShort(EmailGrid.Item(4, emailIndex).Value)
        LoadEmail()
    End Sub

    Private Sub butDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butDelete.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        emailID = CShort(EmailGrid.Item(4, emailIndex).Value)

        ' And binds tighter than Or, so an enabled first button blocks deletion only if its label
        ' is not "View Report", while an enabled second or third button always blocks it.
        If actionButtons(1).Enabled = True And actionButtons(1).Text <> "View Report" Or actionButtons(2).Enabled = True Or actionButtons(3).Enabled = True Then
            MsgBox("You cannot delete this email until you perform an action!")
            Exit Sub
        End If

        DeleteEmail()
    End Sub

    ''' <summary>
    ''' The grid's flag column gives a second check, so an email whose action is still due is kept
    ''' even when its buttons are off.
    ''' </summary>
    Private Sub DeleteEmail()
        If EmailGrid.Item(3, emailIndex).Value = "Y" Then
            MsgBox("You cannot delete this email until you perform an action!")
        Else
            Dim path As String = My.Application.Info.DirectoryPath & "\saves\commish.coa"
            Dim WorkOut As DAO.Database
            DAODBEngine_definst.SetOption(62, 15000)
            WorkOut = DAODBEngine_definst.OpenDatabase(path, True, False, ";pwd=DATABASE_PASSWORD")
            Dim rs As DAO.Recordset = WorkOut.OpenRecordset("SELECT * FROM Emails WHERE ID = " & CStr(emailID), , ,)
            rs.Delete()
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

            WorkOut.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(WorkOut)
        End If

        ' The list is always refreshed, even when deletion was refused. The grid is hidden first
        ' because EmailGrid_SelectionChanged ignores events while it is hidden, and CheckEmail
        ' shows it again if rows remain.
        emailIndex = -1
        ClearEmail()
        EmailGrid.Visible = False
        CheckEmail()
    End Sub

    ''' <summary>
    ''' Needs emailIndex and emailID to refer to the same row. Reads the email by ID, shows its
    ''' fields, marks it read, and then sets the navigation and action buttons from the row's
    ''' position and flag.
    ''' </summary>
    Private Sub LoadEmail()
        Dim i As Short
        Dim WorkOut As DAO.Database
        Dim rs As DAO.Recordset
        Dim text As String
        Dim teamid(5) As Short
        Dim teamid2(5) As Short
        Dim path As String

        path = My.Application.Info.DirectoryPath & "\saves\commish.coa"
        DAODBEngine_definst.SetOption(62, 15000)
        WorkOut = DAODBEngine_definst.OpenDatabase(path, True, False, ";pwd=DATABASE_PASSWORD")
        rs = WorkOut.OpenRecordset("SELECT * FROM Emails WHERE ID = " & CStr(emailID), , ,)

        labFrom.Text = CStr(rs.Fields("From").Value)
        labDate.Text = ConvertDate(CShort(rs.Fields("Day").Value))
        i = CShort(rs.Fields("Day").Value)
        labSubject.Text = CStr(rs.Fields("Subject").Value)
        txtEmail.Text = CStr(rs.Fields("Message").Value)

        emailPlayer = CShort(rs.Fields("Player").Value)
        text = CStr(rs.Fields("Type").Value)

        ' The two team sides and their five trade slots are copied into local arrays.
        If text = "trade offer" Then
            teamid(0) = CShort(rs.Fields("TeamID").Value)
            teamid(1) = CShort(rs.Fields("YouTrade1").Value)
            teamid(2) = CShort(rs.Fields("YouTrade2").Value)
            teamid(3) = CShort(rs.Fields("YouTrade3").Value)
            teamid(4) = CShort(rs.Fields("YouTrade4").Value)
            teamid(5) = CShort(rs.Fields("YouTrade5").Value)
            teamid2(0) = CShort(rs.Fields("OtherTeamID").Value)
            teamid2(1) = CShort(rs.Fields("WeTrade1").Value)
            teamid2(2) = CShort(rs.Fields("WeTrade2").Value)
            teamid2(3) = CShort(rs.Fields("WeTrade3").Value)
            teamid2(4) = CShort(rs.Fields("WeTrade4").Value)
            teamid2(5) = CShort(rs.Fields("WeTrade5").Value)

        ElseIf text = "matchoffer" Then
            ' A matchoffer only records the player; its buttons are blanked further down because
            ' its type falls into the generic branch.
            matchPlayer = CShort(rs.Fields("Player").Value)
        ElseIf text = "rightsheld" Then
            matchPlayer = CShort(rs.Fields("Player").Value)
            ' Set before the flag test: the later branch keeps these buttons only while the row is
            ' flagged "Y", and otherwise the final Else blanks them.
            actionButtons(1).Text = "exercise rights"
            actionButtons(2).Text = "ignore rights"
            actionButtons(3).Text = "give up rights"

            actionButtons(1).Enabled = True
            actionButtons(2).Enabled = True
            actionButtons(3).Enabled = True
        End If

        ' Each viewing writes Read = 1, so the next CheckEmail shows the row in regular type and
        ' leaves it out of the new-mail count.
        rs.Edit()
        rs.Fields("Read").Value = 1
        rs.Update(1, False)
        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

        WorkOut.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(WorkOut)

        If emailIndex = 0 Then
            butLast.Enabled = False
        Else
            butLast.Enabled = True
        End If

        ' RowCount - 1 is the last row index, so Next is disabled on the final email and the
        ' increment in butNext_Click can't pass the end.
        If emailIndex = EmailGrid.RowCount - 1 Then
            butNext.Enabled = False
        Else
            butNext.Enabled = True
        End If

        butDelete.Enabled = True

        ' Action buttons are offered only while the email is still due. The labels must match the
        ' strings EmailAction_Click tests.
        If EmailGrid.Item(3, emailIndex).Value = "Y" Then
            If text = "scheduling" Then
                actionButtons(1).Text = "default"
                actionButtons(2).Text = ""
                actionButtons(3).Text = "import"

                actionButtons(1).Enabled = True
                actionButtons(2).Enabled = False
                actionButtons(3).Enabled = True
            ElseIf text = "rookies" Then
                actionButtons(1).Text = "default"
                actionButtons(2).Text = ""
                actionButtons(3).Text = "import"

                actionButtons(1).Enabled = True
                actionButtons(2).Enabled = False
                actionButtons(3).Enabled = True
            ElseIf text = "ddscbrookies" Then
                actionButtons(1).Text = "continue"
                actionButtons(2).Text = ""
                actionButtons(3).Text = ""

                actionButtons(1).Enabled = True
                actionButtons(2).Enabled = False
                actionButtons(3).Enabled = False
            ElseIf text <> "rightsheld" Then
                actionButtons(1).Text = " "
                actionButtons(2).Text = " "
                actionButtons(3).Text = " "

                actionButtons(1).Enabled = False
                actionButtons(2).Enabled = False
                actionButtons(3).Enabled = False
            End If
        Else
            actionButtons(1).Text = " "
            actionButtons(2).Text = " "
            actionButtons(3).Text = " "

            actionButtons(1).Enabled = False
            actionButtons(2).Enabled = False
            actionButtons(3).Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Loads the newly selected email only while both the email frame and the grid are visible,
    ''' which lets DeleteEmail stop reloads by hiding the grid.
    ''' </summary>
    Private Sub EmailGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailGrid.SelectionChanged
        If fraEmail.Visible = True And EmailGrid.Visible = True Then
            ' Mono raises this while CheckEmail refills the shown grid, before any row is current.
            If EmailGrid.RowCount > 0 And EmailGrid.CurrentRow IsNot Nothing Then
                emailIndex = CShort(EmailGrid.CurrentRow.Index)
                emailID = CShort(EmailGrid.Item(4, emailIndex).Value)
                LoadEmail()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only shows the HTML frame; nothing is loaded into it here.
    ''' </summary>
    Private Sub butHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butHTML.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraHTML.Visible = True
    End Sub
End Class
