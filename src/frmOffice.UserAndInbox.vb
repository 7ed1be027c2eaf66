' Shows the loaded user's profile in the office form and the top bar, lets the user edit eight
' coaching-philosophy settings in clamped text boxes, and runs an inbox stored in that user's own
' database file. DisplayUser fills the labels and rating-bar widths, then ends by calling
' CheckEmail. CheckEmail rebuilds TableEmails from the Emails table, bolds unread rows in
' EmailGrid and shows the unread count. ShowEmail first runs ReadAll, so everything counts as
' read, while the new-mail icon skips that step. The navigation and delete handlers share
' iEmailRow and iEmailID with ReadEmail and EmailDelete, and everything is keyed on UserLoaded.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmOffice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the top bar and the profile panel from NonPlayerList.Item(UserLoaded), then calls
    ''' CheckEmail so the inbox and unread count are refreshed every time the profile is redrawn,
    ''' including after a save.
    ''' </summary>
    Public Sub DisplayUser()

        'exit if no player is loaded
        If UserLoaded <= 0 Then Exit Sub

        'display team
        If NonPlayerList.Item(UserLoaded).TeamID > 0 Then
            ' The user has a team, but the logo and record come from
            ' TeamList.Item(League.TeamLoaded), not from the user's own TeamID.
            With frmTopBar
                ' Image.FromFile keeps the file open until the image is disposed, so the old image
                ' is disposed before a new one is loaded into the same box.
                If .imgSmallLogo.Image IsNot Nothing Then .imgSmallLogo.Image.Dispose() : .imgSmallLogo.Image = Nothing
                If fileExists(League.GetLogoPath & TeamList.Item(League.TeamLoaded).GetLogoPath) = True Then
                    .imgSmallLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(League.TeamLoaded).GetLogoPath)
                Else
                    .imgSmallLogo.Image = Nothing
                End If

                ' The record is wins, a dash, then losses; 12 wins and 5 losses show as "12-5".
                .labRecord.Text = CStr(TeamList.Item(League.TeamLoaded).Wins) & "-" & CStr(TeamList.Item(League.TeamLoaded).Losses)
                .labPlace.Text = ""
            End With
        Else
            ' Without a team, the top bar shows the league logo at index 0 and blanks the record
            ' and place labels.
            With frmTopBar
                If .imgSmallLogo.Image IsNot Nothing Then .imgSmallLogo.Image.Dispose() : .imgSmallLogo.Image = Nothing
                If fileExists(League.GetLeagueLogoPath(0)) = True Then
                    .imgSmallLogo.Image = System.Drawing.Image.FromFile(League.GetLeagueLogoPath(0))
                Else
                    .imgSmallLogo.Image = Nothing
                End If

                .labRecord.Text = ""
                .labPlace.Text = ""
            End With
        End If

        With NonPlayerList.Item(UserLoaded)

            If imgCoachPhoto.Image IsNot Nothing Then imgCoachPhoto.Image.Dispose() : imgCoachPhoto.Image = Nothing
            If fileExists(League.GetNonPlayerPhotoPath & .GetNonPlayerPhoto) = True Then
                imgCoachPhoto.Image = System.Drawing.Image.FromFile(League.GetNonPlayerPhotoPath & .GetNonPlayerPhoto)
            Else
                imgCoachPhoto.Image = Nothing
            End If

            ' Carriage return plus line feed splits the name so the last name sits on a second
            ' line of the label.
            labName.Text = .GetFirstName & VB.Chr(13) & VB.Chr(10) & .GetLastName
            labAge.Text = CStr(.Age)
            labGMWinSeasons.Text = CStr(.GMWinSeasons)
            labGMPlayoffs.Text = CStr(.GMPlayoffs)
            labGMTitles.Text = CStr(.GMTitles)

            ' TeamID picks which career-stat index is shown: 1 for IDs up to 32, 2 for 33–48, 3
            ' above 48. TeamID 40 shows index 2. A TeamID of 0 (no team) also falls into the first
            ' case and shows index 1.
            Select Case .TeamID
                Case Is <= 32
                    labCoachExp.Text = CStr(.GetExperience(1))
                    labCoachRecord.Text = CStr(.GetWins(1)) & "-" & CStr(.GetLosses(1))
                    labCoachPlayoffs.Text = CStr(.GetPlayoffs(1))
                    labCoachTitles.Text = CStr(.GetTitles(1))
                Case Is <= 48
                    labCoachExp.Text = CStr(.GetExperience(2))
                    labCoachRecord.Text = CStr(.GetWins(2)) & "-" & CStr(.GetLosses(2))
                    labCoachPlayoffs.Text = CStr(.GetPlayoffs(2))
                    labCoachTitles.Text = CStr(.GetTitles(2))
                Case Else

                    labCoachExp.Text = CStr(.GetExperience(3))
                    labCoachRecord.Text = CStr(.GetWins(3)) & "-" & CStr(.GetLosses(3))
                    labCoachPlayoffs.Text = CStr(.GetPlayoffs(3))
                    labCoachTitles.Text = CStr(.GetTitles(3))
            End Select

            ' Job title and job-security bar only apply with a team. The checks run in order, so a
            ' later match overwrites an earlier one. If the user is neither coach nor GM,
            ' labJobTitle is not set here and keeps its previous text.
            If .TeamID > 0 Then
                'display Title
                If TeamList.Item(.TeamID).GetCoachID(1) > 0 Then
                    If TeamList.Item(.TeamID).GetCoachID(1) = .NonPlayerID Then
                        labJobTitle.Text = "Head Coach"
                    End If
                End If

                If TeamList.Item(.TeamID).GMID > 0 Then
                    If TeamList.Item(.TeamID).GMID = .NonPlayerID Then
                        labJobTitle.Text = "General Manager"

                    End If
                End If

                ' Runs last so that a user who is both head coach and GM ends up with the combined
                ' title rather than either single one.
                If TeamList.Item(.TeamID).GetCoachID(1) > 0 And TeamList.Item(.TeamID).GMID > 0 Then
                    If TeamList.Item(.TeamID).GetCoachID(1) = .NonPlayerID And TeamList.Item(.TeamID).GMID = .NonPlayerID Then
                        labJobTitle.Text = "GM/Head Coach"
                    End If
                End If

                'display job security
                If .FireRating <= 5 And .FireRating >= 0 Then
                    ' FireRating 0–5 maps to 90 minus 20 per point: a rating of 2 gives 90 − 40 =
                    ' 50 pixels. Below 0 the bar is full at 90, above 5 it is empty.
                    imgJobSecurity.Width = 90 - (.FireRating * 20)
                Else
                    If .FireRating < 0 Then
                        imgJobSecurity.Width = 90
                    Else
                        imgJobSecurity.Width = 0
                    End If
                End If
            Else
                ' No team means no title and an empty job-security bar.
                labJobTitle.Text = "NONE"
                imgJobSecurity.Width = 0
            End If

            'display personal philosophy
            If .Ambition >= 9 Then
                ' Each trait uses the same ladder: 9 and up Very High, 7–8 High, 5–6 Average, 3–4
                ' Low, below 3 Very Low. For example, Ambition 6 shows "Average". Greed,
                ' Discipline, Personality and Integrity follow with labRating2 to labRating5.
                labRating1.Text = "Very High"
            ElseIf .Ambition >= 7 Then
                labRating1.Text = "High"
            ElseIf .Ambition >= 5 Then
                labRating1.Text = "Average"
            ElseIf .Ambition >= 3 Then
                labRating1.Text = "Low"
            Else
                labRating1.Text = "Very Low"
            End If

            If .Greed >= 9 Then
                labRating2.Text = "Very High"
            ElseIf .Greed >= 7 Then
                labRating2.Text = "High"
            ElseIf .Greed >= 5 Then
                labRating2.Text = "Average"
            ElseIf .Greed >= 3 Then
                labRating2.Text = "Low"
            Else
                labRating2.Text = "Very Low"
            End If

            If .Discipline >= 9 Then
                labRating3.Text = "Very High"
            ElseIf .Discipline >= 7 Then
                labRating3.Text = "High"
            ElseIf .Discipline >= 5 Then
                labRating3.Text = "Average"
            ElseIf .Discipline >= 3 Then
                labRating3.Text = "Low"
            Else
                labRating3.Text = "Very Low"
            End If

            If .Personality >= 9 Then
                labRating4.Text = "Very High"
            ElseIf .Personality >= 7 Then
                labRating4.Text = "High"
            ElseIf .Personality >= 5 Then
                labRating4.Text = "Average"
            ElseIf .Personality >= 3 Then
                labRating4.Text = "Low"
            Else
                labRating4.Text = "Very Low"
            End If

            If .Integrity >= 9 Then
                labRating5.Text = "Very High"
            ElseIf .Integrity >= 7 Then
                labRating5.Text = "High"
            ElseIf .Integrity >= 5 Then
                labRating5.Text = "Average"
            ElseIf .Integrity >= 3 Then
                labRating5.Text = "Low"
            Else
                labRating5.Text = "Very Low"
            End If

            ' The first five bars scale a 0–100 rating to 75 pixels, and Int drops the fraction.
            ' An offensive evaluation of 83 gives Int(62.25) = 62.
            imgRating1.Width = CInt(Int(75 * (.GetEvalOff(1) / 100)))
            imgRating2.Width = CInt(Int(75 * (.GetEvalDef(1) / 100)))
            imgRating3.Width = CInt(Int(75 * (.GetEvalPot(1) / 100)))
            imgRating4.Width = CInt(Int(75 * (.GetDevPlayer(1) / 100)))
            imgRating5.Width = CInt(Int(75 * (.GetStrategy(1) / 100)))
            ' The philosophy bars scale a 1–10 value to 75 pixels instead. Rotation 7 gives
            ' Int(52.5) = 52.
            imgRating6.Width = CInt(Int(75 * (.Rotation / 10)))
            imgRating7.Width = CInt(Int(75 * (.PlayerPref / 10)))
            imgRating8.Width = CInt(Int(75 * (.DefIntesity / 10)))
            imgRating9.Width = CInt(Int(75 * (.CrashDefReb / 10)))
            imgRating10.Width = CInt(Int(75 * (.FullCtD / 10)))
            imgRating11.Width = CInt(Int(75 * (.ZoneD / 10)))
            imgRating12.Width = CInt(Int(75 * (.CrashOffReb / 10)))
            imgRating13.Width = CInt(Int(75 * (.OffPace / 10)))

        End With

        'coach office
        CheckEmail()
    End Sub
    ''' <summary>
    ''' Hides the philosophy panel without writing the text boxes back to the user, so unsaved edits
    ''' have no effect.
    ''' </summary>
    Private Sub butCloseRatings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClosePhilosophy.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraPhilosophy.Visible = False
    End Sub

    ''' <summary>
    ''' Copies the eight text boxes into the user's philosophy fields, then hides the panel and
    ''' redraws the profile.
    ''' </summary>
    Private Sub butSaveChanges_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSaveChanges.Click

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        With NonPlayerList.Item(UserLoaded)
            ' Val reads the leading number of the text, and CShort rounds to the nearest whole
            ' value, with halves going to the even number: "7.5" is stored as 8.
            .Rotation = CShort(Val(txtRotation.Text))
            .OffPace = CShort(Val(txtOffPace.Text))
            .FullCtD = CShort(Val(txtFullCtD.Text))
            .PlayerPref = CShort(Val(txtPlayerPref.Text))
            .DefIntesity = CShort(Val(txtDefIntensity.Text))
            .ZoneD = CShort(Val(txtZoneD.Text))
            .CrashOffReb = CShort(Val(txtOffCrash.Text))
            .CrashDefReb = CShort(Val(txtDefCrash.Text))
        End With

        fraPhilosophy.Visible = False
        ' Redrawing makes the small philosophy bars in the profile match the saved values, and it
        ' also reruns CheckEmail.
        DisplayUser()

    End Sub

    Private Sub fraPhilosophy_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles fraPhilosophy.MouseMove
        ' Moving over the panel background clears the shared ButtonHover flag.
        ButtonHover = False
    End Sub

    'rating bars
    Private Sub txtRotation_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRotation.TextChanged


        ' Blank or single-space text becomes "1", then the value is clamped to 1–10. Writing Text
        ' inside its own TextChanged raises the event again, but the second pass finds the value
        ' in range and stops. "15" becomes "10" and "abc" becomes "1". Text such as "3x" is left
        ' alone because Val reads it as 3.
        If txtRotation.Text = " " Or txtRotation.Text = "" Then txtRotation.Text = CStr(1)

        If Val(txtRotation.Text) > 10 Then
            txtRotation.Text = CStr(10)
        ElseIf Val(txtRotation.Text) < 1 Then
            txtRotation.Text = CStr(1)
        End If

        ' The bar is 177 pixels at 10. A value of 7 gives Int(123.9) = 123.
        imgRotation.Width = CInt(Int(177 * (Val(txtRotation.Text) / 10)))
    End Sub

    ''' <summary>
    ''' Same blank, clamp and scale rule as txtRotation, applied to the player-preference box and
    ''' its bar.
    ''' </summary>
    Private Sub txtPlayerPref_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlayerPref.TextChanged

        If txtPlayerPref.Text = " " Or txtPlayerPref.Text = "" Then txtPlayerPref.Text = CStr(1)

        If Val(txtPlayerPref.Text) > 10 Then
            txtPlayerPref.Text = CStr(10)
        ElseIf Val(txtPlayerPref.Text) < 1 Then
            txtPlayerPref.Text = CStr(1)
        End If

        imgPlayerPref.Width = CInt(Int(177 * (Val(txtPlayerPref.Text) / 10)))
    End Sub

    ''' <summary>
    ''' Same rule for defensive intensity. Its value is saved to the DefIntesity field.
    ''' </summary>
    Private Sub txtDefIntensity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDefIntensity.TextChanged

        If txtDefIntensity.Text = " " Or txtDefIntensity.Text = "" Then txtDefIntensity.Text = CStr(1)

        If Val(txtDefIntensity.Text) > 10 Then
            txtDefIntensity.Text = CStr(10)
        ElseIf Val(txtDefIntensity.Text) < 1 Then
            txtDefIntensity.Text = CStr(1)
        End If

        imgDefIntensity.Width = CInt(Int(177 * (Val(txtDefIntensity.Text) / 10)))
    End Sub

    ''' <summary>
    ''' Same rule for offensive pace.
    ''' </summary>
    Private Sub txtOffPace_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOffPace.TextChanged

        If txtOffPace.Text = " " Or txtOffPace.Text = "" Then txtOffPace.Text = CStr(1)

        If Val(txtOffPace.Text) > 10 Then
            txtOffPace.Text = CStr(10)
        ElseIf Val(txtOffPace.Text) < 1 Then
            txtOffPace.Text = CStr(1)
        End If

        imgOffPace.Width = CInt(Int(177 * (Val(txtOffPace.Text) / 10)))
    End Sub

    ''' <summary>
    ''' Same rule for the offensive-rebound crash setting, saved to CrashOffReb.
    ''' </summary>
    Private Sub txtOffCrash_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOffCrash.TextChanged

        If txtOffCrash.Text = " " Or txtOffCrash.Text = "" Then txtOffCrash.Text = CStr(1)

        If Val(txtOffCrash.Text) > 10 Then
            txtOffCrash.Text = CStr(10)
        ElseIf Val(txtOffCrash.Text) < 1 Then
            txtOffCrash.Text = CStr(1)
        End If

        imgOffCrash.Width = CInt(Int(177 * (Val(txtOffCrash.Text) / 10)))
    End Sub

    ''' <summary>
    ''' Same rule for the defensive-rebound crash setting, saved to CrashDefReb.
    ''' </summary>
    Private Sub txtDefCrash_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDefCrash.TextChanged

        If txtDefCrash.Text = " " Or txtDefCrash.Text = "" Then txtDefCrash.Text = CStr(1)

        If Val(txtDefCrash.Text) > 10 Then
            txtDefCrash.Text = CStr(10)
        ElseIf Val(txtDefCrash.Text) < 1 Then
            txtDefCrash.Text = CStr(1)
        End If

        imgDefCrash.Width = CInt(Int(177 * (Val(txtDefCrash.Text) / 10)))
    End Sub

    ''' <summary>
    ''' Same rule for zone defence.
    ''' </summary>
    Private Sub txtZoneD_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZoneD.TextChanged

        If txtZoneD.Text = " " Or txtZoneD.Text = "" Then txtZoneD.Text = CStr(1)

        If Val(txtZoneD.Text) > 10 Then
            txtZoneD.Text = CStr(10)
        ElseIf Val(txtZoneD.Text) < 1 Then
            txtZoneD.Text = CStr(1)
        End If

        imgZoneD.Width = CInt(Int(177 * (Val(txtZoneD.Text) / 10)))
    End Sub

    ''' <summary>
    ''' Same rule for full-court defence.
    ''' </summary>
    Private Sub txtFullCtD_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFullCtD.TextChanged

        If txtFullCtD.Text = " " Or txtFullCtD.Text = "" Then txtFullCtD.Text = CStr(1)

        If Val(txtFullCtD.Text) > 10 Then
            txtFullCtD.Text = CStr(10)
        ElseIf Val(txtFullCtD.Text) < 1 Then
            txtFullCtD.Text = CStr(1)
        End If

        imgFullCtD.Width = CInt(Int(177 * (Val(txtFullCtD.Text) / 10)))
    End Sub

    ''' <summary>
    ''' ReadAll runs before CheckEmail, so the rebuilt list has no bold rows and an unread count of
    ''' zero. EmailSoundPlay is cleared beforehand, and CheckEmail sets it again at its end. The
    ''' other office panels are hidden so only the inbox is visible.
    ''' </summary>
    Public Sub ShowEmail()
        ReadAll()
        ClearEmail()

        EmailSoundPlay = False
        CheckEmail()
        imgNewMail.Visible = False
        fraEmail.Visible = True
        fraPhone.Visible = False
        fraCalendar.Visible = False
        fraMagazine.Visible = False
        fraNews.Visible = False
        fraDates.Visible = False
    End Sub
    ''' <summary>
    ''' Unlike ShowEmail, this does not call ReadAll, so unread emails stay bold and keep their
    ''' count. The icon is hidden after CheckEmail, which may have just made it visible.
    ''' </summary>
    Private Sub imgNewMail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgNewMail.Click

        ClearEmail()
        EmailSoundPlay = False

        CheckEmail()
        imgNewMail.Visible = False
        fraEmail.Visible = True
        fraPhone.Visible = False
        fraCalendar.Visible = False
        fraMagazine.Visible = False
        fraNews.Visible = False
        fraDates.Visible = False
    End Sub

    ''' <summary>
    ''' Marks every email of the loaded user as read.
    ''' </summary>
    Private Sub ReadAll()
        Dim db As DAO.Database
        Dim rs As DAO.Recordset

        DAODBEngine_definst.SetOption(62, 15000)
        ' Opens the same per-user file that CheckEmail uses, saves\First_Last.coa, exclusively and
        ' writable so that rows can be edited.
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa", True, False, ";pwd=YOUR_DB_PASSWORD")
        rs = db.OpenRecordset("SELECT * FROM Emails")
        ' Walks every row and filters in code rather than in SQL. Only this user's rows with Read
        ' = 0 are edited and updated.
        Do Until rs.EOF
            If rs.Fields("UserID").Value = UserLoaded And rs.Fields("Read").Value = 0 Then
                rs.Edit()
                rs.Fields("Read").Value = 1
                rs.Update()
            End If
            rs.MoveNext()
        Loop
        rs.Close()
        ' The COM objects are released after closing, so the database file is let go before
        ' CheckEmail opens it again.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        db.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
    End Sub

    ''' <summary>
    ''' Empties the reading pane and disables the three action buttons plus previous, next and
    ''' delete. Nothing in this routine turns them back on.
    ''' </summary>
    Private Sub ClearEmail()
        Dim Loopc As Short

        txtEmail.Text = ""
        labFrom.Text = ""
        labSubject.Text = ""
        labDate.Text = ""

        For Loopc = 1 To 3
            butEmailAction(Loopc).Text = ""
            butEmailAction(Loopc).Enabled = False
        Next Loopc
        butLast.Enabled = False
        butNext.Enabled = False
        butDelete.Enabled = False
    End Sub
    ''' <summary>
    ''' Rebuilds TableEmails from the user's coach database. It also updates the unread count and the
    ''' new-mail icon.
    ''' </summary>
    Public Sub CheckEmail()
        'obtain path of current user-
        Dim CoachPath As String
        Dim tempString As String
        Dim tempString2 As String
        Dim db As DAO.Database
        Dim rs As DAO.Recordset
        Dim Col As Short
        Dim TotalEmails As Short

        Dim ActionToTake As String

        ' The inbox file lives directly in the saves folder and is named after the user's first
        ' and last name.
        CoachPath = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"


        ' If that file is missing, a file with the same name is copied from the saves subfolder
        ' named by League.GetSaveName(0) into the saves folder.
        If fileExists(CoachPath) = False Then

            'this is from the first coach file that the game created.
            tempString = My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\"

            tempString2 = Dir(tempString & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa")
            FileCopy(tempString & tempString2, My.Application.Info.DirectoryPath & "\saves\" & tempString2)
        End If


        ' Cleared first so that the grid only holds rows from this read.
        TableEmails.Clear()

        ' Opened exclusively and read-only, since this routine only reads. The Day DESC order
        ' below puts the newest email in grid row 0.
        db = DAODBEngine_definst.OpenDatabase(CoachPath, True, True, ";pwd=YOUR_DB_PASSWORD")

        rs = db.OpenRecordset("SELECT * FROM Emails ORDER BY Day DESC")
        Col = 0
        TotalEmails = 0
        Do Until rs.EOF
            If rs.Fields("UserID").Value = UserLoaded Then
                ' Col counts only this user's rows. Row Col - 1 of EmailGrid must be the row just
                ' added to TableEmails, so the grid has to list TableEmails in the same order.
                Col = Col + 1
                'check for required action.
                If rs.Fields("ActionNeeded").Value = 1 And rs.Fields("ActionTaken").Value = 0 _
                And (League.GameDate = rs.Fields("Day").Value Or League.GameDate = rs.Fields("Day").Value + 1 _
                Or (League.GameDate <= rs.Fields("Day").Value + 3 And rs.Fields("Type").Value = "matchoffer")) Then

                    ' "Y" needs ActionNeeded = 1 and ActionTaken = 0, and either the game date is
                    ' the email's day or the day after, or the email is a matchoffer and the date
                    ' is no later than three days after. For an email on day 100 with GameDate
                    ' 102, a normal email gets " " but a matchoffer gets "Y".
                    ActionToTake = "Y"
                Else
                    ActionToTake = " "
                End If
                With TableEmails.Rows


                    ' Column order is date, subject, sender, action flag and ID. The navigation
                    ' and delete handlers read the ID back from column 4.
                    .Add(ConvertDate(CShort(rs.Fields("Day").Value)), rs.Fields("Subject").Value, rs.Fields("From").Value, ActionToTake, rs.Fields("ID").Value)
                End With

                If rs.Fields("Read").Value = 0 Then
                    ' Unread rows get a bold copy of the grid font and are counted. Read rows are
                    ' reset to regular, since rows are styled each time the list is rebuilt.
                    EmailGrid.Rows(Col - 1).DefaultCellStyle.Font = New System.Drawing.Font(EmailGrid.Font, FontStyle.Bold)
                    TotalEmails = TotalEmails + 1
                Else
                    EmailGrid.Rows(Col - 1).DefaultCellStyle.Font = New System.Drawing.Font(EmailGrid.Font, FontStyle.Regular)
                End If

            End If
            rs.MoveNext()
        Loop
        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        db.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

        ' With no unread mail, only the label is set to 0. imgNewMail keeps whatever visibility it
        ' already had.
        If TotalEmails > 0 Then
            labNewEmail.Text = CStr(TotalEmails)
            imgNewMail.Visible = True
        Else
            labNewEmail.Text = CStr(0)
        End If

        EmailSoundPlay = True

        ' Col is the number of this user's emails. With none, the grid is hidden and delete is
        ' disabled.
        If Col = 0 Then
            EmailGrid.Enabled = False
            EmailGrid.Visible = False
            butDelete.Enabled = False
        Else
            EmailGrid.Visible = True
            EmailGrid.Enabled = True
        End If

        ' The subject and sender columns are left-aligned.
        EmailGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        EmailGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

    End Sub


    ''' <summary>
    ''' Clears the current email key and hides every office panel, including the inbox.
    ''' </summary>
    Private Sub butCloseEmail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCloseEmail.Click
        CurrentEmailKey = ""
        fraPhone.Visible = False
        fraEmail.Visible = False
        fraCalendar.Visible = False
        fraMagazine.Visible = False
        fraNews.Visible = False
        fraDates.Visible = False
    End Sub
    Private Sub butNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNext.Click

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' iEmailRow is a zero-based grid row index. The ID from column 4 of that row selects the
        ' email to read.
        iEmailRow = iEmailRow + 1
        iEmailID = CShort(EmailGrid.Item(4, iEmailRow).Value)

        ' ReadEmail picks up the shared iEmailRow and iEmailID that were just set.
        ReadEmail()
    End Sub
    Private Sub butLast_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLast.Click

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Moves one row up, which is towards newer mail because the grid is sorted newest first.
        iEmailRow = iEmailRow - 1

        iEmailID = CShort(EmailGrid.Item(4, iEmailRow).Value)


        ReadEmail()

    End Sub

    ''' <summary>
    ''' Deletes the current email, or with the delete-all box checked keeps deleting from the top
    ''' row.
    ''' </summary>
    Private Sub butDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butDelete.Click

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        If chkDeleteAll.CheckState = CheckState.Unchecked Then
            iEmailID = CShort(EmailGrid.Item(4, iEmailRow).Value)

            ' In Visual Basic, And binds tighter than Or. The test is therefore (button 1 enabled
            ' and not "View Report") or button 2 enabled or button 3 enabled. The buttons reflect
            ' the email last shown.
            If butEmailAction(1).Enabled = True And butEmailAction(1).Text <> "View Report" Or butEmailAction(2).Enabled = True Or butEmailAction(3).Enabled = True Then
                MsgBox("You cannot delete this email until you perform an action!")
            Else
                EmailDelete()
            End If
        Else
            bDeleteBlocked = False
            ' Delete-all always takes row 0. The loop only ends when EmailDelete removes that row,
            ' so RowCount reaches 0, or when an email that needs action sets bDeleteBlocked.
            Do Until EmailGrid.RowCount = 0 Or bDeleteBlocked

                iEmailRow = 0

                ' The loop itself does not refresh the action buttons. The check that follows uses
                ' whatever state earlier calls left on them.
                iEmailID = CShort(EmailGrid.Item(4, iEmailRow).Value)

                If butEmailAction(1).Enabled = True And butEmailAction(1).Text <> "View Report" Or butEmailAction(2).Enabled = True Or butEmailAction(3).Enabled = True Then
                    MsgBox("You cannot delete this email until you perform an action!")
                    ' Setting the flag ends the loop at the first blocked email, so that email and
                    ' every row after it are kept.
                    bDeleteBlocked = True
                Else
                    EmailDelete()
                End If

            Loop
        End If


    End Sub
End Class
