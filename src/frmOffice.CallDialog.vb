' Runs the branching phone conversations of the office screen through one click handler that acts
' as a state machine keyed on the text in callerState. Each click is first turned into an index 0
' to 5 among the six response buttons. The handler then rewrites the caller's reply and the option
' labels, enables only the buttons that carry an option, and moves callerState to the next step.
' Multi-step dialogs keep earlier answers in callerVariable(1) to callerVariable(3) between
' clicks. The final step turns those answers into clsSuggestion entries, attitude and preference
' changes, owner plans or job changes in PlayerList, NonPlayerList, TeamList and SuggestionList. A
' call ends by disabling and clearing all six options, playing the hang-up sound, zeroing
' callerCounter and enabling CallTimer, and the ownermeeting and ownerendmeeting endings also call
' MarkCallTaken.
Partial Public Class frmOffice
    ''' <summary>
    ''' The six option labels, returned from dea. Index x here always goes with index x of
    ''' lstSelection: the handler makes a label visible exactly when it enables the matching button.
    ''' </summary>
    Private ReadOnly Property labSelection As Label()
        Get
            Return dea
        End Get
    End Property
    ''' <summary>
    ''' The six clickable response buttons, returned from deb. The handler finds which one was
    ''' clicked by comparing names, so each button needs a distinct Name for its index to be
    ''' identified.
    ''' </summary>
    Private ReadOnly Property lstSelection As Button()
        Get
            Return deb
        End Get
    End Property
    ''' <summary>
    ''' The current step of the conversation, stored in CD0A1. The handler compares it with fixed
    ''' strings such as "coachinstruct_a1". A value that no branch matches makes a click do nothing
    ''' except play the beep.
    ''' </summary>
    Private Property callerState As String
        Get
            Return CD0A1
        End Get
        Set(ByVal value As String)
            CD0A1 = value
        End Set
    End Property
    ''' <summary>
    ''' Stored in dcn. Every ending of a call in the handler sets it to 0 just before it enables
    ''' CallTimer.
    ''' </summary>
    Private Property callerCounter As Short
        Get
            Return dcn
        End Get
        Set(ByVal value As Short)
            dcn = value
        End Set
    End Property

    ''' <summary>
    ''' Handles a click on any of the six response buttons. It plays a beep, works out clickedID,
    ''' and then takes exactly one branch for the current callerState. A branch that continues the
    ''' dialog stores the answer, sets callerState to the next step and lays out new options. A
    ''' branch that finishes the dialog applies its effects, then disables and blanks all options
    ''' and restarts CallTimer. Because the disabled buttons cannot be clicked, a finished call
    ''' receives no more input even when callerState is left unchanged.
    ''' </summary>
    Private Sub lstSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'This is the handler for all of the responses in the conversation dialogs
        Dim tempReturn As Boolean
        Dim x, tempInt As Integer
        Dim tempShort As Short
        ' This starts at 0, so a sender whose name matches no button is treated as the first
        ' option.
        Dim clickedID As Short = 0

        ' The beep plays on every click, before callerState is checked, so even a click that
        ' changes nothing is heard.
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        'Figure out which listbox was clicked and get its ID
        For x = 0 To 5
            ' sender.name is resolved by late binding. The loop does not stop at the first match,
            ' so if two buttons shared a name the higher index would win.
            If lstSelection(x).Name = sender.name Then clickedID = x
        Next

        ' The opening menu when the user calls the coach about a player. Options 0 to 2 each open
        ' a sub-dialog, and any other index falls to the Else branch, which hangs up.
        If callerState = "coachinstruct1" Then
            'Tell coach whats up
            If clickedID = 0 Then
                'Player Shoot Threes
                callerState = "coachinstruct_a1"
                ' Shot-selection sub-dialog. Its four options come in the order threes, jumpers,
                ' post, drive, and coachinstruct_a1 stores them as 1 to 4.
                labCallerResponse.Text = "OK so what do you think should be done about the way he plays?"
                labSelection(0).Text = "He should shoot more threes"
                labSelection(1).Text = "He should shoot more jumpers"
                labSelection(2).Text = "He should post up more"
                labSelection(3).Text = "He should drive more"
                labSelection(4).Text = ""
                labSelection(5).Text = ""
                ' Only buttons 0 to 3 are enabled and labels 4 and 5 are hidden. The next step can
                ' therefore only get clickedID 0 to 3, which keeps callerVariable(1) within 1 to
                ' 4.
                For x = 0 To 3
                    lstSelection(x).Enabled = True
                    labSelection(x).Visible = True
                Next x
                For x = 4 To 5
                    lstSelection(x).Enabled = False
                    labSelection(x).Visible = False
                Next x
            ElseIf clickedID = 1 Then
                'Adjust playing time
                callerState = "coachinstruct_b1"
                ' Playing-time sub-dialog using all six options. They run from the largest
                ' increase to the largest cut, and coachinstruct_b1 stores them as 1 to 6.
                ' coachinstruct_b2 treats values above 3 as cuts.
                labCallerResponse.Text = "Alright well what would you like to see happen with his playing time?"
                labSelection(0).Text = "He should play significantly more"
                labSelection(1).Text = "He needs a decent bump in minutes"
                labSelection(2).Text = "I'd like to see a few more minutes"
                labSelection(3).Text = "Play him a little bit less"
                labSelection(4).Text = "He shouldn't play nearly as much"
                labSelection(5).Text = "I want his minutes cut drastically"
                ' All six buttons are enabled here because all six options carry text.
                For x = 0 To 5
                    lstSelection(x).Enabled = True
                    labSelection(x).Visible = True
                Next x
            ElseIf clickedID = 2 Then
                'Yell at player
                callerState = "coachinstruct_c1"
                ' Sub-dialog for a message to the player. It has four options, and
                ' coachinstruct_c1 stores them as callerVariable(1) values 1 to 4.
                labCallerResponse.Text = "Alright well what would you like for me to talk to him about?"
                labSelection(0).Text = "Tell him to chill out a bit"
                labSelection(1).Text = "Tell him to be a better teammate"
                labSelection(2).Text = "Tell him to stop getting in fights"
                labSelection(3).Text = "Tell him lose the attitude or hes gone"
                labSelection(4).Text = ""
                labSelection(5).Text = ""
                For x = 0 To 3
                    lstSelection(x).Enabled = True
                    labSelection(x).Visible = True
                Next x
                For x = 4 To 5
                    lstSelection(x).Enabled = False
                    labSelection(x).Visible = False
                Next x
            Else
                'Nevermind
                labCallerResponse.Text = "OK well then why did you waste my time calling me?"
                ' Declining ends the call without changing callerState. No further step runs
                ' because every button is disabled here.
                For x = 0 To 5
                    lstSelection(x).Enabled = False
                    labSelection(x).Visible = False
                    labSelection(x).Text = ""
                Next x

                'Play a sound and end the call
                PlayNonLoopSound(True, "\audio\interface\hangup.wav")
                ' Zeroing callerCounter and then enabling CallTimer is the pair of steps that
                ' closes each call in this handler.
                callerCounter = 0
                CallTimer.Enabled = True

            End If
        ElseIf callerState = "playerinstruct1" Then
            'Tell me whats up
            If clickedID = 0 Then
                'Adjust Slider
                callerState = "playerinstruct_a1"
                ' The player version of the shot-selection dialog. It uses the same four skills in
                ' the same order as the coach version. Its final step, playerinstruct_a3, has no
                ' approval roll.
                labCallerResponse.Text = "OK so what do you want me to work on?"
                labSelection(0).Text = "Shoot more threes"
                labSelection(1).Text = "Shoot more jumpers"
                labSelection(2).Text = "Post up more"
                labSelection(3).Text = "Drive more"
                labSelection(4).Text = ""
                labSelection(5).Text = ""
                For x = 0 To 3
                    lstSelection(x).Enabled = True
                    labSelection(x).Visible = True
                Next x
                For x = 4 To 5
                    lstSelection(x).Enabled = False
                    labSelection(x).Visible = False
                Next x
            ElseIf clickedID = 1 Then
                'Yell at coach
                callerState = "playerinstruct_b1"
                ' The player version of the behaviour dialog. playerinstruct_b1 stores its four
                ' options as 1 to 4, and those values share the 61 to 64 suggestion IDs used by
                ' coachinstruct_c1.
                labCallerResponse.Text = "Alright well what's up?"
                labSelection(0).Text = "You need to chill out a bit"
                labSelection(1).Text = "You need to be a better teammate"
                labSelection(2).Text = "You need to stop getting in fights"
                labSelection(3).Text = "Either lose the attitude or you're gone"
                labSelection(4).Text = ""
                labSelection(5).Text = ""
                For x = 0 To 3
                    lstSelection(x).Enabled = True
                    labSelection(x).Visible = True
                Next x
                For x = 4 To 5
                    lstSelection(x).Enabled = False
                    labSelection(x).Visible = False
                Next x
            Else
                'Nevermind
                labCallerResponse.Text = "OK well then why did you waste my time calling me?"
                ' Declining ends the player call the same way as the coach call: all options are
                ' blanked and callerState is left as it is.
                For x = 0 To 5
                    lstSelection(x).Enabled = False
                    labSelection(x).Visible = False
                    labSelection(x).Text = ""
                Next x

                'Play a sound and end the call
                PlayNonLoopSound(True, "\audio\interface\hangup.wav")
                callerCounter = 0
                CallTimer.Enabled = True

            End If

        ElseIf callerState = "coachinstruct_a1" Then
            'What is the coach gonna do?
            'Store Response 1 (the other half will come next step)
            callerState = "coachinstruct_a2"
            ' The skill to do more of is stored 1-based: 1 threes, 2 jumpers, 3 post, 4 drive. It
            ' later becomes the tens digit of SuggestionID.
            callerVariable(1) = (clickedID + 1)

            'Gather questions for step 3
            labCallerResponse.Text = "OK and he should do this at the expense of what part of his game?"
            ' The skill to give up is listed in the same order, so callerVariable(2) uses the same
            ' 1 to 4 mapping. Picking the same skill on both steps is allowed, and the preference
            ' shift then cancels out.
            labSelection(0).Text = "He should shoot fewer threes"
            labSelection(1).Text = "He should shoot fewer jumpers"
            labSelection(2).Text = "He should post up less"
            labSelection(3).Text = "He should drive less"
            labSelection(4).Text = ""
            labSelection(5).Text = ""
            For x = 0 To 3
                lstSelection(x).Enabled = True
                labSelection(x).Visible = True
            Next x
            For x = 4 To 5
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
            Next x

        ElseIf callerState = "coachinstruct_a2" Then
            'How long will this "experiment" last?
            callerState = "coachinstruct_a3"
            ' callerVariable(1) is kept from the previous click, and this click adds the skill to
            ' give up.
            callerVariable(2) = (clickedID + 1)
            labCallerResponse.Text = "Alright and how long would you like this experiment to last?"
            ' The four durations become callerVariable(3) values 1 to 4. Length is later set to
            ' that value times 7, giving 7, 14, 21 or 28, so "1 month" is stored as 28.
            labSelection(0).Text = "1 week"
            labSelection(1).Text = "2 weeks"
            labSelection(2).Text = "3 weeks"
            labSelection(3).Text = "1 month"
            labSelection(4).Text = ""
            labSelection(5).Text = ""
            For x = 0 To 3
                lstSelection(x).Enabled = True
                labSelection(x).Visible = True
            Next x
            For x = 4 To 5
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
            Next x

        ElseIf callerState = "coachinstruct_a3" Then
            'Alright we finished the input portion of buiding a suggestion
            callerVariable(3) = (clickedID + 1)
            ' Approval roll from 1 to 100 against the coach's experience times 3 plus titles times
            ' 5. For example, experience 10 and 2 titles give a threshold of 40, so rolls of 40 to
            ' 100 pass, a 61% chance. A threshold of 101 or more can never be reached, so such a
            ' coach always refuses.
            tempInt = Int(Rnd() * 100) + 1
            If tempInt >= (NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).GetExperience(1) * 3) + (NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).GetTitles(1) * 5) Then
                tempReturn = True
            Else
                tempReturn = False
            End If

            'If the coach thought this wasnt likely to happen then why am I doing it?
            If tempReturn = False Then
                'But first set the attitude!
                tempInt = Int(Rnd() * 10) + 1
                ' Second roll from 1 to 10 against the coach's Personality plus 1. With
                ' Personality 6, rolls of 8 to 10 (30%) draw the blunt reply and cost 5 Attitude.
                ' With Personality 9 or more, the polite reply always shows.
                If tempInt > NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).Personality + 1 Then
                    labCallerResponse.Text = "OK well here's how it is. I'm the coach - you're not so just leave the coaching to me, ok?"
                    ' Attitude is lowered by 5 with no lower bound applied here.
                    NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).Attitude = NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).Attitude - 5
                Else
                    labCallerResponse.Text = "Well, it's great that you have an opinion on how the team should be run but I think right now we'll just stick with what we're doing."
                End If

            Else
                'This is where I insert the suggestion
                labCallerResponse.Text = "Alright well I can't make any promises but I'll mention it to him. If he takes it badly though I'll make sure he knows who suggested it."

                'First - check to make sure an identical suggestion doesnt exist
                For tempShort = 1 To SuggestionList.Count
                    ' An existing suggestion blocks a new one when it is for the same player, is
                    ' still running (Length greater than TimeExpired), and has SuggestionID
                    ' divided by 10 and floored equal to the chosen skill. For example, ID 32
                    ' gives 3, so it blocks any new "post up more" request whatever skill was
                    ' given up. IDs 61 to 64 and 101 to 106 floor to 6 and 10, so they never
                    ' collide with 1 to 4.
                    If SuggestionList.Item(tempShort).Player = cmbSubject.SelectedValue And SuggestionList.Item(tempShort).Length > SuggestionList.Item(tempShort).TimeExpired And Int(SuggestionList.Item(tempShort).SuggestionID / 10) = (callerVariable(1)) Then
                        tempReturn = False
                    End If
                Next

                If tempReturn = True Then
                    Dim tempSuggestion As clsSuggestion
                    ' A suggestion is created only when the coach approved and no matching active
                    ' suggestion exists. tempReturn carries both of those results into this point.
                    tempSuggestion = New clsSuggestion

                    With tempSuggestion
                        ' Length is counted in days, as weeks times 7, and TimeExpired starts at
                        ' 0, so the suggestion counts as active from the moment it is added.
                        .Length = (callerVariable(3) * 7)
                        .Player = cmbSubject.SelectedValue
                        ' The coachinstruct_a and coachinstruct_b suggestions record SuggestedBy
                        ' 2. The coachinstruct_c and player-dialog suggestions record 3.
                        .SuggestedBy = 2
                        .SuggestedTo = 3
                        ' The two skill choices are packed into one number as tens and units. For
                        ' example, more threes (1) with fewer post-ups (3) gives 13, and the
                        ' duplicate check reads the tens digit back out.
                        .SuggestionID = (callerVariable(1) * 10) + callerVariable(2)
                        .TeamID = League.TeamLoaded
                        .TimeExpired = 0
                    End With
                    SuggestionList.Add(tempSuggestion)

                    Dim tempPlayer As clsPlayer
                    ' The player is taken from cmbSubject here, and the same SelectedValue was
                    ' used as the suggestion's Player.
                    tempPlayer = PlayerList.Item(cmbSubject.SelectedValue)

                    Dim tempX As Integer
                    ' tempX is the amount moved between preferences. It is 5 unless the given-up
                    ' preference is below 5, in which case it is that preference's whole value.
                    ' For example, post at 3 gives tempX 3: post goes from 3 to 0 and the favoured
                    ' skill rises by 3.
                    tempX = 5
                    If callerVariable(2) = 1 Then
                        If tempPlayer.GetPrefPerim(2) < 5 Then tempX = tempPlayer.GetPrefPerim(2)
                    ElseIf callerVariable(2) = 2 Then
                        If tempPlayer.GetPrefJumper(2) < 5 Then tempX = tempPlayer.GetPrefJumper(2)
                    ElseIf callerVariable(2) = 3 Then
                        If tempPlayer.GetPrefPost(2) < 5 Then tempX = tempPlayer.GetPrefPost(2)
                    ElseIf callerVariable(2) = 4 Then
                        If tempPlayer.GetPrefDrive(2) < 5 Then tempX = tempPlayer.GetPrefDrive(2)
                    End If

                    ' The favoured skill is raised before the given-up one is lowered, and both
                    ' use the same tempX. When the two skills are the same, the net change is
                    ' zero.
                    If callerVariable(1) = 1 Then
                        tempPlayer.SetPrefPerim(tempPlayer.GetPrefPerim(2) + tempX, 2)
                    ElseIf callerVariable(1) = 2 Then
                        tempPlayer.SetPrefJumper(tempPlayer.GetPrefJumper(2) + tempX, 2)
                    ElseIf callerVariable(1) = 3 Then
                        tempPlayer.SetPrefPost(tempPlayer.GetPrefPost(2) + tempX, 2)
                    ElseIf callerVariable(1) = 4 Then
                        tempPlayer.SetPrefDrive(tempPlayer.GetPrefDrive(2) + tempX, 2)
                    End If
                    If callerVariable(2) = 1 Then
                        tempPlayer.SetPrefPerim(tempPlayer.GetPrefPerim(2) - tempX, 2)
                    ElseIf callerVariable(2) = 2 Then
                        tempPlayer.SetPrefJumper(tempPlayer.GetPrefJumper(2) - tempX, 2)
                    ElseIf callerVariable(2) = 3 Then
                        tempPlayer.SetPrefPost(tempPlayer.GetPrefPost(2) - tempX, 2)
                    ElseIf callerVariable(2) = 4 Then
                        tempPlayer.SetPrefDrive(tempPlayer.GetPrefDrive(2) - tempX, 2)
                    End If

                    ' Only experiments longer than one week can upset the player. A roll from 1 to
                    ' 90 above Personality lowers AttitudeC by callerVariable(3) plus 1, which is
                    ' 3 for two weeks and 5 for a month. With Personality 60 that happens on 30 of
                    ' 90 rolls. With Personality 90 or more it never happens.
                    If callerVariable(3) > 1 Then
                        tempInt = Int(Rnd() * 90) + 1
                        If tempInt > tempPlayer.Personality Then
                            tempPlayer.AttitudeC = tempPlayer.AttitudeC - (callerVariable(3)) - 1
                        End If
                    End If
                    ' This only clears the local reference. The changes made through it stay on
                    ' the PlayerList item.
                    tempPlayer = Nothing

                End If

            End If

            ' End the call
            For x = 0 To 5
                ' This ending runs after both the refusal and the acceptance of coachinstruct_a3,
                ' so every outcome closes the call.
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
                labSelection(x).Text = ""
            Next x

            'Play a sound and end the call
            PlayNonLoopSound(True, "\audio\interface\hangup.wav")
            callerCounter = 0
            CallTimer.Enabled = True

        ElseIf callerState = "coachinstruct_b1" Then
            'How long will this "experiment" last?
            callerState = "coachinstruct_b2"
            ' Stores the playing-time choice as 1 to 6. Values 1 to 3 ask for more minutes, and 4
            ' to 6 ask for fewer.
            callerVariable(1) = (clickedID + 1)
            ' The duration asked for here is stored in callerVariable(2), not callerVariable(3) as
            ' in the shot dialog.
            labCallerResponse.Text = "Alright and how long would you like this experiment to last?"
            labSelection(0).Text = "1 week"
            labSelection(1).Text = "2 weeks"
            labSelection(2).Text = "3 weeks"
            labSelection(3).Text = "1 month"
            labSelection(4).Text = ""
            labSelection(5).Text = ""
            For x = 0 To 3
                lstSelection(x).Enabled = True
                labSelection(x).Visible = True
            Next x
            For x = 4 To 5
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
            Next x

        ElseIf callerState = "coachinstruct_b2" Then
            'Alright we finished the input portion of buiding a suggestion
            callerVariable(2) = (clickedID + 1)
            ' The same experience and titles approval roll, and the same Personality-based reply,
            ' as coachinstruct_a3.
            tempInt = Int(Rnd() * 100) + 1
            If tempInt >= (NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).GetExperience(1) * 3) + (NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).GetTitles(1) * 5) Then
                tempReturn = True
            Else
                tempReturn = False
            End If

            'If the coach thought this wasnt likely to happen then why am I doing it?
            If tempReturn = False Then
                'But first set the attitude!
                tempInt = Int(Rnd() * 10) + 1
                If tempInt > NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).Personality + 1 Then
                    labCallerResponse.Text = "OK well here's how it is. I'm the coach - you're not so just leave the coaching to me, ok?"
                    NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).Attitude = NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).Attitude - 5
                Else
                    labCallerResponse.Text = "Well, it's great that you have an opinion on how the team should be run but I think right now we'll just stick with what we're doing."
                End If

            Else
                'This is where I insert the suggestion
                labCallerResponse.Text = "Well OK. I'm willing to at least give it a shot but you better not hold it against me if it doesn't work out very well."

                'First - check to make sure an identical suggestion doesnt exist
                For tempShort = 1 To SuggestionList.Count
                    ' For playing time, the duplicate key is the exact SuggestionID,
                    ' callerVariable(1) plus 100. An active "more minutes" suggestion therefore
                    ' does not block a "fewer minutes" one for the same player.
                    If SuggestionList.Item(tempShort).Player = cmbSubject.SelectedValue And SuggestionList.Item(tempShort).Length > SuggestionList.Item(tempShort).TimeExpired And SuggestionList.Item(tempShort).SuggestionID = (callerVariable(1) + 100) Then
                        tempReturn = False
                    End If
                Next

                If tempReturn = True Then
                    Dim tempSuggestion As clsSuggestion
                    tempSuggestion = New clsSuggestion

                    With tempSuggestion
                        ' Days come from callerVariable(2) here, because this dialog has only two
                        ' answers.
                        .Length = (callerVariable(2) * 7)
                        .Player = cmbSubject.SelectedValue
                        .SuggestedBy = 2
                        .SuggestedTo = 3
                        ' IDs 101 to 106 keep playing-time suggestions apart from shot suggestions
                        ' (11 to 44) and message suggestions (61 to 64).
                        .SuggestionID = (callerVariable(1) + 100)
                        .TeamID = League.TeamLoaded
                        .TimeExpired = 0
                    End With
                    SuggestionList.Add(tempSuggestion)

                    Dim tempPlayer As clsPlayer
                    tempPlayer = PlayerList.Item(cmbSubject.SelectedValue)

                    ' For a cut (4 to 6), a roll from 1 to 90 above Personality lowers AttitudeC
                    ' by 1, 2 or 3. For an increase (1 to 3), a roll below PlayingTime raises it
                    ' by 3, 2 or 1. With PlayingTime 30, a raise happens on rolls 1 to 29, which
                    ' is 29 of 90.
                    If callerVariable(1) > 3 Then
                        tempInt = Int(Rnd() * 90) + 1
                        If tempInt > tempPlayer.Personality Then
                            tempPlayer.AttitudeC = tempPlayer.AttitudeC - (callerVariable(1) - 3)
                        End If
                    Else
                        tempInt = Int(Rnd() * 90) + 1
                        If tempInt < tempPlayer.PlayingTime Then
                            tempPlayer.AttitudeC = tempPlayer.AttitudeC + (4 - (callerVariable(1)))
                            ' Only the raise is capped, at 100. The cut branch applies no floor.
                            If tempPlayer.AttitudeC > 100 Then tempPlayer.AttitudeC = 100
                        End If
                    End If
                    tempPlayer = Nothing

                End If

            End If

            ' End the call
            For x = 0 To 5
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
                labSelection(x).Text = ""
            Next x

            'Play a sound and end the call
            PlayNonLoopSound(True, "\audio\interface\hangup.wav")
            callerCounter = 0
            CallTimer.Enabled = True

        ElseIf callerState = "coachinstruct_c1" Then
            'Tell Player how it is
            'I need a result here
            callerVariable(1) = (clickedID + 1)
            ' The message step reads its player from cmbCallList, while the shot and playing-time
            ' steps use cmbSubject. A roll from 1 to 100 at or below that player's Personality
            ' means the message is taken well. With Personality 70, that is a 70% chance.
            tempInt = Int(Rnd() * 100) + 1
            If callerVariable(1) = 1 Then
                ' callerVariable(3) holds the suggestion length in weeks. Messages 1, 2 and 4 last
                ' two weeks (14 days), and message 3 lasts one week.
                callerVariable(3) = 2
                'Be a team player - work super work day everyday
                If tempInt <= PlayerList.Item(cmbCallList.SelectedValue).Personality Then
                    tempReturn = True
                    labCallerResponse.Text = "Alright, he'll probably be receptive to that."
                Else
                    tempReturn = False
                    labCallerResponse.Text = "OK but knowing him he's probably not going to like that message."
                    ' A badly received message lowers both AttitudeC and AttitudeO. Any result at
                    ' or below 0 is set to 1, so for example 1 minus 1 ends at 1, not 0. The loss
                    ' grows with the message: 1, 2, 5 to 9, then 5 to 14.
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = PlayerList.Item(cmbCallList.SelectedValue).AttitudeC - 1
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeC <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = 1
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = PlayerList.Item(cmbCallList.SelectedValue).AttitudeO - 1
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeO <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = 1
                End If
            ElseIf callerVariable(1) = 2 Then
                'Dude, chill - cant you just get along with everyone?
                callerVariable(3) = 2
                ' Same test as message 1, with a fixed loss of 2 on each attitude.
                If tempInt <= PlayerList.Item(cmbCallList.SelectedValue).Personality Then
                    tempReturn = True
                    labCallerResponse.Text = "Alright, he'll probably be receptive to that."
                Else
                    tempReturn = False
                    labCallerResponse.Text = "OK but knowing him he's probably not going to like that message."
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = PlayerList.Item(cmbCallList.SelectedValue).AttitudeC - 2
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeC <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = 1
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = PlayerList.Item(cmbCallList.SelectedValue).AttitudeO - 2
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeO <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = 1
                End If
            ElseIf callerVariable(1) = 3 Then
                'Dude, just chill out a little bit.
                callerVariable(3) = 1
                ' For messages 3 and 4, tempReturn is set True before the roll. The roll can still
                ' set it False, so the outcome matches messages 1 and 2.
                tempReturn = True
                If tempInt <= PlayerList.Item(cmbCallList.SelectedValue).Personality Then
                    labCallerResponse.Text = "Alright, he'll probably be receptive to that."
                Else
                    tempReturn = False
                    labCallerResponse.Text = "OK but knowing him he's probably not going to like that message."
                    ' Separate Rnd calls are used for AttitudeC and AttitudeO, so the two losses
                    ' can differ. Each loss is 5 to 9.
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = PlayerList.Item(cmbCallList.SelectedValue).AttitudeC - ((Int(Rnd() * 5)) + 5)
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeC <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = 1
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = PlayerList.Item(cmbCallList.SelectedValue).AttitudeO - ((Int(Rnd() * 5)) + 5)
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeO <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = 1
                End If
            ElseIf callerVariable(1) = 4 Then
                'Get out of her before I get her a directions outta town.
                callerVariable(3) = 2
                tempReturn = True
                If tempInt <= PlayerList.Item(cmbCallList.SelectedValue).Personality Then
                    labCallerResponse.Text = "Alright, he'll probably be receptive to that."
                Else
                    tempReturn = False
                    labCallerResponse.Text = "OK but knowing him he's probably not going to like that message."
                    ' Int(Rnd * 10) plus 5 gives losses of 5 to 14, drawn separately for each
                    ' attitude.
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = PlayerList.Item(cmbCallList.SelectedValue).AttitudeC - ((Int(Rnd() * 10)) + 5)
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeC <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = 1
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = PlayerList.Item(cmbCallList.SelectedValue).AttitudeO - ((Int(Rnd() * 10)) + 5)
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeO <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = 1
                End If
            End If

            'Insert suggestion
            'First - check to make sure an identical suggestion doesnt exist
            For tempShort = 1 To SuggestionList.Count
                ' A badly received message has already set tempReturn False, so only an accepted
                ' message can reach the insert. IDs 61 to 64 map back to messages 1 to 4 by
                ' subtracting 60, and Int leaves a whole number unchanged.
                If SuggestionList.Item(tempShort).Player = cmbCallList.SelectedValue And SuggestionList.Item(tempShort).Length > SuggestionList.Item(tempShort).TimeExpired And Int(SuggestionList.Item(tempShort).SuggestionID - 60) = callerVariable(1) Then
                    tempReturn = False
                End If
            Next

            If tempReturn = True Then
                Dim tempSuggestion As clsSuggestion
                tempSuggestion = New clsSuggestion

                With tempSuggestion
                    .Length = (callerVariable(3) * 7)
                    ' Player and the duplicate check both use cmbCallList, so the two stay
                    ' consistent with each other.
                    .Player = cmbCallList.SelectedValue
                    .SuggestedBy = 3
                    .SuggestedTo = 3
                    .SuggestionID = (callerVariable(1) + 60)
                    .TeamID = League.TeamLoaded
                    .TimeExpired = 0
                End With
                SuggestionList.Add(tempSuggestion)

            End If

            ' End the call
            For x = 0 To 5
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
                labSelection(x).Text = ""
            Next x

            'Play a sound and end the call
            PlayNonLoopSound(True, "\audio\interface\hangup.wav")
            callerCounter = 0
            CallTimer.Enabled = True


        ElseIf callerState = "playerinstruct_a1" Then
            'What am I gonna do?
            'Store Response 1 (the other half will come next step)
            callerState = "playerinstruct_a2"
            ' Stores the skill to do more of as 1 to 4, exactly as coachinstruct_a1 does.
            callerVariable(1) = (clickedID + 1)

            'Gather questions for step 3
            labCallerResponse.Text = "OK and I should do this at the expense of what part of my game?"
            labSelection(0).Text = "Shoot fewer threes"
            labSelection(1).Text = "Shoot fewer jumpers"
            labSelection(2).Text = "Post up less"
            labSelection(3).Text = "Drive less"
            labSelection(4).Text = ""
            labSelection(5).Text = ""
            For x = 0 To 3
                lstSelection(x).Enabled = True
                labSelection(x).Visible = True
            Next x
            For x = 4 To 5
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
            Next x

        ElseIf callerState = "playerinstruct_a2" Then
            'How long will this "experiment" last?
            callerState = "playerinstruct_a3"
            ' Stores the skill to give up, and the next step asks for a duration with the same
            ' four options as the coach dialog.
            callerVariable(2) = (clickedID + 1)
            labCallerResponse.Text = "Alright and how long would you like this experiment to last?"
            labSelection(0).Text = "1 week"
            labSelection(1).Text = "2 weeks"
            labSelection(2).Text = "3 weeks"
            labSelection(3).Text = "1 month"
            labSelection(4).Text = ""
            labSelection(5).Text = ""
            For x = 0 To 3
                lstSelection(x).Enabled = True
                labSelection(x).Visible = True
            Next x
            For x = 4 To 5
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
            Next x

        ElseIf callerState = "playerinstruct_a3" Then
            'Alright we finished the input portion of buiding a suggestion
            callerVariable(3) = (clickedID + 1)
            ' The player agrees without any approval roll, so the insert depends only on the
            ' duplicate check.
            labCallerResponse.Text = "Alright well I will do my best and see how it goes."

            'First - check to make sure an identical suggestion doesnt exist
            tempReturn = True
            ' tempReturn is set True here because a fresh local Boolean starts False and this path
            ' has no roll to set it. Without that line, the insert below could never run.
            For tempShort = 1 To SuggestionList.Count
                ' Uses the same tens-digit key as coachinstruct_a3, and the check ignores
                ' SuggestedBy. An active shot suggestion from either dialog therefore blocks a new
                ' one for the same skill and player.
                If SuggestionList.Item(tempShort).Player = cmbCallList.SelectedValue And SuggestionList.Item(tempShort).Length > SuggestionList.Item(tempShort).TimeExpired And Int(SuggestionList.Item(tempShort).SuggestionID / 10) = (callerVariable(1)) Then
                    tempReturn = False
                End If
            Next

            If tempReturn = True Then
                Dim tempSuggestion As clsSuggestion
                tempSuggestion = New clsSuggestion

                With tempSuggestion
                    .Length = (callerVariable(3) * 7)
                    .Player = cmbCallList.SelectedValue
                    .SuggestedBy = 3
                    .SuggestedTo = 3
                    .SuggestionID = (callerVariable(1) * 10) + callerVariable(2)
                    .TeamID = League.TeamLoaded
                    .TimeExpired = 0
                End With
                SuggestionList.Add(tempSuggestion)

                Dim tempPlayer As clsPlayer
                ' The player comes from cmbCallList, the same control that was used for the
                ' suggestion's Player.
                tempPlayer = PlayerList.Item(cmbCallList.SelectedValue)

                Dim tempX As Integer
                ' Same preference shift as in the coach dialog. The given-up preference loses at
                ' most 5, or all of its value when that is below 5, and the favoured one gains the
                ' same amount.
                tempX = 5
                If callerVariable(2) = 1 Then
                    If tempPlayer.GetPrefPerim(2) < 5 Then tempX = tempPlayer.GetPrefPerim(2)
                ElseIf callerVariable(2) = 2 Then
                    If tempPlayer.GetPrefJumper(2) < 5 Then tempX = tempPlayer.GetPrefJumper(2)
                ElseIf callerVariable(2) = 3 Then
                    If tempPlayer.GetPrefPost(2) < 5 Then tempX = tempPlayer.GetPrefPost(2)
                ElseIf callerVariable(2) = 4 Then
                    If tempPlayer.GetPrefDrive(2) < 5 Then tempX = tempPlayer.GetPrefDrive(2)
                End If

                If callerVariable(1) = 1 Then
                    tempPlayer.SetPrefPerim(tempPlayer.GetPrefPerim(2) + tempX, 2)
                ElseIf callerVariable(1) = 2 Then
                    tempPlayer.SetPrefJumper(tempPlayer.GetPrefJumper(2) + tempX, 2)
                ElseIf callerVariable(1) = 3 Then
                    tempPlayer.SetPrefPost(tempPlayer.GetPrefPost(2) + tempX, 2)
                ElseIf callerVariable(1) = 4 Then
                    tempPlayer.SetPrefDrive(tempPlayer.GetPrefDrive(2) + tempX, 2)
                End If
                If callerVariable(2) = 1 Then
                    tempPlayer.SetPrefPerim(tempPlayer.GetPrefPerim(2) - tempX, 2)
                ElseIf callerVariable(2) = 2 Then
                    tempPlayer.SetPrefJumper(tempPlayer.GetPrefJumper(2) - tempX, 2)
                ElseIf callerVariable(2) = 3 Then
                    tempPlayer.SetPrefPost(tempPlayer.GetPrefPost(2) - tempX, 2)
                ElseIf callerVariable(2) = 4 Then
                    tempPlayer.SetPrefDrive(tempPlayer.GetPrefDrive(2) - tempX, 2)
                End If

                ' Same attitude risk as the coach version: weeks above one, a roll from 1 to 90
                ' above Personality, and a loss of weeks plus 1.
                If callerVariable(3) > 1 Then
                    tempInt = Int(Rnd() * 90) + 1
                    If tempInt > tempPlayer.Personality Then
                        tempPlayer.AttitudeC = tempPlayer.AttitudeC - (callerVariable(3)) - 1
                    End If
                End If
                tempPlayer = Nothing
            End If

            ' End the call
            For x = 0 To 5
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
                labSelection(x).Text = ""
            Next x

            'Play a sound and end the call
            PlayNonLoopSound(True, "\audio\interface\hangup.wav")
            callerCounter = 0
            CallTimer.Enabled = True

        ElseIf callerState = "playerinstruct_b1" Then
            'Dont be a jerk yourself - you know what I am trying to say
            'I need a result here
            callerVariable(1) = (clickedID + 1)
            ' The player answers for himself, with the same rolls, attitude losses and durations
            ' as coachinstruct_c1 but his own replies. Both dialogs write IDs 61 to 64, so each
            ' one's active suggestions block the other's.
            tempInt = Int(Rnd() * 100) + 1
            If callerVariable(1) = 1 Then
                callerVariable(3) = 2
                'Be a team player - work super work day everyday
                If tempInt <= PlayerList.Item(cmbCallList.SelectedValue).Personality Then
                    tempReturn = True
                    labCallerResponse.Text = "Alright, I know I'm a little uptight and sometimes hard to get along with. I'll try harder."
                Else
                    tempReturn = False
                    labCallerResponse.Text = "Look, did you ever think maybe I'm not the one with the problem here. Maybe you should talk to the other guys."
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = PlayerList.Item(cmbCallList.SelectedValue).AttitudeC - 1
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeC <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = 1
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = PlayerList.Item(cmbCallList.SelectedValue).AttitudeO - 1
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeO <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = 1
                End If
            ElseIf callerVariable(1) = 2 Then
                'Dude, chill - cant you just get along with everyone?
                callerVariable(3) = 2
                ' Message 2 again costs 2 on each attitude when it is turned down.
                If tempInt <= PlayerList.Item(cmbCallList.SelectedValue).Personality Then
                    tempReturn = True
                    labCallerResponse.Text = "OK, I'll do my best to change and think about my teammates a little more. It will take some time though I'm sure."
                Else
                    tempReturn = False
                    labCallerResponse.Text = "Forget that. You're talking to the wrong guy about the problems. Now let's drop it before I get really mad."
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = PlayerList.Item(cmbCallList.SelectedValue).AttitudeC - 2
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeC <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = 1
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = PlayerList.Item(cmbCallList.SelectedValue).AttitudeO - 2
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeO <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = 1
                End If
            ElseIf callerVariable(1) = 3 Then
                'Dude, just chill out a little bit.
                callerVariable(3) = 1
                ' For messages 3 and 4, tempReturn is preset True before the roll can clear it, as
                ' in coachinstruct_c1.
                tempReturn = True
                If tempInt <= PlayerList.Item(cmbCallList.SelectedValue).Personality Then
                    labCallerResponse.Text = "Yeah I know I shouldn't be doing that. I just get frustrated, you know. Anyhow, I'll try not to let it happen again."
                Else
                    tempReturn = False
                    labCallerResponse.Text = "I'll tell you what. We better not talk about this again or I just might fight you. Quit blaming me for the problems."
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = PlayerList.Item(cmbCallList.SelectedValue).AttitudeC - ((Int(Rnd() * 5)) + 5)
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeC <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = 1
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = PlayerList.Item(cmbCallList.SelectedValue).AttitudeO - ((Int(Rnd() * 5)) + 5)
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeO <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = 1
                End If
            ElseIf callerVariable(1) = 4 Then
                'Either you can work with us or I think you should immediately be traded
                callerVariable(3) = 2
                tempReturn = True
                If tempInt <= PlayerList.Item(cmbCallList.SelectedValue).Personality Then
                    labCallerResponse.Text = "Ouch. That's kind of harsh but alright, I'll try harder. I do want to be part of this organization."
                Else
                    tempReturn = False
                    labCallerResponse.Text = "Good. Nothing would make me happier than being away from this group."
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = PlayerList.Item(cmbCallList.SelectedValue).AttitudeC - ((Int(Rnd() * 10)) + 5)
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeC <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeC = 1
                    PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = PlayerList.Item(cmbCallList.SelectedValue).AttitudeO - ((Int(Rnd() * 10)) + 5)
                    If PlayerList.Item(cmbCallList.SelectedValue).AttitudeO <= 0 Then PlayerList.Item(cmbCallList.SelectedValue).AttitudeO = 1
                End If
            End If

            'Insert suggestion
            'First - check to make sure an identical suggestion doesnt exist
            For tempShort = 1 To SuggestionList.Count
                ' Same 60-offset duplicate key as coachinstruct_c1.
                If SuggestionList.Item(tempShort).Player = cmbCallList.SelectedValue And SuggestionList.Item(tempShort).Length > SuggestionList.Item(tempShort).TimeExpired And Int(SuggestionList.Item(tempShort).SuggestionID - 60) = callerVariable(1) Then
                    tempReturn = False
                End If
            Next

            If tempReturn = True Then
                Dim tempSuggestion As clsSuggestion
                tempSuggestion = New clsSuggestion

                With tempSuggestion
                    .Length = (callerVariable(3) * 7)
                    .Player = cmbCallList.SelectedValue
                    ' SuggestedBy is 3 for this dialog, as it is for coachinstruct_c1.
                    .SuggestedBy = 3
                    .SuggestedTo = 3
                    .SuggestionID = (callerVariable(1) + 60)
                    .TeamID = League.TeamLoaded
                    .TimeExpired = 0
                End With
                SuggestionList.Add(tempSuggestion)

            End If

            ' End the call
            For x = 0 To 5
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
                labSelection(x).Text = ""
            Next x

            'Play a sound and end the call
            PlayNonLoopSound(True, "\audio\interface\hangup.wav")
            callerCounter = 0
            CallTimer.Enabled = True

        ElseIf callerState = "ownermeeting1" Then
            'First meeting with owner and start of next season
            callerState = "ownermeeting2"

            ' Only League.LeagueLoaded 1 goes on to a payroll question. Any other league ends the
            ' call at this step, even though callerState has already been set to "ownermeeting2".
            If League.LeagueLoaded = 1 Then
                'First handle NBA Type responses
                TeamList.Item(League.TeamLoaded).PlanWin = 5 - clickedID
                If clickedID = 0 Then
                    labCallerResponse.Text = "Well that's what I like to hear! So, how much is this championship team going to cost me?"
                ElseIf clickedID = 1 Then
                    'GM wants playoffs
                    If TeamList.Item(League.TeamLoaded).OwnerWin = 5 Then
                        labCallerResponse.Text = "Hmm, I hope you're sandbagging or that by deep in the playoffs you mean the finals. I didn't buy this team to finish somewhere other than first, you know. Anyways, how much money are we looking at payroll wise for this?"
                    Else
                        labCallerResponse.Text = "A deep run in the playoffs is certainly respectable and maybe we can win it all next year? Success comes at a price - what's the cost of our success going to be?"
                    End If

                ElseIf clickedID = 2 Then
                    'Win Division
                    If TeamList.Item(League.TeamLoaded).OwnerWin = 5 Then
                        labCallerResponse.Text = "Division titles are great but the only title that matters to me is the big one. What are your plans for spending my money this season?"
                    ElseIf TeamList.Item(League.TeamLoaded).OwnerWin = 4 Then
                        labCallerResponse.Text = "Well that's ok for a start but I really would like to see us do better than that. I assume you have plans for the payroll worked out. How much?"
                    Else
                        labCallerResponse.Text = "Alright, sounds good to me. What will you be needing in the way of payroll for the season?"
                    End If
                ElseIf clickedID = 3 Then
                    'Playoffs
                    If TeamList.Item(League.TeamLoaded).OwnerWin >= 4 Then
                        labCallerResponse.Text = "Should be a playoff team? It's better than not making them but this better be a short stop on our way to the top. How much should this team cost me?"
                    Else
                        labCallerResponse.Text = "Playoffs are good - its extra money at the gate for us at least. Speaking of money, how much will be going out of the checkbook this season?"
                    End If

                ElseIf clickedID = 4 Then
                    'More lottery picks
                    If TeamList.Item(League.TeamLoaded).OwnerWin >= 4 Then
                        ' Patience roll from 1 to 5 below OwnerPatience. With OwnerPatience 3,
                        ' rolls 1 and 2 (40%) accept the lower goal. With OwnerPatience 1, the
                        ' owner never accepts it and PlanWin is raised from 1 to 2.
                        tempInt = Int(Rnd() * 5) + 1
                        If tempInt < TeamList.Item(League.TeamLoaded).OwnerPatience Then
                            labCallerResponse.Text = NonPlayerList.Item(UserLoaded).GetLastName & ", I expect better out of you and this team. Just know that I'm not going to stand for this kind of thing very long. How much are you planning on spending to underachieve this year?"
                        Else
                            labCallerResponse.Text = "What do you mean an average year? I'm not interested in spending this kind of money on average. You better find a way to make this team better than that or else we'll be having another discussion. How much am I spending to lose this season?"
                            TeamList.Item(League.TeamLoaded).PlanWin = 2
                            ' Only an owner with OwnerWin 5 can add to FireRating here, on 1 roll
                            ' in 5.
                            If TeamList.Item(League.TeamLoaded).OwnerWin = 5 Then
                                tempInt = Int(Rnd() * 5) + 1
                                If tempInt = 1 Then NonPlayerList.Item(UserLoaded).FireRating = NonPlayerList.Item(UserLoaded).FireRating + 1
                            End If
                        End If
                    ElseIf TeamList.Item(League.TeamLoaded).OwnerWin = 3 Then
                        'Take gm on if he wants to rebuild
                        tempInt = Int(Rnd() * 6) + 1
                        ' This branch rolls from 1 to 6 instead of 1 to 5, which makes the patient
                        ' reply a little less likely for the same OwnerPatience.
                        If tempInt < TeamList.Item(League.TeamLoaded).OwnerPatience Then
                            labCallerResponse.Text = "No playoffs huh? Well if that's how it is then that's how it is but I hope that this isn't going to be the case for long. What are we looking at payroll wise for the season?"
                        Else
                            labCallerResponse.Text = "Look, I'm not a nutjob like some of the other guys in the league but is it too much to expect to go to the playoffs? Make some tweaks and get us in. What will it cost to do it?"
                            TeamList.Item(League.TeamLoaded).PlanWin = 2
                        End If
                    Else
                        ' Owners with OwnerWin at 2 or below accept the goal with no roll, and
                        ' PlanWin keeps the 1 set above.
                        labCallerResponse.Text = "Missing the playoffs huh? We'll just make sure that we've got a competitive team on the floor. Nobody wants to see a bad team night in and night out. What will we be spending on this team?"
                    End If
                ElseIf clickedID = 5 Then
                    'Rebuild for 1 - 3 years
                    'playoffs
                    If TeamList.Item(League.TeamLoaded).OwnerWin >= 4 Then
                        'Take gm on if he wants to rebuild
                        tempInt = Int(Rnd() * 5) + 1
                        ' For a rebuild (PlanWin 0) under a demanding owner, a patient owner still
                        ' raises PlanWin to 1. An impatient one raises it to 2 and may add to
                        ' FireRating: 2 in 5 when OwnerWin is 5, and 1 in 5 when it is 4.
                        If tempInt < TeamList.Item(League.TeamLoaded).OwnerPatience Then
                            labCallerResponse.Text = "I'm a patient man, but I'm not that patient. I don't want to hear the word rebuild around here. What's it going to cost to at least make us competitive?"
                            TeamList.Item(League.TeamLoaded).PlanWin = 1
                        Else
                            labCallerResponse.Text = "Rebuild? Try rethink - as in I'm rethinking my decision to hire you. Obviously we're not championship material but is it too much to ask to get into the playoffs at least? How much for this group of losers you're assembling?"
                            TeamList.Item(League.TeamLoaded).PlanWin = 2
                            If TeamList.Item(League.TeamLoaded).OwnerWin = 5 Then
                                tempInt = Int(Rnd() * 5) + 1
                                If tempInt <= 2 Then NonPlayerList.Item(UserLoaded).FireRating = NonPlayerList.Item(UserLoaded).FireRating + 1
                            ElseIf TeamList.Item(League.TeamLoaded).OwnerWin = 4 Then
                                tempInt = Int(Rnd() * 5) + 1
                                If tempInt = 1 Then NonPlayerList.Item(UserLoaded).FireRating = NonPlayerList.Item(UserLoaded).FireRating + 1
                            End If
                        End If

                    ElseIf TeamList.Item(League.TeamLoaded).OwnerWin = 3 Then
                        tempInt = Int(Rnd() * 5) + 1
                        ' With OwnerWin 3, either outcome raises the rebuild plan: to 1 when
                        ' patient and to 2 when not.
                        If tempInt < TeamList.Item(League.TeamLoaded).OwnerPatience Then
                            labCallerResponse.Text = "Not exactly what I was hoping to hear my man. This better be a very quick rebuild. What's your plan for payroll this year?"
                            TeamList.Item(League.TeamLoaded).PlanWin = 1
                        Else
                            labCallerResponse.Text = "I've been a success all of my life - school, business, you name it and this will be no different. Nothing less than the playoffs is good enough here. What do you need to get there?"
                            TeamList.Item(League.TeamLoaded).PlanWin = 2
                        End If
                    ElseIf TeamList.Item(League.TeamLoaded).OwnerWin = 2 Then
                        tempInt = Int(Rnd() * 5) + 1
                        ' With OwnerWin 2, the patient owner leaves PlanWin at 0, while the
                        ' impatient one raises it to 1. Owners below 2 take the next branch, which
                        ' accepts the rebuild with no roll.
                        If tempInt < TeamList.Item(League.TeamLoaded).OwnerPatience Then
                            labCallerResponse.Text = "Look, I'm not going to spend my life miserable if we don't become a championship team but lets at least TRY to get there. Go ahead and rebuild but rebuild me a winner. Does this mean a rebuilding year for my bank account too?"
                        Else
                            labCallerResponse.Text = "I don't mind rebuilding to get a playoff team bulit here but let's have a competitive team on the floor every night, mmmkay? I assume payroll will be down this season?"
                            TeamList.Item(League.TeamLoaded).PlanWin = 1
                        End If
                    Else
                        labCallerResponse.Text = "Ah who cares - just make sure the team is good enough to keep people coming to the game. This is just a hobby for me but I need to be able to pay the bills. Speaking of which - you're not spending much for this group are you?"
                    End If
                End If
                'Setup salary choices
                labSelection(0).Text = "At least $5 mil under the cap"
                ' The six payroll options, from lowest to highest spending. ownermeeting2 stores
                ' the clicked index directly as PlanSpend.
                labSelection(1).Text = "I'll keep it under the cap"
                labSelection(2).Text = "Right about at the cap"
                labSelection(3).Text = "No more than $10-15 mil over the cap"
                labSelection(4).Text = "You won't have to pay the luxury tax"
                labSelection(5).Text = "How do you feel about the luxury tax?"
                ' All six options are enabled. There is no hang-up at this point, because the call
                ' continues in ownermeeting2.
                For x = 0 To 5
                    lstSelection(x).Enabled = True
                    labSelection(x).Visible = True
                Next x
            Else
                'Deal with other league teams later
                If clickedID = 0 Then
                    ' Outside league 1, only clickedID 0 and 1 get a reply. PlanWin is not set in
                    ' this path, so option 1 lowers whatever value it already held by one.
                    labCallerResponse.Text = "OK, glad to see we're on the same page. Good luck this year."
                ElseIf clickedID = 1 Then
                    labCallerResponse.Text = "Look, I'll give you some flexibility but you better at least come close to what I want."
                    TeamList.Item(League.TeamLoaded).PlanWin = TeamList.Item(League.TeamLoaded).PlanWin - 1
                End If

                ' This path ends the call here, so the ownermeeting2 step it just set is never
                ' reached.
                For x = 0 To 5
                    lstSelection(x).Enabled = False
                    labSelection(x).Visible = False
                    labSelection(x).Text = ""
                Next x

                PlayNonLoopSound(True, "\audio\interface\hangup.wav")
                ' The owner-meeting paths call MarkCallTaken after the hang-up sound and
                ' before the timer restarts.
                MarkCallTaken()
                callerCounter = 0
                CallTimer.Enabled = True

                'Enable the advance button
                frmTopBar.butAdvance.Enabled = True
                frmTopBar.imgAdvanceDisabled.Visible = False
            End If


        ElseIf callerState = "ownermeeting2" Then
            'Salary cap choice here
            TeamList.Item(League.TeamLoaded).PlanSpend = clickedID
            ' PlanSpend starts as the raw choice, 0 to 5. In league 1, the branches below can
            ' lower it toward the owner's OwnerSpend but never raise it above the choice. For
            ' example, choice 4 with OwnerSpend 2 ends as PlanSpend 2. Other leagues keep the raw
            ' choice.
            If League.LeagueLoaded = 1 Then
                'First handle NBA Type responses
                If clickedID = 0 Then
                    'No more than 5 mil under
                    labCallerResponse.Text = "Well I can't argue with that. I only hope you're not pulling my chain. That's all for now - good luck this year."
                ElseIf clickedID = 1 Then
                    'I'll keep it under a few mil under
                    labCallerResponse.Text = "Now you're talking! Sounds like a plan to me - now back to work, you've got a lot of work to do in the coming weeks."
                ElseIf clickedID = 2 Then
                    'Right about at cap
                    If TeamList.Item(League.TeamLoaded).OwnerSpend = 1 Then
                        ' Choice 2 is cut to 1 only for an owner with OwnerSpend 1. Any other
                        ' owner accepts 2.
                        labCallerResponse.Text = "When you say right about at the cap you mean slightly under it, correct? At least that's what I'm hearing. Good luck this year and remember, the cap limit isn't a mandatory spending limit or anything."
                        TeamList.Item(League.TeamLoaded).PlanSpend = 1
                    Else
                        labCallerResponse.Text = "I'm OK with that. Good luck this season."
                    End If

                ElseIf clickedID = 3 Then
                    'More than the cap but we'll watch it closely
                    If TeamList.Item(League.TeamLoaded).OwnerSpend = 1 Then
                        labCallerResponse.Text = "Whoa there. You're getting a little free with MY money. The league set the cap for a reason - I expect you can find a way to get under it. Later."
                        TeamList.Item(League.TeamLoaded).PlanSpend = 1
                    ElseIf TeamList.Item(League.TeamLoaded).OwnerSpend = 2 Then
                        labCallerResponse.Text = "Look, I don't mind spending a little bit more than the cap but lets not go nuts here. I'll give you some room to work but not that much. Good luck this season."
                        TeamList.Item(League.TeamLoaded).PlanSpend = 2
                    ElseIf TeamList.Item(League.TeamLoaded).OwnerSpend = 3 Then
                        ' Coin flip (rolls 1 to 5 of 10) for an owner with OwnerSpend 3. Half the
                        ' time PlanSpend drops to 2, otherwise it stays at the chosen 3.
                        tempInt = Int(Rnd() * 10) + 1
                        If tempInt <= 5 Then
                            labCallerResponse.Text = "Look, I don't mind spending a little bit more than the cap but lets not go nuts here. I'll give you some room to work but not that much. Good luck this season."
                            TeamList.Item(League.TeamLoaded).PlanSpend = 2
                        Else
                            labCallerResponse.Text = "Well that's a little steep but if that's what you need then OK. Don't spend it all if you don't need it though. Good luck."
                        End If
                    Else
                        labCallerResponse.Text = "Alright, it's yours. Put it to good use and good luck."
                    End If
                ElseIf clickedID = 4 Then
                    'A few mil over the cap
                    If TeamList.Item(League.TeamLoaded).OwnerSpend = 1 Then
                        labCallerResponse.Text = "I think you're confused. The number you need to look at is the SALARY cap, not the luxury cap. I'm not putting up that kind of dough. You better be under the cap or have one heck of a reason not to be. Goodbye."
                        TeamList.Item(League.TeamLoaded).PlanSpend = 1
                    ElseIf TeamList.Item(League.TeamLoaded).OwnerSpend = 2 Then
                        labCallerResponse.Text = "I'm sorry but that's not possible. That's far too much to spend. Better find a way to cut the payroll some. Good luck."
                        TeamList.Item(League.TeamLoaded).PlanSpend = 2
                    ElseIf TeamList.Item(League.TeamLoaded).OwnerSpend = 3 Then
                        ' With OwnerSpend 3, choice 4 becomes 2 or 3 with equal chance.
                        tempInt = Int(Rnd() * 10) + 1
                        If tempInt <= 5 Then
                            labCallerResponse.Text = "Sorry but that's not going to fly with me. There's no reason why we can't operate somewhere near the cap like other teams do. It might take some work but you'll get it done. Bye."
                            TeamList.Item(League.TeamLoaded).PlanSpend = 2
                        Else
                            labCallerResponse.Text = "Listen, I know it takes a little more than the cap sometimes but there's no reason to approach that level. Keep it reasonable and I'll be happy. Good luck."
                            TeamList.Item(League.TeamLoaded).PlanSpend = 3
                        End If
                    ElseIf TeamList.Item(League.TeamLoaded).OwnerSpend = 4 Then
                        ' With OwnerSpend 4, choice 4 becomes 3 half the time and otherwise stays
                        ' at 4. Owners above 4 accept it with no roll.
                        tempInt = Int(Rnd() * 10) + 1
                        If tempInt <= 5 Then
                            labCallerResponse.Text = "I'm willing to spend the money, its not like I don't have it, but that's more than I was expecting. You can go over the cap, that's fine, but keep it within reason. Talk to you later."
                            TeamList.Item(League.TeamLoaded).PlanSpend = 3
                        Else
                            labCallerResponse.Text = "Alright, that's a lot of money though. Just see to it that we're not paying luxury taxes. I simply won't stand for that. Good luck this year."
                        End If

                    Else
                        labCallerResponse.Text = "Spend what you need to man, money isn't what I'm concerned with."
                    End If
                ElseIf clickedID = 5 Then
                    'Pay some taxes!
                    If TeamList.Item(League.TeamLoaded).OwnerSpend = 1 Then
                        labCallerResponse.Text = "Is this some kind of a joke? There's no chance I'm going to be ok with that. If you want to spend that kind of money why don't you try making it first. We run a tight ship here so keep it under the cap!"
                        TeamList.Item(League.TeamLoaded).PlanSpend = 1
                    ElseIf TeamList.Item(League.TeamLoaded).OwnerSpend = 2 Then
                        labCallerResponse.Text = "That's crazy. I don't want to spend that kind of money on this team. Find a way to get near the cap or else you won't have this job long enough to keep recklessly spending my money."
                        TeamList.Item(League.TeamLoaded).PlanSpend = 2
                    ElseIf TeamList.Item(League.TeamLoaded).OwnerSpend = 3 Then
                        ' With OwnerSpend 3, the luxury-tax choice is cut to 2 or 3 with equal
                        ' chance.
                        tempInt = Int(Rnd() * 10) + 1
                        If tempInt <= 5 Then
                            labCallerResponse.Text = "Did I hear you right? Why on earth do you need to spend so much? Stop wasting my money and get us a reasonable payroll - use the cap as a guideline."
                            TeamList.Item(League.TeamLoaded).PlanSpend = 2
                        Else
                            labCallerResponse.Text = "Lets have some give and take here. I'll give you the ability to go over the cap but if you're planning on spending this kind of dough I'll take your job and give it to someone else."
                            TeamList.Item(League.TeamLoaded).PlanSpend = 3
                        End If
                    ElseIf TeamList.Item(League.TeamLoaded).OwnerSpend = 4 Then
                        tempInt = Int(Rnd() * 10) + 1
                        If tempInt <= 5 Then
                            labCallerResponse.Text = "Hold on a minute. I'm not looking to pay taxes on top of that pile of money. I've got no problem with you going over the cap but keep it to a couple million. Good luck."
                            TeamList.Item(League.TeamLoaded).PlanSpend = 3
                        Else
                            labCallerResponse.Text = "I'm pretty free with my money, you know that, but I do not want to pay that tax. Keep it under the luxury limit at least. Gotta run."
                            TeamList.Item(League.TeamLoaded).PlanSpend = 4
                        End If

                    Else
                        ' For owners above 4, rolls 1 to 3 (30%) cap PlanSpend at 4. Otherwise the
                        ' full choice of 5 is kept.
                        tempInt = Int(Rnd() * 10) + 1
                        If tempInt <= 3 Then
                            labCallerResponse.Text = "Yikes. I've got a ton of money but I didn't get that way by paying needless taxes. Spend away but keep it under the luxury tax please. Later."
                            TeamList.Item(League.TeamLoaded).PlanSpend = 4
                        Else
                            labCallerResponse.Text = "That much huh? Ouch. Oh well, its only money. It just better be worth what I'm paying for. Good luck this year."
                            TeamList.Item(League.TeamLoaded).PlanSpend = 5
                        End If
                    End If
                End If

            End If

            ' Both league paths reach this ending, so the call always closes after the payroll
            ' answer.
            For x = 0 To 5
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
                labSelection(x).Text = ""
            Next x

            PlayNonLoopSound(True, "\audio\interface\hangup.wav")
            MarkCallTaken()
            callerCounter = 0
            CallTimer.Enabled = True

            ' The advance button is re-enabled only when League.GameDate is 1. At other dates this
            ' ending leaves it as it was.
            If League.GameDate = 1 Then
                'Enable the advance button
                frmTopBar.butAdvance.Enabled = True
                frmTopBar.imgAdvanceDisabled.Visible = False
            End If

        ElseIf callerState = "ownerendmeeting1" Then
            'End of the year for GM
            callerState = "ownerendmeeting2"
            ' Reset to True so a value left from an earlier meeting cannot decide the reply set
            ' below. The check runs after OwnerMeeting has produced the owner's text.
            OwnerHappy = True
            labCallerResponse.Text = OwnerMeeting()

            ' A happy owner offers two answers, stay or quit, and buttons 2 to 5 are shut off. An
            ' unhappy owner leads to five answers, whose indexes are handled in ownerendmeeting2.
            If OwnerHappy = True Then
                'GM is resigning
                labSelection(0).Text = "Thank you. Yes, I will"
                labSelection(1).Text = "Thank you but no, I'd like to quit"
                For x = 0 To 1
                    lstSelection(x).Enabled = True
                    labSelection(x).Visible = True
                Next x
                For x = 2 To 5
                    lstSelection(x).Enabled = False
                    labSelection(x).Visible = False
                Next x
            Else
                'GM has to go through with all the options
                labSelection(0).Text = "Please, please don't fire me"
                ' When coach slot 1 holds the GM's own ID, the second plea changes wording. Either
                ' way, clickedID 1 is handled as blaming the coach in the next step.
                If TeamList.Item(League.TeamLoaded).GetCoachID(1) = TeamList.Item(League.TeamLoaded).GMID Then
                    labSelection(1).Text = "Maybe I should just be the GM"
                Else
                    labSelection(1).Text = "I just need a little more time"
                End If
                labSelection(2).Text = "I will get it done next season"
                labSelection(3).Text = "Let's see you do a better job!"
                labSelection(4).Text = "Kiss my butt!"
                labSelection(5).Text = ""
                For x = 0 To 4
                    lstSelection(x).Enabled = True
                    labSelection(x).Visible = True
                Next x
                ' This loop runs once, disabling only button 5.
                For x = 5 To 5
                    lstSelection(x).Enabled = False
                    labSelection(x).Visible = False
                Next x
            End If


        ElseIf callerState = "ownerendmeeting2" Then

            ' OwnerHappy must keep the value set during ownerendmeeting1 until this click, because
            ' it decides which set of answers clickedID refers to.
            If OwnerHappy = True Then
                ' Agreeing to stay changes only the reply text.
                If clickedID = 0 Then
                    'GM will be resigning
                    labCallerResponse.Text = "Good, I'll give you a call to discuss next season in a couple days."
                ElseIf clickedID = 1 Then
                    'GM is asking to quit
                    labCallerResponse.Text = "Sorry to hear that but I wish you luck with your next job."
                    ' Quitting releases the team and the user: GMID 0, HumanOwned False, the coach
                    ' slot cleared if the user held it, then the user's TeamID, IsGM and
                    ' FireRating reset, and SetChancesLeft(-1) for this team. Each firing branch
                    ' below repeats the same resets.
                    TeamList.Item(League.TeamLoaded).GMID = 0
                    TeamList.Item(League.TeamLoaded).HumanOwned = False
                    If TeamList.Item(League.TeamLoaded).GetCoachID(1) = UserLoaded Then
                        TeamList.Item(League.TeamLoaded).SetCoachID(0, 1)
                        NonPlayerList.Item(UserLoaded).IsCoach = False
                    End If
                    NonPlayerList.Item(UserLoaded).TeamID = 0
                    NonPlayerList.Item(UserLoaded).IsGM = False
                    NonPlayerList.Item(UserLoaded).FireRating = 0
                    NonPlayerList.Item(UserLoaded).SetChancesLeft(-1, League.TeamLoaded)

                End If
            Else
                ' Choices 0 to 2 are handled as attempts to keep the job. Anything above 2 is
                ' treated as talking back.
                If clickedID <= 2 Then
                    'GM is trying to worm his way out
                    If clickedID = 0 Then
                        'If he knows nothing then tough luck kid
                        If NonPlayerList.Item(UserLoaded).FireRating <= 6 Then
                            ' Begging gives a rescue roll only when FireRating is 6 or less. A
                            ' roll from 1 to 10 at or below OwnerPatience sets FireRating to 4.
                            ' For example, with FireRating 6 and OwnerPatience 3, the user is
                            ' rescued 30% of the time. With FireRating 7 or more, there is no
                            ' roll.
                            tempInt = Int(Rnd() * 10) + 1
                            If tempInt <= TeamList.Item(League.TeamLoaded).OwnerPatience Then
                                'Coach makes his case
                                NonPlayerList.Item(UserLoaded).FireRating = 4
                                labCallerResponse.Text = "Oh alright, stop begging already. I'll give you one more chance. I wasn't in the mood to fire anyone today anyway."
                            End If
                        End If

                        ' The firing test runs after the rescue roll. A rescue leaves FireRating
                        ' at 4, so it cannot fire, and an unrescued rating of 5 or more always
                        ' does. A rating of 4 or less survives even without a rescue, and the
                        ' reply text is then left as OwnerMeeting produced it.
                        If NonPlayerList.Item(UserLoaded).FireRating >= 5 Then
                            labCallerResponse.Text = "Save your begging for someone who cares. You've done enough damage here now clean out your desk and get out of the building."
                            TeamList.Item(League.TeamLoaded).GMID = 0
                            If TeamList.Item(League.TeamLoaded).GetCoachID(1) = UserLoaded Then
                                TeamList.Item(League.TeamLoaded).SetCoachID(0, 1)
                                NonPlayerList.Item(UserLoaded).IsCoach = False
                            End If
                            TeamList.Item(League.TeamLoaded).HumanOwned = False
                            NonPlayerList.Item(UserLoaded).TeamID = 0
                            NonPlayerList.Item(UserLoaded).IsGM = False
                            NonPlayerList.Item(UserLoaded).FireRating = 0
                            NonPlayerList.Item(UserLoaded).SetChancesLeft(-1, League.TeamLoaded)
                        End If
                    ElseIf clickedID = 1 Then
                        'Blame the coach
                        If NonPlayerList.Item(UserLoaded).FireRating > 5 Then
                            ' Blaming the coach fires only above 5, one point more lenient than
                            ' the other pleas. The coach's last name is read for the reply before
                            ' any coach fields are cleared.
                            labCallerResponse.Text = "You're resorting to throwing coach " & NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).GetLastName & " under the bus? Sorry, that's not going to cut it. We're going to have to let you go. Good luck in finding another job."
                            TeamList.Item(League.TeamLoaded).GMID = 0
                            If TeamList.Item(League.TeamLoaded).GetCoachID(1) = UserLoaded Then
                                TeamList.Item(League.TeamLoaded).SetCoachID(0, 1)
                                NonPlayerList.Item(UserLoaded).IsCoach = False
                            End If
                            TeamList.Item(League.TeamLoaded).HumanOwned = False
                            NonPlayerList.Item(UserLoaded).TeamID = 0
                            NonPlayerList.Item(UserLoaded).IsGM = False
                            NonPlayerList.Item(UserLoaded).FireRating = 0
                            NonPlayerList.Item(UserLoaded).SetChancesLeft(-1, League.TeamLoaded)
                        Else
                            labCallerResponse.Text = "OK, if he's the problem considered him fired but you're on a short leash yourself now."
                            ' On survival, the user's FireRating drops by one and the coach in
                            ' slot 1 is released. The slot is cleared last because every line
                            ' before it finds the coach through GetCoachID(1).
                            NonPlayerList.Item(UserLoaded).FireRating = NonPlayerList.Item(UserLoaded).FireRating - 1
                            NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).TeamID = 0
                            NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).ContractYears = 0
                            ' Clears all seven yearly contract values, alongside ContractYears,
                            ' for the released coach.
                            For x = 1 To 7
                                NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).SetContractYear(0, x)
                            Next
                            NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).SetChancesLeft(-1, League.TeamLoaded)
                            NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).FireRating = 0
                            TeamList.Item(League.TeamLoaded).SetCoachID(0, 1)
                        End If
                    ElseIf clickedID = 2 Then
                        'Either do it now or youre fired at the end of next season
                        If NonPlayerList.Item(UserLoaded).FireRating >= 5 Then
                            ' Promising better fires at FireRating 5 or more with no roll. Below
                            ' 5, only the reply is given and FireRating is left unchanged.
                            labCallerResponse.Text = "Sorry, I'd like to believe that but I just can't see it happening after the way this season went. I do hope you'll be able to have a more successful run elsewhere."
                            TeamList.Item(League.TeamLoaded).GMID = 0
                            If TeamList.Item(League.TeamLoaded).GetCoachID(1) = UserLoaded Then
                                TeamList.Item(League.TeamLoaded).SetCoachID(0, 1)
                                NonPlayerList.Item(UserLoaded).IsCoach = False
                            End If
                            TeamList.Item(League.TeamLoaded).HumanOwned = False
                            NonPlayerList.Item(UserLoaded).TeamID = 0
                            NonPlayerList.Item(UserLoaded).IsGM = False
                            NonPlayerList.Item(UserLoaded).FireRating = 0
                            NonPlayerList.Item(UserLoaded).SetChancesLeft(-1, League.TeamLoaded)
                        Else
                            labCallerResponse.Text = "Well, alright - you've got one more chance so don't blow it."
                        End If
                    End If

                Else
                    'GM talked back - he's gone
                    labCallerResponse.Text = "What did you say? That's it, you're fired. Clean out your office ASAP."
                    ' Choices 3 and 4 end the job regardless of FireRating.
                    TeamList.Item(League.TeamLoaded).GMID = 0
                    ' Talking back applies the same release of team and user as the other firing
                    ' branches, whatever the FireRating.
                    If TeamList.Item(League.TeamLoaded).GetCoachID(1) = UserLoaded Then
                        TeamList.Item(League.TeamLoaded).SetCoachID(0, 1)
                        NonPlayerList.Item(UserLoaded).IsCoach = False
                    End If
                    TeamList.Item(League.TeamLoaded).HumanOwned = False
                    NonPlayerList.Item(UserLoaded).TeamID = 0
                    NonPlayerList.Item(UserLoaded).IsGM = False
                    NonPlayerList.Item(UserLoaded).FireRating = 0
                    NonPlayerList.Item(UserLoaded).SetChancesLeft(-1, League.TeamLoaded)
                End If
            End If
            ' Every outcome of the end-of-season meeting closes the call, calls MarkCallTaken, and
            ' re-enables the advance button.
            For x = 0 To 5
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
                labSelection(x).Text = ""
            Next x

            PlayNonLoopSound(True, "\audio\interface\hangup.wav")
            MarkCallTaken()
            callerCounter = 0
            CallTimer.Enabled = True

            'Enable the advance button
            frmTopBar.butAdvance.Enabled = True
            frmTopBar.imgAdvanceDisabled.Visible = False

        ElseIf callerState = "ownergmoffer1" Then
            'Offer to be GM
            If clickedID = 0 Then
                ' Accepting hands the team selected in cmbCallList to the user.
                labCallerResponse.Text = "Good, I'll give you a call tomorrow to discuss our plans."

                'Set up the team for the user
                If TeamList.Item(cmbCallList.SelectedValue).GMID > 0 Then
                    ' Any GM already assigned to that team has its TeamID and FireRating reset
                    ' before the user takes over.
                    With NonPlayerList.Item(TeamList.Item(cmbCallList.SelectedValue).GMID)
                        .TeamID = 0
                        .FireRating = 0
                    End With
                End If
                ' The team is marked as human-run with the user as GM, and the user's own record
                ' points back to the team.
                TeamList.Item(cmbCallList.SelectedValue).GMID = UserLoaded
                TeamList.Item(cmbCallList.SelectedValue).HumanOwned = True

                With NonPlayerList.Item(UserLoaded)
                    .TeamID = cmbCallList.SelectedValue
                    .FireRating = 0
                    .IsGM = True
                End With

                'Reset the form stuff
                League.TeamLoaded = cmbCallList.SelectedValue

                ' The league number is derived from the team number: 1 to 32 give league 1, 33 to
                ' 48 (31 plus 17) give league 2, and anything higher gives league 3. For example,
                ' team 40 gives league 2.
                If League.TeamLoaded <= 32 Then
                    League.LeagueLoaded = 1
                ElseIf League.TeamLoaded <= (31 + 17) Then
                    League.LeagueLoaded = 2
                Else
                    League.LeagueLoaded = 3
                End If

                ' DisplayUser and FillForm are called only after TeamLoaded and LeagueLoaded have
                ' both been set to the new team.
                DisplayUser()
                FillForm()

            ElseIf clickedID = 1 Then
                ' Declining changes nothing about the team or the user. Both answers fall through
                ' to the same ending.
                labCallerResponse.Text = "OK well then why did you waste my time calling me?"
            End If

            'End the call
            For x = 0 To 5
                lstSelection(x).Enabled = False
                labSelection(x).Visible = False
                labSelection(x).Text = ""
            Next x

            ' The offer call ends without MarkCallTaken, unlike the owner-meeting endings, but it
            ' still re-enables the advance button.
            PlayNonLoopSound(True, "\audio\interface\hangup.wav")
            callerCounter = 0
            CallTimer.Enabled = True

            'Enable the advance button
            frmTopBar.butAdvance.Enabled = True
            frmTopBar.imgAdvanceDisabled.Visible = False

        End If

    End Sub

End Class
