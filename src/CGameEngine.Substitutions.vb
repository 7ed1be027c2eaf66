Partial Public Class CGameEngine

    '================================================================================================================
    '=
    '=            variables local to this class module
    '=
    '================================================================================================================
    Private m_Lineup(1, 5) As Short   ' [homevisitor, 1-5] = player index of lineup on the court
    Private m_bPausedForHalftime As Boolean        ' used to determine if live game is paused before a half time report or if pause playbutton was clicked
    Private m_Play As New g_UGame

    '================================================================================================================
    '=
    '=               global variabled used publicly
    '=
    '================================================================================================================

    Private gvf() As PictureBox
    Private B7AAA() As PictureBox
    Private m_labHomeNumber() As Label
    Private m_labAwayNumber() As Label

    '================================================================================================================
    '=
    '=               checks for fouls,subs,benchings,benchings
    '=
    '================================================================================================================
    Public Sub CheckForSubs()
        Dim bBlowout As Boolean
        Dim fVar As Boolean
        Dim iLeadingTeam As Short
        Dim jVar As Short
        Dim kVar As Short
        Dim lVar As Short
        Dim mVar As Short
        Dim nVar As Short
        Dim bShooterFound As Boolean ' shooter found in the new lineup
        Dim rVar As Short

        Dim iDepthChart(1, 12) As Short

        Dim wVar As Short
        Dim zVar As Boolean



        ' store depth chart positions to iDepthChart
        bBlowout = False
        ' iLeadingTeam 100 matches neither team (0 or 1), so no team goes to garbage time unless a
        ' blowout below sets it.
        iLeadingTeam = 100
        jVar = 0
        Do While jVar <= 1
            ' Slots 1-5 hold the depth chart starters by position (PG to C), and slots 6-12
            ' hold the seven bench players.
            iDepthChart(jVar, 1) = m_Teams(jVar).Depth_PG1
            iDepthChart(jVar, 2) = m_Teams(jVar).Depth_SG1
            iDepthChart(jVar, 3) = m_Teams(jVar).Depth_SF1
            iDepthChart(jVar, 4) = m_Teams(jVar).Depth_PF1
            iDepthChart(jVar, 5) = m_Teams(jVar).Depth_C1
            For kVar = 6 To 12
                iDepthChart(jVar, kVar) = m_Teams(jVar).Depth_Bench(kVar - 5)
            Next
            jVar = jVar + 1
        Loop

        ' reset lineup.
        jVar = 0
        Do While jVar <= 1
            For kVar = 1 To 5
                ' A zero slot means still open. Every pass below fills only zero slots, so
                ' earlier passes take priority over later ones.
                m_Lineup(jVar, kVar) = 0
            Next
            jVar = jVar + 1
        Loop

        ' refresh the team array from the players currently on the court
        jVar = 0
        Do While jVar <= 1
            For kVar = 1 To 12 ' players in team array
                For lVar = 1 To 5
                    ' Copy the state of the players on the floor back into the substitution
                    ' arrays, so the checks below see it as it is now.
                    If m_Roster(jVar, kVar).PlayerID = m_OnCourt(jVar, lVar).PlayerID Then ' if player is on the court
                        m_Roster(jVar, kVar) = m_OnCourt(jVar, lVar) ' set lineup defense, etc reflect the current defensive situation
                        m_RosterStats(jVar, kVar) = m_OnCourtStats(jVar, lVar) ' same for the substitutions matrix
                    End If
                Next
            Next
            jVar = jVar + 1
        Loop

        ' get which group of five players is currently on the floor
        If GameType < 7 Then
            If m_GameStatus.Minutes >= 10 Then
                wVar = 1
            ElseIf m_GameStatus.Minutes >= 8 Then
                wVar = 2
            ElseIf m_GameStatus.Minutes >= 6 Then
                wVar = 3
            ElseIf m_GameStatus.Minutes >= 4 Then
                wVar = 4
            ElseIf m_GameStatus.Minutes >= 2 Then
                wVar = 5
            Else
                wVar = 6
            End If
        Else    ' no 10th minute subs in quarter play
            ' Quarter play has only five blocks, so column 6 of each quarter is never picked.
            ' Example: third quarter with 3 minutes left gives wVar 4 and column 16.
            If m_GameStatus.Minutes >= 8 Then
                wVar = 1
            ElseIf m_GameStatus.Minutes >= 6 Then
                wVar = 2
            ElseIf m_GameStatus.Minutes >= 4 Then
                wVar = 3
            ElseIf m_GameStatus.Minutes >= 2 Then
                wVar = 4
            Else
                wVar = 5
            End If
        End If

        nVar = 0
        ' SubMatrix column for this quarter and two-minute block, with six columns per
        ' quarter. Example: 12-minute quarters, third quarter with 5 minutes left gives wVar 4
        ' and column (3 - 1) * 6 + 4 = 16. Regulation uses columns 1 to 24.
        nVar = (m_GameStatus.Quarter - 1) * 6 + wVar

        ' Column 25 is the overtime lineup and column 26 the garbage time lineup. In the last
        ' 4 minutes a 25-point margin sends both teams to 26. Earlier, a 40-point margin in
        ' the fourth or 55 in the third only sets bBlowout, so below just the leading team (iLeadingTeam)
        ' goes to 26.
        If m_GameStatus.Quarter > 4 Then
            nVar = 25
        ElseIf m_GameStatus.Quarter = 4 And m_GameStatus.Minutes <= 4 Then
            If CShort(m_GameStatus.ScoreHome - m_GameStatus.ScoreAway) >= 25 Or CShort(m_GameStatus.ScoreAway - m_GameStatus.ScoreHome) >= 25 Then
                nVar = 26 ' sub into the garbage time lineup
                bBlowout = False
            End If
        ElseIf m_GameStatus.Quarter = 4 And m_GameStatus.Minutes > 4 Then
            If CShort(m_GameStatus.ScoreHome - m_GameStatus.ScoreAway) >= 40 Or CShort(m_GameStatus.ScoreAway - m_GameStatus.ScoreHome) >= 40 Then
                bBlowout = True
                If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then iLeadingTeam = 0 Else iLeadingTeam = 1
            End If
        ElseIf m_GameStatus.Quarter = 3 Then
            If CShort(m_GameStatus.ScoreHome - m_GameStatus.ScoreAway) >= 55 Or CShort(m_GameStatus.ScoreAway - m_GameStatus.ScoreHome) >= 55 Then
                bBlowout = True
                If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then iLeadingTeam = 0 Else iLeadingTeam = 1
            End If
        End If

        ' insert the shooting player back into the lineup if he substituted during his possession
        'shooting player is the player index (1-5) on the lineup on the court
        If ShootingPlayer > 0 And ((ShootingTeam = 0 And HomeControl = 0) Or (ShootingTeam = 1 And VisitorControl = 0) Or frmGameScreen.chkAutoSub.CheckState = CheckState.Checked) Then
            bShooterFound = False ' shooter sub back in
            If bBlowout And (iLeadingTeam = ShootingTeam) Then
                nVar = 26 ' substitute means everyone goes to garbage time
            ElseIf bBlowout And (iLeadingTeam <> ShootingTeam) Then
                nVar = ((m_GameStatus.Quarter - 1) * 6) + wVar ' sub out of garbage time
            End If
            jVar = 1
            Do While jVar <= 5
                ' Keep the shooter on the floor. If the new column lists him, he takes that
                ' slot, and ShootingPlayer and PlayerWithBall follow him to the new index.
                If m_Teams(ShootingTeam).SubMatrix(jVar, nVar) = m_OnCourt(ShootingTeam, ShootingPlayer).PlayerID Then
                    bShooterFound = True
                    m_Lineup(ShootingTeam, jVar) = m_OnCourt(ShootingTeam, ShootingPlayer).PlayerID
                    ShootingPlayer = jVar
                    m_GameStatus.PlayerWithBall = ShootingPlayer
                    jVar = 5 'exit loop
                End If
                jVar = jVar + 1
            Loop
            ' insert the original shooter
            If bShooterFound = False Then m_Lineup(ShootingTeam, ShootingPlayer) = m_OnCourt(ShootingTeam, ShootingPlayer).PlayerID

        End If

        ' line up players from the substitution matrix
        jVar = 0
        Do While jVar <= 1
            ' A team is subbed here only when its control value is 0 or auto-sub is checked.
            ' Otherwise its slots stay 0 and its live lineup is left as it is.
            If (jVar = 0 And HomeControl = 0) Or (jVar = 1 And VisitorControl = 0) Or frmGameScreen.chkAutoSub.CheckState = CheckState.Checked Then
                ' nVar is set again for each team because the previous team may have left it
                ' at 26. The trailing team in a blowout keeps its normal column.
                If bBlowout And (iLeadingTeam = jVar) Then
                    nVar = 26   ' substitute means everyone goes to garbage time
                ElseIf bBlowout And (iLeadingTeam <> jVar) Then
                    nVar = ((m_GameStatus.Quarter - 1) * 6) + wVar ' sub out of garbage time
                End If
                kVar = 1
                Do While kVar <= 5
                    If m_Lineup(jVar, kVar) = 0 Then
                        ' First choice is the player the SubMatrix lists for this slot, unless
                        ' he is in foul trouble or tired.
                        If IsInFoulTrouble(jVar, m_Teams(jVar).SubMatrix(kVar, nVar)) = False Then
                            If IsPlayerTired(jVar, m_Teams(jVar).SubMatrix(kVar, nVar)) = False Then
                                m_Lineup(jVar, kVar) = m_Teams(jVar).SubMatrix(kVar, nVar)
                            End If

                        End If
                    End If
                    kVar = kVar + 1
                Loop
            End If
            jVar = jVar + 1
        Loop

        ' sub based on position; look for first match on the bench
        jVar = 0
        Do While jVar <= 1
            If (jVar = 0 And HomeControl = 0) Or (jVar = 1 And VisitorControl = 0) Or frmGameScreen.chkAutoSub.CheckState = CheckState.Checked Then
                If bBlowout And (iLeadingTeam = jVar) Then
                    nVar = 26   ' substitute means everyone goes to garbage time
                ElseIf bBlowout And (iLeadingTeam <> jVar) Then
                    nVar = ((m_GameStatus.Quarter - 1) * 6) + wVar ' sub out of garbage time
                End If
                kVar = 1
                Do While kVar <= 5  'find what position is empty
                    If m_Lineup(jVar, kVar) = 0 Then
                        ' Second choice is the first bench player (6-12) in depth order who
                        ' can play this position, is not already on the court, and is neither
                        ' in foul trouble nor tired.
                        mVar = 6    'look for prime candidate to fill this position
                        Do While mVar <= 12
                            If CanPlayPosition(jVar, iDepthChart(jVar, mVar), kVar) = True Then
                                If IsInGameAlready(jVar, iDepthChart(jVar, mVar)) = False Then
                                    If IsInFoulTrouble(jVar, iDepthChart(jVar, mVar)) = False Then
                                        If IsPlayerTired(jVar, iDepthChart(jVar, mVar)) = False Then
                                            m_Lineup(jVar, kVar) = iDepthChart(jVar, mVar)
                                            ' Setting the counter to its last value ends the
                                            ' loop after the increment below.
                                            mVar = 12       'exit loop
                                        End If
                                    End If
                                End If
                            End If
                            mVar = mVar + 1
                        Loop
                    End If
                    kVar = kVar + 1
                Loop
            End If
            jVar = jVar + 1
        Loop

        ' sub based on position; look for first match among the starters
        jVar = 0
        Do While jVar <= 1
            If (jVar = 0 And HomeControl = 0) Or (jVar = 1 And VisitorControl = 0) Or frmGameScreen.chkAutoSub.CheckState = CheckState.Checked Then
                If bBlowout And (iLeadingTeam = jVar) Then
                    nVar = 26   ' substitute means everyone goes to garbage time
                ElseIf bBlowout And (iLeadingTeam <> jVar) Then
                    nVar = ((m_GameStatus.Quarter - 1) * 6) + wVar ' sub out of garbage time
                End If
                kVar = 1
                Do While kVar <= 5  'find what position is empty
                    If m_Lineup(jVar, kVar) = 0 Then
                        ' Third choice is the starters. Only foul trouble is checked here, not
                        ' tiredness.
                        mVar = 1
                        Do While mVar <= 5
                            If CanPlayPosition(jVar, iDepthChart(jVar, mVar), kVar) = True Then
                                If IsInGameAlready(jVar, iDepthChart(jVar, mVar)) = False Then
                                    If IsInFoulTrouble(jVar, iDepthChart(jVar, mVar)) = False Then
                                        m_Lineup(jVar, kVar) = iDepthChart(jVar, mVar)
                                        mVar = 5    'exit loop
                                    End If
                                End If
                            End If
                            mVar = mVar + 1
                        Loop
                    End If
                    kVar = kVar + 1
                Loop


            End If
            jVar = jVar + 1
        Loop

        ' No more FOULTROUBLE check; only skip fouled out players
        jVar = 0
        Do While jVar <= 1
            If (jVar = 0 And HomeControl = 0) Or (jVar = 1 And VisitorControl = 0) Or frmGameScreen.chkAutoSub.CheckState = CheckState.Checked Then
                If bBlowout And (iLeadingTeam = jVar) Then
                    nVar = 26   ' substitute means everyone goes to garbage time
                ElseIf bBlowout And (iLeadingTeam <> jVar) Then
                    nVar = ((m_GameStatus.Quarter - 1) * 6) + wVar ' sub out of garbage time
                End If
                kVar = 1
                Do While kVar <= 5  'find what position is empty
                    If m_Lineup(jVar, kVar) = 0 Then
                        mVar = 6
                        Do While mVar <= 12
                            If CanPlayPosition(jVar, iDepthChart(jVar, mVar), kVar) = True Then
                                If IsInGameAlready(jVar, iDepthChart(jVar, mVar)) = False Then
                                    ' nVar is reused as a counter here. The SubMatrix column
                                    ' is not read again after the previous pass.
                                    nVar = 1
                                    Do While nVar <= 12
                                        If m_Roster(jVar, nVar).PlayerID = iDepthChart(jVar, mVar) Then

                                            rVar = m_RosterStats(jVar, nVar).Fouls
                                            ' A player out of the game is given 6 fouls so he is
                                            ' skipped the same as one who fouled out.
                                            If m_Roster(jVar, nVar).IsOutOfGame Then rVar = 6
                                        End If
                                        nVar = nVar + 1
                                    Loop
                                    ' Six fouls is the foul-out limit here. Foul trouble is
                                    ' ignored in this pass.
                                    If rVar < 6 Then
                                        m_Lineup(jVar, kVar) = iDepthChart(jVar, mVar)
                                        mVar = 12
                                    End If
                                End If
                            End If
                            mVar = mVar + 1
                        Loop
                    End If
                    kVar = kVar + 1
                Loop
            End If
            jVar = jVar + 1
        Loop

        ' fill any still empty position with anyone not fouled out, regardless of position,
        ' then reorder the lineup by position
        jVar = 0
        Do While jVar <= 1
            If (jVar = 0 And HomeControl = 0) Or (jVar = 1 And VisitorControl = 0) Or frmGameScreen.chkAutoSub.CheckState = CheckState.Checked Then
                zVar = False
                kVar = 1
                Do While kVar <= 5  'find what position is empty
                    If m_Lineup(jVar, kVar) = 0 Then
                        ' Last resort ignores position and takes anyone from the depth chart
                        ' who is not on the court and not fouled out. zVar records that this
                        ' happened.
                        mVar = 1
                        Do While mVar <= 12
                            If IsInGameAlready(jVar, iDepthChart(jVar, mVar)) = False Then
                                nVar = 1
                                Do While nVar <= 12
                                    If m_Roster(jVar, nVar).PlayerID = iDepthChart(jVar, mVar) Then
                                        rVar = m_RosterStats(jVar, nVar).Fouls
                                        If m_Roster(jVar, nVar).IsOutOfGame Then rVar = 6

                                    End If
                                    nVar = nVar + 1
                                Loop
                                If rVar < 6 Then
                                    m_Lineup(jVar, kVar) = iDepthChart(jVar, mVar)
                                    mVar = 12
                                    zVar = True
                                End If
                            End If
                            mVar = mVar + 1
                        Loop
                    End If
                    kVar = kVar + 1
                Loop


                ' reorder if elligible
                If zVar Then
                    ' Bubble sort of the five slots by ascending Position. It runs only after
                    ' a position-free fill, since the other passes already put players in
                    ' their own slot. wVar is free to reuse as the swap holder.
                    wVar = 0
                    kVar = 1
                    Do While kVar <= 5
                        mVar = 1
                        Do While mVar <= 5 - 1
                            If PlayerList.Item(m_Lineup(jVar, mVar)).Position > PlayerList.Item(m_Lineup(jVar, (mVar + 1))).Position Then
                                wVar = m_Lineup(jVar, mVar)
                                m_Lineup(jVar, mVar) = m_Lineup(jVar, mVar + 1)
                                m_Lineup(jVar, mVar + 1) = wVar
                            End If
                            mVar = mVar + 1
                        Loop
                        kVar = kVar + 1
                    Loop
                End If
            End If
            jVar = jVar + 1
        Loop

        ' force new lineup
        jVar = 0
        Do While jVar <= 1
            If (jVar = 0 And HomeControl = 0) Or (jVar = 1 And VisitorControl = 0) Or frmGameScreen.chkAutoSub.CheckState = CheckState.Checked Then
                fVar = False
                kVar = 1
                Do While kVar <= 5
                    zVar = True
                    mVar = 1
                    Do While mVar <= 5
                        ' A slot counts as a substitution only when its player is nowhere in
                        ' the current live lineup. Empty slots are never logged.
                        If m_Lineup(jVar, kVar) = m_OnCourt(jVar, mVar).PlayerID Or m_Lineup(jVar, kVar) = 0 Then zVar = False
                        mVar = mVar + 1
                    Loop
                    If zVar Then
                        Call SetSoundFile("buzzer") ' play buzzer soundwave
                        ' The team name header is written once, before the first incoming
                        ' player.
                        If fVar = False Then
                            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & vbNewLine & m_Teams(jVar).TeamName & " Substitutions"
                            frmGameScreenMod.txtPBP.Select(Len(frmGameScreenMod.txtPBP.Text), 0)
                            frmGameScreenMod.txtPBP.ScrollToCaret()
                            fVar = True
                        End If
                        frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "#" & PlayerList.Item(m_Lineup(jVar, kVar)).JerseyNum & " " & PlayerList.Item(m_Lineup(jVar, kVar)).GetFirstName & " " & PlayerList.Item(m_Lineup(jVar, kVar)).GetLastName
                        frmGameScreenMod.txtPBP.Select(Len(frmGameScreenMod.txtPBP.Text), 0)
                        frmGameScreenMod.txtPBP.ScrollToCaret()
                    End If
                    kVar = kVar + 1
                Loop
            End If
            jVar = jVar + 1
        Loop

        ' A blank line is always appended, even when no team made a substitution.
        frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine
        frmGameScreenMod.txtPBP.Select(Len(frmGameScreenMod.txtPBP.Text), 0)
        frmGameScreenMod.txtPBP.ScrollToCaret()

        ' enter the new lineup into the live array.
        jVar = 0
        Do While jVar <= 1
            If (jVar = 0 And HomeControl = 0) Or (jVar = 1 And VisitorControl = 0) Or frmGameScreen.chkAutoSub.CheckState = CheckState.Checked Then
                kVar = 1
                Do While kVar <= 5
                    mVar = 1
                    Do While mVar <= 12
                        If m_Roster(jVar, mVar).PlayerID = m_Lineup(jVar, kVar) Then
                            ' DefendedBy belongs to the slot, not the player, so the incoming
                            ' player keeps the outgoing player's matchup.
                            rVar = m_OnCourt(jVar, kVar).DefendedBy
                            m_OnCourt(jVar, kVar) = m_Roster(jVar, mVar)
                            m_OnCourtStats(jVar, kVar) = m_RosterStats(jVar, mVar)
                            m_OnCourt(jVar, kVar).DefendedBy = rVar
                            If jVar = 0 Then frmGameScreen.SetHomeLineup(m_Lineup(jVar, kVar), kVar) ' just to set eyes/ defense
                            If jVar = 1 Then frmGameScreen.SetAwayLineup(m_Lineup(jVar, kVar), kVar) ' just to set eyes/ defense

                            mVar = 12 'exit loop
                        End If
                        mVar = mVar + 1
                    Loop
                    kVar = kVar + 1
                Loop
            End If
            jVar = jVar + 1
        Loop

        ' Lineup new graphics
        'm_labHomeNumber, m_labAwayNumber
        If GameType = 6 Then
            With frmGameScreen
                For jVar = 1 To 5
                    ' do home
                    m_labHomeNumber(jVar).ForeColor = System.Drawing.ColorTranslator.FromOle(TeamList.Item(PlayerList.Item(m_OnCourt(0, jVar).PlayerID).TeamID).HomeNoColor)
                    ' A missing jersey file leaves the box empty instead of failing the load.
                    Dim pVar As System.Drawing.Image = gvf(jVar).Image
                    If fileExists(League.GetJerseyPath() & TeamList.Item(PlayerList.Item(m_OnCourt(0, jVar).PlayerID).TeamID).GetHomeJerseyPath()) Then
                        gvf(jVar).Image = System.Drawing.Bitmap.FromFile(League.GetJerseyPath() & TeamList.Item(PlayerList.Item(m_OnCourt(0, jVar).PlayerID).TeamID).GetHomeJerseyPath())
                    Else
                        gvf(jVar).Image = Nothing
                    End If
                    If pVar IsNot Nothing Then pVar.Dispose()
                    gvf(jVar).Visible = True
                    m_labHomeNumber(jVar).Visible = True

                    ' do away
                    m_labAwayNumber(jVar).ForeColor = System.Drawing.ColorTranslator.FromOle(TeamList.Item(PlayerList.Item(m_OnCourt(1, jVar).PlayerID).TeamID).AwayNoColor)
                    pVar = B7AAA(jVar).Image
                    If fileExists(League.GetJerseyPath() & TeamList.Item(PlayerList.Item(m_OnCourt(1, jVar).PlayerID).TeamID).GetAwayJerseyPath()) Then
                        B7AAA(jVar).Image = System.Drawing.Bitmap.FromFile(League.GetJerseyPath() & TeamList.Item(PlayerList.Item(m_OnCourt(1, jVar).PlayerID).TeamID).GetAwayJerseyPath())
                    Else
                        B7AAA(jVar).Image = Nothing
                    End If
                    If pVar IsNot Nothing Then pVar.Dispose()
                    B7AAA(jVar).Visible = True
                    m_labAwayNumber(jVar).Visible = True
                Next jVar

            End With
        End If

        '^^^^^^^ BUILD LIVE LINEUP INFO ^^^^^^^^^^
        If m_GameStatus.IsStartOfGame = False Then Call UpdateScoreboard()
        ' this checks for time outs
        Call CheckForTimeOut()
    End Sub

    '==================================================================================================
    '=
    '=                            GAME ENGINE - NORMAL GAME MODE RUN TIMER
    '=
    '==================================================================================================
    Public Sub RunPossession()
        ' The timer interval is the delay between plays in milliseconds.
        GameSpeed = frmGameScreen.Timer1.Interval ' set gamespeed

        frmGameScreen.imgRedBox.Visible = False ' make sure foul box is not showing
        frmGameScreen.imgGreenBox.Visible = False ' make sure subs box is not showing
        frmGameScreen.imgRef.Visible = False ' make sure the ref is not showing

        ' modfiy the scoreboard array and display what quarter the game is
        Call UpdateScoreboard()
        ' see if a player has fouled out
        Call RunComputerCoach()

        Select Case m_GameStatus.Minutes ' if minutes is below zero, we will still have 0 on the clock
            Case 12            ' start of a quarter; the first quarter opens with a jump ball
                frmGameScreenMod.txtPBP.Text = " "  ' Reset Play-by-Play
                If m_GameStatus.Quarter = 1 Then m_Play.PlayFlag = "JumpBall"
            Case 10     ' quarter play opens the game with 10 minutes on the clock
                ' Only quarter play (GameType 7 and up) starts at 10. A game with 12-minute
                ' quarters passes 10 minutes mid-quarter and must not get a jump ball there.
                If m_GameStatus.Quarter = 1 And GameType >= 7 Then
                    m_Play.PlayFlag = "JumpBall"
                End If
            Case 5      'the only jump balls are in the 5th+ quarters
                ' Overtime periods start at 5 minutes, so a 5 on the clock in regulation is
                ' ignored.
                If m_GameStatus.Quarter > 4 Then m_Play.PlayFlag = "JumpBall"
            Case Is < 1
                If m_GameStatus.Minutes <= 0 Then m_GameStatus.Minutes = 0
                ' The period ends only when both minutes and seconds have run out.
                If m_GameStatus.Seconds <= 0 Then
                    m_GameStatus.Seconds = 0     'don't let it go negative
                    Call SetSoundFile("horn") 'horn.wav sounds

                    ' Determine end of game
                    If m_GameStatus.Quarter >= 4 And m_GameStatus.ScoreAway <> m_GameStatus.ScoreHome Then
                        m_GameStatus.IsEndOfGame = True
                    End If


                    ' Display to the user depending on condition and set the play flag
                    If m_GameStatus.IsEndOfGame = False Then
                        If m_GameStatus.Quarter = 1 Or m_GameStatus.Quarter = 3 Then ' end of quarter...
                            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "That's the end of the quarter."
                            frmGameScreenMod.txtPBP.Select(Len(frmGameScreenMod.txtPBP.Text), 0)
                            frmGameScreenMod.txtPBP.ScrollToCaret()
                            frmGameScreen.labPBP.Text = "End Of Quarter"
                        ElseIf m_GameStatus.Quarter = 2 Then ' end of half...
                            If frmGameScreen.chkHalf.CheckState = CheckState.Checked Then
                                ' m_bPausedForHalftime is True only when the pause is turned on here. False
                                ' means the user had already paused.
                                If frmGameScreen.chkPause.CheckState = CheckState.Checked Then
                                    m_bPausedForHalftime = False
                                Else
                                    m_bPausedForHalftime = True
                                End If
                                ' Pause is forced on so play stops while HalfTimer runs the
                                ' halftime report.
                                frmGameScreen.chkPause.CheckState = CheckState.Checked
                                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "That's the end of the half." & vbNewLine & vbNewLine & "<< The halftime report is coming up >>"
                                frmGameScreen.labPBP.Text = "Halftime Report Coming Up!"
                                frmGameScreen.HalfTimer.Enabled = True
                            Else
                                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "That's the end of the half."
                            End If
                        ElseIf m_GameStatus.Quarter = 4 Then
                            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "That's the end of the regulation."
                        Else ' end of overtime...
                            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "That's the end of the overtime period."
                        End If
                        frmGameScreenMod.txtPBP.Select(Len(frmGameScreenMod.txtPBP.Text), 0)
                        frmGameScreenMod.txtPBP.ScrollToCaret()
                        m_Play.PlayFlag = "NewQ"

                    Else
                        frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "That's the end of the game." & vbNewLine & "The final score is " & m_Teams(0).CityName & " " & m_GameStatus.ScoreHome & " and " & m_Teams(1).CityName & " " & m_GameStatus.ScoreAway & vbNewLine & vbNewLine & "<< Press the play button to continue to post-game wrap-up >>"
                        frmGameScreenMod.txtPBP.Select(Len(frmGameScreenMod.txtPBP.Text), 0)
                        frmGameScreenMod.txtPBP.ScrollToCaret()
                        frmGameScreen.labPBP.Text = "End Of Game - Press Play Button"
                        m_Play.PlayFlag = "EndGame"
                    End If
                End If
        End Select
        ' Determine intervals for scoring runs
        Dim quarterMark As Short
        ' Each regulation quarter splits into four marks at 9, 6 and 3 minutes, numbered 1-16
        ' across the game. Example: second quarter with 7 minutes left gives mark 6.
        If m_GameStatus.Quarter = 1 Then
            If m_GameStatus.Minutes >= 9 Then quarterMark = 1 : GoTo ScoringQuarterTime
            If m_GameStatus.Minutes >= 6 Then quarterMark = 2 : GoTo ScoringQuarterTime
            If m_GameStatus.Minutes >= 3 Then quarterMark = 3 : GoTo ScoringQuarterTime
            quarterMark = 4
        ElseIf m_GameStatus.Quarter = 2 Then
            If m_GameStatus.Minutes >= 9 Then quarterMark = 5 : GoTo ScoringQuarterTime
            If m_GameStatus.Minutes >= 6 Then quarterMark = 6 : GoTo ScoringQuarterTime
            If m_GameStatus.Minutes >= 3 Then quarterMark = 7 : GoTo ScoringQuarterTime
            quarterMark = 8
        ElseIf m_GameStatus.Quarter = 3 Then
            If m_GameStatus.Minutes >= 9 Then quarterMark = 9 : GoTo ScoringQuarterTime
            If m_GameStatus.Minutes >= 6 Then quarterMark = 10 : GoTo ScoringQuarterTime
            If m_GameStatus.Minutes >= 3 Then quarterMark = 11 : GoTo ScoringQuarterTime
            quarterMark = 12
        ElseIf m_GameStatus.Quarter = 4 Then
            If m_GameStatus.Minutes >= 9 Then quarterMark = 13 : GoTo ScoringQuarterTime
            If m_GameStatus.Minutes >= 6 Then quarterMark = 14 : GoTo ScoringQuarterTime
            If m_GameStatus.Minutes >= 3 Then quarterMark = 15 : GoTo ScoringQuarterTime
            quarterMark = 16
        End If
        ' store the score at this mark; overtime has none
ScoringQuarterTime:
        ' Overtime leaves quarterMark at 0, so nothing is stored. The score is written on
        ' every possession, so each mark keeps the last score seen within it.
        If quarterMark > 0 Then
            m_GameStatus.HomeScore(quarterMark) = m_GameStatus.ScoreHome
            m_GameStatus.VisitorScore(quarterMark) = m_GameStatus.ScoreAway
        End If

        'set where the program will proceed to continue the play
        Select Case m_Play.PlayFlag
            Case "NewQ"
                ' A new period rebuilds the lineups and flags the next run to continue. No
                ' possession is played on this tick.
                EndPeriod()
                m_Play.PlayFlag = "ContinuePossession"
            Case "EndGame"
                CompleteGame()
            Case Else
                RunPlayStep()
        End Select

    End Sub

End Class
