' Shows the phone panel of the office form and runs the calls in it. CheckPendingCall reads the
' save file's Calls row whose Id is modGlobal.CallLoaded and, if it is still untaken, fills the
' caller photo, name, message and up to six answer slots from its Subject. DialCall does the same
' for a call the user places from cmbCallList, picking the script from League.GameDate. Each
' script stores a state string in CD0A1 for the answer handlers. MarkCallTaken writes the Taken
' flag back, and hang-up scripts set dcn to 0 and then start CallTimer.
Imports DAO

Partial Public Class frmOffice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cleared along with cmbCallList whenever an incoming call takes over the phone panel.
    ''' </summary>
    Private ddp As ArrayList = New ArrayList

    ''' <summary>
    ''' Cleared along with cmbSubject whenever an incoming call takes over the phone panel.
    ''' </summary>
    Private ddq As ArrayList = New ArrayList

    ''' <summary>
    ''' Sets CD0A1 to "none", or to the Subject of the loaded call when its Taken flag is False,
    ''' then builds the panel for that subject. A taken call leaves CD0A1 at "none", so the whole UI
    ''' block is skipped and the form is not changed.
    ''' </summary>
    Private Sub CheckPendingCall()
        CD0A1 = "none"
        Dim db As Database
        Dim callerId, n As Integer
        Dim rs As Recordset
        Dim savePath As String
        ' The save file is the user's first and last name joined by an underscore, with the .coa
        ' extension, under the saves folder beside the executable. MarkCallTaken builds the same
        ' path, so both open the same database.
        savePath = My.Application.Info.DirectoryPath & "\saves\" & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetFirstName() & "_" & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetLastName() & ".coa"
        ' The third argument opens the save read-only, because this method only reads. The write
        ' is left to MarkCallTaken, which opens the file again for writing.
        db = modGlobal.DAODBEngine_definst.OpenDatabase(savePath, True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")
        ' The query expects a Calls row whose Id is CallLoaded, and it reads UserID and Taken from
        ' the first row with no check for an empty result.
        rs = db.OpenRecordset("SELECT * FROM Calls Where Id =" & CStr(modGlobal.CallLoaded))
        ' callerId is used only by the coachquit script, which takes the caller's photo and name
        ' from NonPlayerList with it.
        callerId = CInt(rs.Fields("UserID").Value)
        If rs.Fields("Taken").Value = False Then
            CD0A1 = CStr(rs.Fields("Subject").Value)
        End If
        ' Each record set and database is closed and its COM wrapper released at once, so the save
        ' file is not left held open until garbage collection. The same thing happens in
        ' MarkCallTaken.
        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        db.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

        ' Any untaken subject, including one that matches none of the scripts below, switches to
        ' the phone panel and locks the dial controls. Only the three known subjects then fill in
        ' a caller.
        If CD0A1 <> "none" Then
            fraPhone.Visible = True
            fraEmail.Visible = False
            fraCalendar.Visible = False
            fraMagazine.Visible = False
            fraNews.Visible = False
            fraDates.Visible = False
            ' DataSource is set to Nothing before Items.Clear, because a WinForms ComboBox does
            ' not allow its Items to be changed while it is data-bound.
            ddp.Clear()
            cmbCallList.DataSource = Nothing
            cmbCallList.Items.Clear()
            cmbCallList.Enabled = False
            butDial.Enabled = False
            ddq.Clear()
            cmbSubject.DataSource = Nothing
            cmbSubject.Items.Clear()
            cmbSubject.Enabled = False

            ' The subject is given a "1" suffix, so later code sees that the first step of this
            ' conversation has started rather than the raw call subject. coachquit keeps its name
            ' unchanged.
            If CD0A1 = "ownermeeting" Then
                CD0A1 = "ownermeeting1"
                ' The owner photo is loaded only when the file exists. Otherwise the picture is
                ' blanked, so no photo from an earlier call is left on screen.
                If modGlobal.fileExists(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).GetOwnerPhoto()) Then
                    imgCaller.Image = System.Drawing.Image.FromFile(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).GetOwnerPhoto())
                Else
                    imgCaller.Image = Nothing
                End If
                labCaller.Text = modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).GetOwnerName()
                ' When LeagueLoaded is 1, the owner asks an open question and all six answer slots
                ' are enabled. In any other league the owner states a target and only two answers
                ' are offered.
                If modGlobal.League.LeagueLoaded = 1 Then
                    labCallerResponse.Text = "Hello " & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetFirstName() & ", I thought I would call and we could have a quick chat about the upcoming season. So tell me, how is the team going to fare this season?"
                    dea(0).Text = "We're championship material this year"
                    dea(1).Text = "We'll make a good playoff run"
                    dea(2).Text = "We'll take the division"
                    dea(3).Text = "We should be a playoff team"
                    dea(4).Text = "It's going to be an average year"
                    dea(5).Text = "Terrible. It's a complete rebuild year"
                    For n = 0 To 5
                        deb(n).Enabled = True
                        dea(n).Visible = True
                    Next
                Else
                    ' PlanWin is copied from OwnerWin before the message is chosen, so the team's
                    ' plan starts at the owner's expectation whichever answer the user gives.
                    modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).PlanWin = modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).OwnerWin
                    labCallerResponse.Text = "Hello " & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetFirstName() & ", I thought I would call and we could have a quick chat about the upcoming season. "
                    ' OwnerWin chooses the closing sentence: 5, 4, 3 and 2 each have their own
                    ' line. Any other value, such as 1 or 0, falls through to the attendance line.
                    If modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).OwnerWin = 5 Then
                        labCallerResponse.Text = labCallerResponse.Text & "You're going to win me a championship, right?"
                    ElseIf modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).OwnerWin = 4 Then
                        labCallerResponse.Text = labCallerResponse.Text & "I trust that you will be able to put together a top notch team, right"
                    ElseIf modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).OwnerWin = 3 Then
                        labCallerResponse.Text = labCallerResponse.Text & "I want a winning team out there - can you handle that?"
                    ElseIf modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).OwnerWin = 2 Then
                        labCallerResponse.Text = labCallerResponse.Text & "Put together a competitive team and I will be happy, ok?"
                    Else
                        labCallerResponse.Text = labCallerResponse.Text & "I don't care if we win - just put some butts in the seats, ok?"
                    End If
                    ' Only slots 0 and 1 carry answers here. Slots 2 through 5 are emptied,
                    ' disabled and hidden next, so text left from a six-answer script cannot show.
                    dea(0).Text = "No problem boss"
                    dea(1).Text = "Don't hold your breath"
                    For n = 0 To 1
                        deb(n).Enabled = True
                        dea(n).Visible = True
                    Next
                    ' The loop runs to 5 because six answer slots, 0 through 5, are the most any
                    ' script in this file uses.
                    For n = 2 To 5
                        dea(n).Text = ""
                        deb(n).Enabled = False
                        dea(n).Visible = False
                    Next
                End If
            ElseIf CD0A1 = "ownerendmeeting" Then
                ' This end-of-season script reuses the owner photo lookup and always offers all
                ' six self-rating answers, whatever LeagueLoaded is.
                CD0A1 = "ownerendmeeting1"
                If modGlobal.fileExists(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).GetOwnerPhoto()) Then
                    imgCaller.Image = System.Drawing.Image.FromFile(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).GetOwnerPhoto())
                Else
                    imgCaller.Image = Nothing
                End If
                labCaller.Text = modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).GetOwnerName()
                labCallerResponse.Text = "Hello " & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetFirstName() & ", now that the season is all over I thought we'd have a quick chat about it. So tell me, how do you rate your performance this season?"
                dea(0).Text = "I think I did an excellent job"
                dea(1).Text = "I was pleased with my performance"
                dea(2).Text = "All in all not too bad I don't think"
                dea(3).Text = "OK but I could have done better"
                dea(4).Text = "To be honest I didn't do a great job"
                dea(5).Text = "Um, there's a lot of static on the line"
                For n = 0 To 5
                    deb(n).Enabled = True
                    dea(n).Visible = True
                Next
            ElseIf CD0A1 = "coachquit" Then
                ' Unlike the owner scripts, the caller here is the non-player named by the call's
                ' UserID. The photo is loaded without checking that the file exists.
                imgCaller.Image = System.Drawing.Image.FromFile(modGlobal.League.GetNonPlayerPhotoPath() & modGlobal.NonPlayerList.Item(callerId).GetNonPlayerPhoto())
                labCaller.Text = modGlobal.NonPlayerList.Item(callerId).GetFirstName() & " " & modGlobal.NonPlayerList.Item(callerId).GetLastName()
                labCallerResponse.Text = "Look, I told you I wasn't taking a demotion. After all the hard work I've put in for you and this team this is the thanks I get? I quit!"
                modAudio.PlayNonLoopSound(True, "\audio\interface\hangup.wav")
                ' This is the only subject that marks its call taken inside this method, because
                ' the call ends at once and no answer is asked for.
                MarkCallTaken()
                ' dcn is set to 0 before CallTimer is enabled. The DialCall rejection paths use
                ' the same hang-up order.
                dcn = 0
                CallTimer.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets Taken to True on the loaded call's row. A row already marked taken is left as it is, so
    ''' repeated calls write nothing.
    ''' </summary>
    Private Sub MarkCallTaken()
        Dim db As Database
        Dim rs As Recordset
        Dim savePath As String
        savePath = My.Application.Info.DirectoryPath & "\saves\" & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetFirstName() & "_" & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetLastName() & ".coa"
        ' The engine's lock limit per file is raised before the database is opened for writing,
        ' and it stays in force for the rest of the engine's use.
        modGlobal.DAODBEngine_definst.SetOption(SetOptionEnum.dbMaxLocksPerFile, 15000)
        ' ReadOnly is False here, unlike CheckPendingCall, because this method edits the row.
        db = modGlobal.DAODBEngine_definst.OpenDatabase(savePath, True, False, ";pwd=DB_PASSWORD_PLACEHOLDER")
        rs = db.OpenRecordset("SELECT * FROM Calls Where Id =" & CStr(modGlobal.CallLoaded))
        ' Edit and Update enclose the one field change, and only Update saves it to the Calls
        ' table.
        If rs.Fields("Taken").Value = False Then
            rs.Edit()
            rs.Fields("Taken").Value = True
            rs.Update()
        End If
        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        db.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
    End Sub

    ''' <summary>
    ''' Runs the outgoing call for the entry chosen in cmbCallList. From GameDate 134 through 352 it
    ''' starts an instruction talk with the head coach or a player. On GameDate 365 it handles a
    ''' request for a general manager job. On any other date nothing on the panel changes.
    ''' </summary>
    Private Sub DialCall()
        Dim betterGMs, i, j, myScore As Integer
        ' The selected value is read once as a team index. The GM-offer branches use it, while the
        ' instruction branches read SelectedValue again as a player index.
        Dim teamId As Integer = CInt(cmbCallList.SelectedValue)
        Dim richerTeams, gmScore As Integer
        Dim myCredits, teamCredits As Long

        If modGlobal.League.GameDate >= 134 And modGlobal.League.GameDate <= 352 Then
            ' The entry is matched by its shown text. The subject player comes from cmbSubject,
            ' while the coach is the team's coach number 1.
            If cmbCallList.Text = "Head Coach" Then
                CD0A1 = "coachinstruct1"
                imgCaller.Image = System.Drawing.Image.FromFile(modGlobal.League.GetNonPlayerPhotoPath() & modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).GetCoachID(1)).GetNonPlayerPhoto())
                labCaller.Text = modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).GetCoachID(1)).GetFirstName() & " " & modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(modGlobal.League.TeamLoaded).GetCoachID(1)).GetLastName()
                ' The player named in the greeting comes from cmbSubject.SelectedValue, so that
                ' combo must already hold a player when the coach is dialled.
                labCallerResponse.Text = "Hello " & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetFirstName() & ". You want to talk about " & modGlobal.PlayerList.Item(cmbSubject.SelectedValue).GetFirstName() & "? OK, so what did you want to discuss?"
                dea(0).Text = "His playing style"
                dea(1).Text = "His playing time"
                dea(2).Text = "His attitude"
                dea(3).Text = "Never mind"
                For i = 0 To 3
                    deb(i).Enabled = True
                    dea(i).Visible = True
                Next
                ' The coach script uses slots 0 to 3, so slots 4 and 5 are disabled and hidden.
                ' The player script below hides slots 3 to 5 instead.
                For i = 4 To 5
                    deb(i).Enabled = False
                    dea(i).Visible = False
                Next
            Else
                ' Any entry other than "Head Coach" is taken as a player, and its SelectedValue is
                ' used as the PlayerList index.
                CD0A1 = "playerinstruct1"
                imgCaller.Image = System.Drawing.Image.FromFile(modGlobal.League.GetPhotoPath() & modGlobal.PlayerList.Item(cmbCallList.SelectedValue).GetPhoto())
                labCaller.Text = modGlobal.PlayerList.Item(cmbCallList.SelectedValue).GetFirstName() & " " & modGlobal.PlayerList.Item(cmbCallList.SelectedValue).GetLastName()
                labCallerResponse.Text = "Hello " & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetFirstName() & ". What did you want to discuss?"
                dea(0).Text = "Your playing style"
                dea(1).Text = "Your attitude"
                dea(2).Text = "Never mind"
                For i = 0 To 2
                    deb(i).Enabled = True
                    dea(i).Visible = True
                Next
                For i = 3 To 5
                    deb(i).Enabled = False
                    dea(i).Visible = False
                Next
            End If
        ElseIf modGlobal.League.GameDate = 365 Then
            ' Team indexes up to 32 go through the scoring test below, indexes 33 to 48 are
            ' offered the job at once, and higher indexes run the test again with an extra Country
            ' filter.
            If teamId <= 32 Then
                With modGlobal.NonPlayerList.Item(modGlobal.UserLoaded)
                    ' The user's score is the sum of three evaluations plus 15 per playoff trip,
                    ' 30 per title and 5 per winning season. For example, evaluations of 60, 55
                    ' and 70 with 2 playoffs, 1 title and 3 winning seasons give 185 + 30 + 30 +
                    ' 15 = 260.
                    myScore = .GetEvalDef(1) + .GetEvalOff(1) + .GetEvalPot(1) + .GMPlayoffs * 15 + .GMTitles * 30 + .GMWinSeasons * 5
                End With
                betterGMs = 0
                For i = 1 To modGlobal.NonPlayerList.Count()
                    ' Only unemployed general managers count as rivals: IsGM set, TeamID 0 and not
                    ' the user. betterGMs counts those whose score is strictly higher, so ties do
                    ' not count.
                    If modGlobal.NonPlayerList.Item(i).IsGM And modGlobal.NonPlayerList.Item(i).TeamID = 0 And Not modGlobal.NonPlayerList.Item(i).NonPlayerID = modGlobal.UserLoaded Then
                        With modGlobal.NonPlayerList.Item(i)
                            gmScore = .GetEvalDef(1) + .GetEvalOff(1) + .GetEvalPot(1) + .GMPlayoffs * 15 + .GMTitles * 30 + .GMWinSeasons * 5
                        End With
                        If gmScore > myScore Then
                            betterGMs = betterGMs + 1
                        End If
                    End If
                Next
                ' Although named myCredits, this sums the Credits of the players in depth-chart
                ' slots 1 to 8 of the team being called, not the user's team. Slots holding 0 are
                ' skipped.
                With modGlobal.TeamList.Item(teamId)
                    myCredits = 0
                    For i = 1 To 8
                        If .GetDepthChart(i) > 0 Then
                            myCredits = myCredits + modGlobal.PlayerList.Item(.GetDepthChart(i)).Credits
                        End If
                    Next
                End With
                richerTeams = 0
                For i = 1 To modGlobal.League.NumTeams
                    ' Every other team with GMID 0 is compared by the same eight-slot Credits sum,
                    ' and richerTeams counts those that total strictly more than the called team.
                    If modGlobal.TeamList.Item(i).GMID = 0 And Not modGlobal.TeamList.Item(i).TeamID = teamId Then
                        With modGlobal.TeamList.Item(i)
                            teamCredits = 0
                            For j = 1 To 8
                                If .GetDepthChart(j) > 0 Then
                                    teamCredits = teamCredits + modGlobal.PlayerList.Item(.GetDepthChart(j)).Credits
                                End If
                            Next
                        End With
                        If teamCredits > myCredits Then
                            richerTeams = richerTeams + 1
                        End If
                    End If
                Next
                ' The offer succeeds when the rivals ranked above the user are at most three more
                ' than the richer vacant teams. For example, 5 better GMs and 1 richer team gives
                ' 5 <= 4, which is false, so the user is turned down, while 2 richer teams would
                ' give 5 <= 5 and an offer.
                If betterGMs <= richerTeams + 3 Then
                    CD0A1 = "ownergmoffer1"
                    If modGlobal.fileExists(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(teamId).GetOwnerPhoto()) Then
                        imgCaller.Image = System.Drawing.Image.FromFile(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(teamId).GetOwnerPhoto())
                    Else
                        imgCaller.Image = Nothing
                    End If
                    labCaller.Text = modGlobal.TeamList.Item(teamId).GetOwnerName()
                    labCallerResponse.Text = "Hello " & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetFirstName() & ". You're interested in becoming our general manager? Sure, we'd love to have you here with us. What do you say?"
                    dea(0).Text = "Sure, I'll take the job"
                    dea(1).Text = "I changed my mind, I don't want it"
                    For i = 0 To 1
                        deb(i).Enabled = True
                        dea(i).Visible = True
                    Next
                    For i = 2 To 5
                        deb(i).Enabled = False
                        dea(i).Visible = False
                    Next
                Else
                    If modGlobal.fileExists(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(teamId).GetOwnerPhoto()) Then
                        imgCaller.Image = System.Drawing.Image.FromFile(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(teamId).GetOwnerPhoto())
                    Else
                        imgCaller.Image = Nothing
                    End If
                    labCaller.Text = modGlobal.TeamList.Item(teamId).GetOwnerName()
                    labCallerResponse.Text = "Hello " & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetFirstName() & ". You're interested in becoming our general manager? I'm sorry but you're not on our short list right now. Good luck in finding a position elsewhere."
                    ' On a refusal all six answer slots are disabled, hidden and emptied, and
                    ' CD0A1 is left unchanged, so there is nothing for the user to answer.
                    For i = 0 To 5
                        deb(i).Enabled = False
                        dea(i).Visible = False
                        dea(i).Text = ""
                    Next
                    ' The hang-up sound plays, then dcn is set to 0 before CallTimer starts, which
                    ' is the same ending order as the coachquit call.
                    modAudio.PlayNonLoopSound(True, "\audio\interface\hangup.wav")
                    dcn = 0
                    CallTimer.Enabled = True
                End If
            ElseIf teamId > 32 And teamId <= 48 Then
                ' Teams 33 through 48 skip the scoring and always make the offer, using the same
                ' owner photo, text and two answers as a successful test.
                CD0A1 = "ownergmoffer1"
                If modGlobal.fileExists(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(teamId).GetOwnerPhoto()) Then
                    imgCaller.Image = System.Drawing.Image.FromFile(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(teamId).GetOwnerPhoto())
                Else
                    imgCaller.Image = Nothing
                End If
                labCaller.Text = modGlobal.TeamList.Item(teamId).GetOwnerName()
                labCallerResponse.Text = "Hello " & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetFirstName() & ". You're interested in becoming our general manager? Sure, we'd love to have you here with us. What do you say?"
                dea(0).Text = "Sure, I'll take the job"
                dea(1).Text = "I changed my mind, I don't want it"
                For i = 0 To 1
                    deb(i).Enabled = True
                    dea(i).Visible = True
                Next
                For i = 2 To 5
                    deb(i).Enabled = False
                    dea(i).Visible = False
                Next
            Else
                ' For teams above 48 the user's score uses the same formula as the first branch.
                With modGlobal.NonPlayerList.Item(modGlobal.UserLoaded)
                    myScore = .GetEvalDef(1) + .GetEvalOff(1) + .GetEvalPot(1) + .GMPlayoffs * 15 + .GMTitles * 30 + .GMWinSeasons * 5
                End With
                betterGMs = 0
                For i = 1 To modGlobal.NonPlayerList.Count()
                    ' Here rivals must also have a Country value greater than 1. With that extra
                    ' filter, betterGMs can only be equal to or lower than the first branch would
                    ' give.
                    If modGlobal.NonPlayerList.Item(i).IsGM And modGlobal.NonPlayerList.Item(i).TeamID = 0 And Not modGlobal.NonPlayerList.Item(i).NonPlayerID = modGlobal.UserLoaded And modGlobal.NonPlayerList.Item(i).Country > 1 Then
                        With modGlobal.NonPlayerList.Item(i)
                            gmScore = .GetEvalDef(1) + .GetEvalOff(1) + .GetEvalPot(1) + .GMPlayoffs * 15 + .GMTitles * 30 + .GMWinSeasons * 5
                        End With
                        If gmScore > myScore Then
                            betterGMs = betterGMs + 1
                        End If
                    End If
                Next
                ' The called team's Credits and the richer-team count are worked out the same way
                ' as for teams up to 32.
                With modGlobal.TeamList.Item(teamId)
                    myCredits = 0
                    For i = 1 To 8
                        If .GetDepthChart(i) > 0 Then
                            myCredits = myCredits + modGlobal.PlayerList.Item(.GetDepthChart(i)).Credits
                        End If
                    Next
                End With
                richerTeams = 0
                For i = 1 To modGlobal.League.NumTeams
                    If modGlobal.TeamList.Item(i).GMID = 0 And Not modGlobal.TeamList.Item(i).TeamID = teamId Then
                        With modGlobal.TeamList.Item(i)
                            teamCredits = 0
                            For j = 1 To 8
                                If .GetDepthChart(j) > 0 Then
                                    teamCredits = teamCredits + modGlobal.PlayerList.Item(.GetDepthChart(j)).Credits
                                End If
                            Next
                        End With
                        If teamCredits > myCredits Then
                            richerTeams = richerTeams + 1
                        End If
                    End If
                Next
                ' The threshold is the same as in the first branch: betterGMs must not exceed
                ' richerTeams plus 3.
                If betterGMs <= richerTeams + 3 Then
                    CD0A1 = "ownergmoffer1"
                    If modGlobal.fileExists(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(teamId).GetOwnerPhoto()) Then
                        imgCaller.Image = System.Drawing.Image.FromFile(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(teamId).GetOwnerPhoto())
                    Else
                        imgCaller.Image = Nothing
                    End If
                    labCaller.Text = modGlobal.TeamList.Item(teamId).GetOwnerName()
                    labCallerResponse.Text = "Hello " & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetFirstName() & ". You're interested in becoming our general manager? Sure, we'd love to have you here with us. What do you say?"
                    dea(0).Text = "Sure, I'll take the job"
                    dea(1).Text = "I changed my mind, I don't want it"
                    For i = 0 To 1
                        deb(i).Enabled = True
                        dea(i).Visible = True
                    Next
                    For i = 2 To 5
                        deb(i).Enabled = False
                        dea(i).Visible = False
                    Next
                Else
                    If modGlobal.fileExists(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(teamId).GetOwnerPhoto()) Then
                        imgCaller.Image = System.Drawing.Image.FromFile(modGlobal.League.GetOwnerPhotoPath() & modGlobal.TeamList.Item(teamId).GetOwnerPhoto())
                    Else
                        imgCaller.Image = Nothing
                    End If
                    labCaller.Text = modGlobal.TeamList.Item(teamId).GetOwnerName()
                    ' The refusal text matches the first branch, and the steps that follow clear
                    ' the answer slots and hang up in the same order.
                    labCallerResponse.Text = "Hello " & modGlobal.NonPlayerList.Item(modGlobal.UserLoaded).GetFirstName() & ". You're interested in becoming our general manager? I'm sorry but you're not on our short list right now. Good luck in finding a position elsewhere."
                    For i = 0 To 5
                        deb(i).Enabled = False
                        dea(i).Visible = False
                        dea(i).Text = ""
                    Next
                    ' Here too the hang-up sound plays before dcn is set to 0 and CallTimer is
                    ' started.
                    modAudio.PlayNonLoopSound(True, "\audio\interface\hangup.wav")
                    dcn = 0
                    CallTimer.Enabled = True
                End If
            End If
        End If
    End Sub
End Class
