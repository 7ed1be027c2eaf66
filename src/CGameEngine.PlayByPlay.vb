' Narrates a simulated basketball game. WritePlayByPlay takes an event name from the engine, uses
' Rnd to pick one of several wordings, appends that line to the running log in
' frmGameScreenMod.txtPBP, and replaces the short summary in frmGameScreen.labPBP. It builds every
' name and count at call time from shared engine state: m_GameStatus (Possession, Defenders,
' PlayerWithBall, PotentialAssistBy, BallPosition, FoulOnPlay and the clocks), the m_OnCourt and
' m_OnCourtStats tables indexed by side and slot, m_Teams, and the defender slots m_BallDefender,
' m_HelpDefender and m_FastBreakDefender. The engine must therefore set those fields for an event
' before it calls, because nothing here recomputes them. Most events also choose a sound through
' SetSoundFile and a referee picture on imgRef. Only the four fast-break modes and PassStop write
' back into m_GameStatus: the fast-break modes set BallPosition to 16, and PassStop may raise
' ShotClock.
Partial Public Class CGameEngine
    ''' <summary>
    ''' Read-only view of m_FastBreakDefender. In this file only the four fast-break modes read it,
    ''' and only when FoulOnPlay is set. They use it as the Defenders-side slot for both the
    ''' fouler's name in m_OnCourt and his count in m_OnCourtStats.
    ''' </summary>
    Private ReadOnly Property FastBreakDefender As Short
        Get
            ' Returns the stored slot unchanged and does no range check. The engine must store a
            ' valid slot for the defending side before a fast-break foul is narrated, or the
            ' m_OnCourt lookup in those modes fails or names the wrong player.
            Return m_FastBreakDefender
        End Get
    End Property

    ''' <summary>
    ''' Writes one randomly chosen play-by-play line for the event named by mode. JumpBall replaces
    ''' the log in frmGameScreenMod.txtPBP and every other event appends to it. It also puts a
    ''' one-line summary in frmGameScreen.labPBP and, for some events, sets the referee image. A
    ''' mode that matches no branch writes nothing but still scrolls the log. mode is only read,
    ''' never changed.
    ''' </summary>
    Private Sub WritePlayByPlay(ByRef mode As String)
        ' The roll that picks which line of a mode is used.
        Dim sev As Short
        ' Made2, Made3 and Missed have 20 variants and every other mode has five. A mode given
        ' more than five lines must be added to this test, or its extra branches can never be
        ' reached.
        If mode = "Made2" Or mode = "Made3" Or mode = "Missed" Then
            ' Rnd returns a value in [0, 1), so this gives 1 to 20. Rnd 0.37 gives Int(7.4) + 1 =
            ' 8, and Rnd 0.999 gives Int(19.98) + 1 = 20.
            sev = Int(20 * Rnd()) + 1
        Else
            ' Gives 1 to 5. The five-way branches test 1 to 4 and leave 5 to the Else.
            sev = Int(5 * Rnd()) + 1
        End If
        ' JumpBall reads slot 5 of both teams for the two jumpers.
        If mode = "JumpBall" Then
            ' The jump-ball lines assume Possession already names the winning side, since every
            ' variant credits that side. Variant 1 also reads slot 1 of the winning side as the
            ' player who gets the tip, so slot 1 must be filled along with slot 5.
            If sev = 1 Then
                ' Plain assignment, not append. The jump ball starts the log and drops whatever
                ' text came before.
                frmGameScreenMod.txtPBP.Text = m_OnCourt(m_GameStatus.Possession, 5).LastName & " tips the ball back to " & m_OnCourt(m_GameStatus.Possession, 1).LastName & " for " & m_Teams(m_GameStatus.Possession).CityName
            ElseIf sev = 2 Then
                ' Variant 2 reads only the jumper in slot 5 and the winning city, so no receiver
                ' slot is needed on this roll.
                frmGameScreenMod.txtPBP.Text = m_OnCourt(m_GameStatus.Possession, 5).PlayerName & " wins the jump for " & m_Teams(m_GameStatus.Possession).CityName
            ElseIf sev = 3 Then
                ' Variant 3 reads no player at all, only the m_Teams entry for Possession, so it
                ' is the one jump-ball line that depends on no on-court slot.
                frmGameScreenMod.txtPBP.Text = m_Teams(m_GameStatus.Possession).CityName & " wins the jump ball"
            ElseIf sev = 4 Then
                ' Variant 4 is the only jump-ball line that reads the Defenders side. It takes
                ' that side's slot 5 as the losing jumper, so Defenders must already hold the side
                ' opposite Possession, or the line would pit a player against himself.
                frmGameScreenMod.txtPBP.Text = m_OnCourt(m_GameStatus.Possession, 5).PlayerName & " outjumps " & m_OnCourt(m_GameStatus.Defenders, 5).PlayerName & " to win the tip off"
            Else
                ' The Else takes roll 5. Like variant 3, it names only the winning city.
                frmGameScreenMod.txtPBP.Text = "The ball goes up...and " & m_Teams(m_GameStatus.Possession).CityName & " gets control of the ball"
            End If
            ' The winner is read from Possession, so Possession must already be set to the team
            ' that won the tip. The label is replaced on every call, while the log keeps growing.
            frmGameScreen.labPBP.Text = m_Teams(m_GameStatus.Possession).CityName & " wins the jump"
        ElseIf mode = "Inbound" Then
            ' The chant plays on every inbound, whatever line is picked.
            SetSoundFile("chant")
            ' Variants 1, 2, 4 and 5 name the receiver and variant 3 names only the team. So four
            ' rolls in five need PlayerWithBall to be a filled slot on the Possession side.
            If sev = 1 Then
                ' The receiver is read from PlayerWithBall, so it must already point at the player
                ' who took the inbound.
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "The ball is inbounded to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " gets the inbounds pass"
            ElseIf sev = 3 Then
                ' m_Teams and m_OnCourt are both indexed by Possession in this method, so a side
                ' value must be valid for both tables.
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_Teams(m_GameStatus.Possession).CityName & " inbounds the ball"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "The ball is passed in to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " takes the inbounds pass"
            End If
            ' The summary label always uses LastName, whatever log line was rolled. For the same
            ' player the log may show PlayerName while the label shows LastName.
            frmGameScreen.labPBP.Text = "Ball inbounded to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
        ElseIf mode = "BallUp" Then
            ' Sounds still playing are stopped before the chant starts.
            StopGameSounds()
            SetSoundFile("chant")
            ' Every BallUp variant and the label read the ball handler from PlayerWithBall on the
            ' Possession side. That slot must already name the player bringing the ball up before
            ' this call.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " brings the ball over half court"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " dribbles the ball over half court"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " brings it across the timeline"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " dribbles it up to the top of the key"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " advances the ball past midcourt"
            End If
            ' The label is rebuilt from the slot, not copied from the log text, so it stays one
            ' short line however long the log grows.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " brings it up"
        ElseIf mode = "Outlet" Then
            ' Variant 4 puts the receiver first, but all five variants and the label read the same
            ' two slots. Reordering the wording never changes which fields must be set.
            If sev = 1 Then
                ' Outlet and PressPass read the passer from PotentialAssistBy and the receiver
                ' from PlayerWithBall. Both must hold the result of the pass before this call.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).PlayerName & " sends the outlet pass to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " outlets the ball to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).PlayerName & " passes it over to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " receives the outlet pass from " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).PlayerName
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " sends the outlet pass to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
            End If
            ' The label names both players by LastName in the form passer, outlets to, receiver,
            ' so it never drops the passer the way some other pass modes do.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " outlets to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
        ElseIf mode = "PressPass" Then
            ' PressPass mirrors Outlet slot for slot and differs only in wording, such as sends
            ' the pass rather than sends the outlet pass. The same precondition on
            ' PotentialAssistBy and PlayerWithBall holds.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).PlayerName & " sends the pass to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " passes the ball to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).PlayerName & " passes it over to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " receives the pass from " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).PlayerName
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " sends the pass to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
            End If
            ' The only difference between the two pass modes' summaries is passes to instead of
            ' outlets to.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " passes to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
        ElseIf mode = "DribbleStolen" Then
            ' The crowd sound depends on which side is defending: cheer when side 0 defends, ohh
            ' otherwise. The same test repeats for each turnover and block below.
            If m_GameStatus.Defenders = 0 Then
                ' Turnover sounds depend on the side index alone. With Defenders = 0 the cheer
                ' plays, and with any other value, such as 1, the ohh plays.
                SetSoundFile("cheer")
            Else
                SetSoundFile("ohh")
            End If
            ' The text names the stealer from the Defenders side and the ball handler from the
            ' Possession side. For the line to read correctly, the sides must not yet have been
            ' swapped for the turnover when this runs.
            If sev = 1 Then
                ' m_BallDefender must point at the defender who made the steal. The summary label below reads
                ' the same slot.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " rips the ball from " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & "!"
            ElseIf sev = 2 Then
                ' Variant 2 names only the stealer and reads no offensive slot, so the ball
                ' handler slot does not matter on this roll.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).PlayerName & " steals the dribble!"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " makes a great defensive play and takes the ball from " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & "!"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " has the ball stripped by " & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).PlayerName & "!"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " steals the ball from " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & "!"
            End If
            ' The label names only the stealer, by LastName, and never the player who lost the
            ' ball.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " steals the dribble"
        ElseIf mode = "PassStolen" Then
            ' Same sound rule as DribbleStolen: a cheer when side 0 is defending, an ohh for any
            ' other value.
            If m_GameStatus.Defenders = 0 Then
                SetSoundFile("cheer")
            Else
                SetSoundFile("ohh")
            End If
            ' PassStolen reads the passer from PotentialAssistBy and never reads PlayerWithBall,
            ' so the value in PlayerWithBall has no effect on this text or its label.
            If sev = 1 Then
                ' The pass came from PotentialAssistBy, so it must still name the passer after the
                ' steal.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " steals the pass from " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).PlayerName & "!"
            ElseIf sev = 2 Then
                ' Variants 2 and 5 name only the defender, so on two rolls in five the passer is
                ' left out of the log.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).PlayerName & " intercepts the pass!"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).PlayerName & " steps in and picks off the pass from " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & "!"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & "'s pass was stolen by " & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & "!"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).PlayerName & " picks off the bad pass!"
            End If
            ' The label has the same form as the DribbleStolen label, with pass in place of
            ' dribble, and reads only the m_BallDefender slot.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " steals the pass"
        ElseIf mode = "TenSeconds" Then
            ' The referee image is set and shown. It stays visible after this call, since nothing
            ' in this method hides it.
            frmGameScreen.imgRef.Image = frmGameScreen.imgRef_8sec.Image
            ' Every mode that shows the referee sets both Image and Visible. No mode relies on a
            ' picture left over from an earlier call, though a mode that sets no picture leaves
            ' the old one showing.
            frmGameScreen.imgRef.Visible = True
            ' The violation uses the turnover sound rule, so it depends on the defending side and
            ' not on which text is rolled.
            If m_GameStatus.Defenders = 0 Then
                SetSoundFile("cheer")
            Else
                SetSoundFile("ohh")
            End If
            If sev = 1 Then
                ' Roll 1 and roll 5 give the same text, so this line appears with chance 2/5 and
                ' each other line with 1/5.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "The referee calls an eight second violation!"
            ElseIf sev = 2 Then
                ' Variant 2 credits the defending city, while variants 3 and 4 name the offending
                ' city, so the m_Teams entries for both sides may be read.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_Teams(m_GameStatus.Defenders).CityName & " forces an eight second violation!"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_Teams(m_GameStatus.Possession).CityName & " is whistled for an eight second violation!"
            ElseIf sev = 4 Then
                ' This variant reports a backcourt violation, while the label still reads eight
                ' seconds.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_Teams(m_GameStatus.Possession).CityName & " is whistled for a backcourt violation!"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "The referee calls an eight second violation!"
            End If
            ' The label is fixed text and reads no state, so it is the same whichever side
            ' committed the violation and whichever line was rolled.
            frmGameScreen.labPBP.Text = "Eight Second violation"
        ElseIf mode = "BadPass" Then
            ' A bad pass shows the dead-ball picture, the same one that TeamReb1 to TeamReb3 and
            ' the deflection branch of PassStop use.
            frmGameScreen.imgRef.Image = frmGameScreen.imgRef_dead.Image
            frmGameScreen.imgRef.Visible = True
            If m_GameStatus.Defenders = 0 Then
                SetSoundFile("cheer")
            Else
                SetSoundFile("ohh")
            End If
            If sev = 1 Then
                ' Variant 1 blames the receiver, but the summary label always names
                ' PotentialAssistBy as the one who threw it away.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " can't handle the pass from " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName
            ElseIf sev = 2 Then
                ' Variant 2 names the passer by PlayerName and the intended receiver by LastName.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).PlayerName & " throws a terrible pass over the head of " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
            ElseIf sev = 3 Then
                ' Variant 3 names only the passer, and variant 5 names nobody, so on those rolls
                ' the receiver slot is not read.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "Whoa! That was a horrible pass out of bounds by " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & "'s pass for " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " sails out of bounds"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "That pass is in the seats, folks!"
            End If
            ' The label always blames PotentialAssistBy, so that slot must be set even on rolls
            ' whose log line names no one.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " throws the pass away"
        ElseIf mode = "BadDribble" Then
            ' Traveling shows imgRef_travel, and BadShotDribble shows the same picture.
            frmGameScreen.imgRef.Image = frmGameScreen.imgRef_travel.Image
            frmGameScreen.imgRef.Visible = True
            If m_GameStatus.Defenders = 0 Then
                SetSoundFile("cheer")
            Else
                SetSoundFile("ohh")
            End If
            ' Every BadDribble line reads only the ball handler, so PotentialAssistBy and the
            ' defender slots play no part in this mode.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is whistled for traveling!"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "Traveling violation called on " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " has been called for traveling!"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " took too many steps there!"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " traveled!"
            End If
            ' The label says turns it over rather than naming traveling. BadShotDribble writes the
            ' same summary text.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " turns it over"
        ElseIf mode = "BadShotDribble" Then
            ' Same picture and same sound rule as BadDribble. Only the log wording differs.
            frmGameScreen.imgRef.Image = frmGameScreen.imgRef_travel.Image
            frmGameScreen.imgRef.Visible = True
            If m_GameStatus.Defenders = 0 Then
                SetSoundFile("cheer")
            Else
                SetSoundFile("ohh")
            End If
            If sev = 1 Then
                ' Some variants narrate a shot that went in or missed before the travel. Every one
                ' ends as a turnover, and the label matches BadDribble.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " misses the shot...but there's a whistle. The ref says he traveled!"
            ElseIf sev = 2 Then
                ' Variant 2 names the player once, by LastName, inside the referee's call.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "The ref blows the whistle. He says " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " moved his pivot foot!"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & "'s shot goes up...but its not going to count - traveling has been called!"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " puts one in....NO! The ref is waiving off the basket and calling a travel."
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is called for a traveling violation!"
            End If
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " turns it over"
        ElseIf mode = "Foul" Then
            ' A defensive foul shows imgRef_deffoul, the picture the fast-break modes also use
            ' when FoulOnPlay is set.
            frmGameScreen.imgRef.Image = frmGameScreen.imgRef_deffoul.Image
            frmGameScreen.imgRef.Visible = True
            ' The sounds are reversed from the turnovers: a defensive foul by side 0 draws a boo
            ' and one by the other side a cheer.
            If m_GameStatus.Defenders = 0 Then
                SetSoundFile("boo")
            Else
                SetSoundFile("cheer")
            End If
            If sev = 1 Then
                ' The foul count is printed as stored at call time. Whether it includes this foul
                ' depends on when the caller updates m_OnCourtStats.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " is whistled for the foul" & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Fouls & " on him"
            ElseIf sev = 2 Then
                ' Each foul line embeds a second vbNewLine, so one foul adds two lines to the log:
                ' the call, then the count.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " commits the foul" & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Fouls & " on him"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).PlayerName & " is whistled for the foul" & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Fouls & " on him"
            ElseIf sev = 4 Then
                ' The variants differ only in name form and verb. All five read the fouler from
                ' m_BallDefender on the Defenders side, along with his count.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).PlayerName & " commits the foul" & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Fouls & " on him"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " is going to be charged with that foul" & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Fouls & " on him"
            End If
            ' If the fouler's stored Fouls is 3, the label reads his LastName followed by is
            ' called for a foul (3).
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " is called for a foul (" & m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Fouls & ")"
        ElseIf mode = "OffFoul" Then
            ' An offensive foul shows imgRef_offfoul, a different picture from the one for a
            ' defensive foul.
            frmGameScreen.imgRef.Image = frmGameScreen.imgRef_offfoul.Image
            frmGameScreen.imgRef.Visible = True
            ' An offensive foul uses the turnover order again: cheer when side 0 defends, boo
            ' otherwise.
            If m_GameStatus.Defenders = 0 Then
                SetSoundFile("cheer")
            Else
                SetSoundFile("boo")
            End If
            If sev = 1 Then
                ' Offensive fouls read the count from the ball handler's entry in m_OnCourtStats, not from
                ' m_BallDefender.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is whistled for the offensive foul! " & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Fouls & " on him"
            ElseIf sev = 2 Then
                ' This variant names m_BallDefender as the defender drawing the charge. The foul count still
                ' belongs to the ball handler.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " draws the charge! " & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Fouls & " on " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
            ElseIf sev = 3 Then
                ' Variants 3 and 4 use PlayerName and the others use LastName. All of them read
                ' the count from the ball handler's stats.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " is whistled for the charge! " & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Fouls & " on him"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " commits the offensive foul! " & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Fouls & " on him"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is called for a charge! " & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Fouls & " on him"
            End If
            ' The label reads the same stats entry as the log, so both show the same foul number,
            ' and the label reads charge even when the log said offensive foul.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is called for a charge (" & m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Fouls & ")"
        ElseIf mode = "Injury" Then
            ' All five variants give the same line, so the roll does not change the text here.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "There is an injury on the play!"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "There is an injury on the play!"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "There is an injury on the play!"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "There is an injury on the play!"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "There is an injury on the play!"
            End If
            ' The label is fixed and names no player, so no slot needs to be set for this mode.
            frmGameScreen.labPBP.Text = "Injured Player"
        ElseIf mode = "PassNormal" Then
            ' PassNormal narrates the ball handler before the pass. PlayerWithBall must still be
            ' the passer at this point.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is looking to make a pass"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " surveys the defense"
            ElseIf sev = 3 Then
                ' This assignment form and the &= form both append. Neither replaces the log the
                ' way JumpBall does.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " fires off a pass"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " looks for an open man"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is looking to make a pass"
            End If
            ' The label says makes a pass on every roll, even when the log line only has him
            ' looking for one.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " makes a pass"
        ElseIf mode = "PassDef" Then
            ' PassDef, PassHt, PassWt and PassDoubled each read only the ball handler and write
            ' one line on why he does not shoot. No defender slot is read in any of them.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " to shoot...no, he can't get enough separation. Great hustle by the D!"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " wants the shot but can't lose his man"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " is forced to look for a pass"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " looks like he wanted that shot but couldn't get free"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is being smothered. What great ball pressure by his defender!"
            End If
            ' PassDef, PassHt and PassWt share this label text. The summary does not show which of
            ' the three reasons applied, and only the log does.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " can't get his shot off"
        ElseIf mode = "PassHt" Then
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is trying to get a shot off but that height disadvantage is too much"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " can't seem to get a shot over his taller defender"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " wants to shoot but he's got a big hand in his face"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is having difficulty adjusting to his taller defender"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " has to give it up, his defender is just too tall for him"
            End If
            ' Same label as PassDef and PassWt.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " can't get his shot off"
        ElseIf mode = "PassWt" Then
            ' Every PassWt line frames the matchup by strength or weight. The slot read is the
            ' same as in PassHt.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is really getting shoved around by his defender"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " just can't match strength with his man"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " is trying to back his man down but can't do it"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is giving up alot of weight in this matchup"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is forced to give it up, he just can't match size with his man"
            End If
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " can't get his shot off"
        ElseIf mode = "PassDoubled" Then
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is swamped by the double team and can't get a shot off"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " can't seem to get a shot with the double team on him"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " struggling to put up a shot with the double team on him"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is really bothered by the double team"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " has to give it up, the double team shut him down"
            End If
            ' PassDoubled is the only one of the four no-shot modes with its own label wording.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is double teamed"
        ElseIf mode = "ShotNormal" Then
            ' These lines narrate only the attempt and say nothing of the result. Results have
            ' their own modes in this method: Made2, Made3, Missed, Blocked and Blocked2.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " puts up a shot"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " takes a shot"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " puts up a shot"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " lets one go"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " shoots"
            End If
            ' Only ShotNormal uses takes the shot. ShotDef, ShotHt, ShotWt and ShotOpen all share
            ' takes the open shot.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " takes the shot"
        ElseIf mode = "ShotDef" Then
            If sev = 1 Then
                ' Every ShotDef line describes a shooter facing weak or no defense. Like the
                ' others, it reads only the ball handler's slot.
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " has got a lot of space to put one up"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " easily puts one up over his lazy defender"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " is poorly guarded...and he's going to take it"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " gets great separation and puts one up"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " fires a shot and his defender doesn't even raise an arm"
            End If
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " takes the open shot"
        ElseIf mode = "ShotHt" Then
            If sev = 1 Then
                ' ShotHt variant 2 says only that the shooter is tempted, but the label still
                ' reports him taking the open shot.
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " exploits the height advantage and puts up a shot"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " is tempted to take advantage of this height mismatch"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " shoots easily over his shorter defender"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & "'s man has no chance of stopping this shot"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " uses the height mismatch to his advantage and puts up a shot"
            End If
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " takes the open shot"
        ElseIf mode = "ShotWt" Then
            If sev = 1 Then
                ' ShotWt reads the same slot as the other shot modes. Only the wording, about size
                ' and strength, differs.
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is having his way with his man down low"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " out muscles his defender and puts up a shot"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " is enjoying a big weight size advantage over his man"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " looks to shoot - he's a beast in the post tonight!"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " gets little resistance from his smaller defender on this shot"
            End If
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " takes the open shot"
        ElseIf mode = "ShotOpen" Then
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is wide open and puts up a shot"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " with no defender and he's going to shoot"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " left alone and puts up a shot"
            ElseIf sev = 4 Then
                ' Variant 4 says the shooter's man left to double, but no defender slot is read to
                ' name him.
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & "'s man went to double and he's got a wide open look"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is wide open and shoots"
            End If
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " takes the open shot"
        ElseIf mode = "DriveNormal" Then
            ' DriveNormal reads only the ball handler. The label says drives to the basket on
            ' every roll, including variant 2, where he is still getting ready.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is looking to take his man to the basket"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " is getting ready to make his move off the dribble"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " puts it on the floor"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " attempts to drive to the basket"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " is trying to go to the hole"
            End If
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " drives to the basket"
        ElseIf mode = "Dribble" Then
            If sev = 1 Then
                ' Dribble variant 3 writes the same text as DriveNormal variant 3, so on that roll
                ' the log alone cannot tell the two events apart, though the labels differ.
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " keeps his dribble"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " is setting up a play"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " puts it on the floor"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " takes a couple of dribbles"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " still with the ball"
            End If
            ' The label repeats the variant 1 text with LastName, whichever line was rolled.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " keeps his dribble"
        ElseIf mode = "PassOK" Then
            ' PassOK reads PlayerWithBall as the receiver, so it must be updated to the catcher
            ' before this call.
            If sev = 1 Then
                ' Variants 1, 2 and 4 use LastName, and 3 and 5 use PlayerName. Every one names
                ' only the receiver, so PotentialAssistBy is not read in PassOK.
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "The pass is taken by " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " catches the pass"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " receives the pass"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " with the ball"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " gets a pass"
            End If
            ' The label text is identical to log variant 4, so on that roll the log and the
            ' summary match word for word.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " with the ball"
        ElseIf mode = "PassHelp" Then
            If sev = 1 Then
                ' Variants 1, 4 and 5 read both the passer from PotentialAssistBy and the receiver
                ' from PlayerWithBall. Variant 3 reads only the receiver.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " draws the help and makes a nice pass to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
            ElseIf sev = 2 Then
                ' This variant names only the passer and does not name the receiver.
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " drives, sees the help coming....finds the open man and hits him "
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " receives a sweet pass"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " draws an extra defender and kicks it to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " with the drive and the dish to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
            End If
            ' Unlike Outlet and PressPass, the label names only the receiver. It reads
            ' PlayerWithBall even on roll 2, where the log names only the passer.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " gets a great pass"
        ElseIf mode = "Made3" Then
            ' The make sound plays before the text, for all 20 variants.
            SetSoundFile("make")
            ' Each of the 20 lines has chance 1/20. A Rnd of 0.62 gives Int(12.4) + 1 = 13, the
            ' beautiful looking three pointer line.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " knocks it down for three!"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " puts it through from downtown!"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & "'s shot hits nothing but the bottom of the net!"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " puts it through from downtown!"
            ElseIf sev = 5 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " drills the trifecta!"
            ElseIf sev = 6 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " from way downtown....BANG!"
            ElseIf sev = 7 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " sticks it from deep for three!"
            ElseIf sev = 8 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " sinks the triple try!"
            ElseIf sev = 9 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "There's a three pointer for " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName
            ElseIf sev = 10 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " shows off his range and hits the three"
            ElseIf sev = 11 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " sinks the long one"
            ElseIf sev = 12 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " rattles home the three ball"
            ElseIf sev = 13 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " with a beautiful looking three pointer"
            ElseIf sev = 14 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " fills it up from long range"
            ElseIf sev = 15 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " drains the triple"
            ElseIf sev = 16 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " buries it from behind the arc!"
            ElseIf sev = 17 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " drops in a triple off the glass! Oh My!"
            ElseIf sev = 18 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "Did " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " call the bank on that triple?"
            ElseIf sev = 19 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " hits a three ball from DEEP!"
            Else
                ' Roll 20 falls to this Else, and its line names no player. Only the label names
                ' the shooter.
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "SWISH! It's good for three!"
            End If
            ' One label serves all 20 variants and always names the shooter by LastName.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " hits a three pointer"
        ElseIf mode = "Made2" Then
            ' At position 16 a made two is narrated as a layup or dunk, not a jump shot. sev still
            ' holds a value from 1 to 20 here.
            If m_GameStatus.BallPosition = 16 Then
                ' A dunk preference of exactly 0 forces the layup line. The fast-break branches
                ' test for below 2 instead, so a preference of 1 allows dunks here but only layups
                ' on the break.
                If PlayerList.Item(m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerID).GetPrefDunk(2) = 0 Then
                    ' Overwriting sev means a shooter with preference 0 always gets the layup
                    ' line, sound and label, whatever was rolled. Any other preference keeps the 1
                    ' to 20 roll.
                    sev = 1
                End If
                ' With dunks allowed, the 1 to 20 roll gives the layup only on 1 (1/20) and the
                ' monster dunk only on 2 (1/20). Values 3 to 20 give the plain SLAM DUNK line
                ' (18/20).
                If sev = 1 Then
                    ' Each position 16 branch sets its own sound and label. So a made two at
                    ' position 16 plays layup or dunk and never the make sound used for other
                    ' positions.
                    SetSoundFile("layup")
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " lays it in for an easy bucket"
                    frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " makes the layup"
                ElseIf sev = 2 Then
                    ' Roll 2 gives the monster dunk line, which names the shooter in the log.
                    SetSoundFile("dunk")
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " throws down a monster dunk!!!"
                    ' Both dunk branches write the same label, so the summary does not show which
                    ' dunk line was used.
                    frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " with a slam dunk"
                Else
                    ' Rolls 3 to 20 land here. The log line names no one, so the label is the only
                    ' place the dunker appears.
                    SetSoundFile("dunk")
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "SLAM DUNK!!!"
                    frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " with a slam dunk"
                End If
            Else
                ' Away from position 16, a made two draws from a 20-line pool. Value 20 is caught
                ' by the final Else.
                SetSoundFile("make")
                ' Rolls 1 to 19 each pick a line that names the shooter. A Rnd of 0.45 gives
                ' Int(9) + 1 = 10, the drains the bucket line.
                If sev = 1 Then
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " hits the shot"
                ElseIf sev = 2 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " rattles one home"
                ElseIf sev = 3 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & "'s shot hits nothing but the bottom of the net"
                ElseIf sev = 4 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " knocks the shot down"
                ElseIf sev = 5 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " hits the deuce"
                ElseIf sev = 6 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " with a great looking bucket there"
                ElseIf sev = 7 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " hits a tough shot in traffic"
                ElseIf sev = 8 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " with the kiss off the glass!"
                ElseIf sev = 9 Then
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " fills it up"
                ElseIf sev = 10 Then
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " drains the bucket"
                ElseIf sev = 11 Then
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " scores. How in the world did he get that one to fall?"
                ElseIf sev = 12 Then
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " buries the J"
                ElseIf sev = 13 Then
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & "'s shot is good"
                ElseIf sev = 14 Then
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & "'s shot hits the iron, bounces up and in!"
                ElseIf sev = 15 Then
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " with a textbook jumper"
                ElseIf sev = 16 Then
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " gets it to fall"
                ElseIf sev = 17 Then
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " got a great look there and knocked it down"
                ElseIf sev = 18 Then
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " made it look easy there"
                ElseIf sev = 19 Then
                    frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " playing some sweet string music tonight"
                Else
                    ' Roll 20 gives the only line in this pool that names no player.
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & "It's Good!"
                End If
                ' This label is written only in the branch for positions other than 16. The
                ' position 16 branch sets its own label in each case.
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " makes the shot"
            End If
        ElseIf mode = "Missed" Then
            ' The miss sound plays before the text, for all 20 variants.
            SetSoundFile("miss")
            ' Five of the 20 lines name no player: rolls 4, 8, 11, 15 and 20. So one miss in four
            ' is anonymous in the log.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " missed that one"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " missed that one badly"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & "'s shot is off the iron"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "BRICK!"
            ElseIf sev = 5 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " can't find the mark"
            ElseIf sev = 6 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " comes up short"
            ElseIf sev = 7 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & "'s shot rattles in and out"
            ElseIf sev = 8 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "The shot is off the mark"
            ElseIf sev = 9 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " had a good look but couldn't convert"
            ElseIf sev = 10 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & "'s shot is off the glass and bounces away"
            ElseIf sev = 11 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "The shot rattles out"
            ElseIf sev = 12 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " was a little too strong on that one"
            ElseIf sev = 13 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & "'s shot hits the iron and bounces off"
            ElseIf sev = 14 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " clangs one off the rim"
            ElseIf sev = 15 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "No good. That one barely grazed the rim"
            ElseIf sev = 16 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " can't get the shot to fall"
            ElseIf sev = 17 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " didn't get a real good look at that one"
            ElseIf sev = 18 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "I bet " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " wishes he could have that one back"
            ElseIf sev = 19 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " with a good look but can't get it to fall"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "It's off the mark!"
            End If
            ' The label always names the shooter, including on the five rolls whose log line does
            ' not.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " misses the shot"
        ElseIf mode = "Blocked" Then
            ' Blocks use the turnover sound rule: a cheer when side 0 is defending, an ohh
            ' otherwise.
            If m_GameStatus.Defenders = 0 Then
                SetSoundFile("cheer")
            Else
                SetSoundFile("ohh")
            End If
            ' Block lines read only the defender in the m_BallDefender slot. The shooter is named
            ' in neither the log nor the label, so PlayerWithBall is not read in this mode.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).PlayerName & " with the block!"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " got a piece of that shot!"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "The shot is rejected by " & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).PlayerName
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "What a fantastic block by " & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).PlayerName & "!"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " says get that stuff outta here!"
            End If
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Defenders, m_BallDefender).LastName & " blocks the shot"
        ElseIf mode = "Blocked2" Then
            ' Blocked2 names the defender in slot m_HelpDefender instead of m_BallDefender. Otherwise it matches
            ' Blocked, including the crowd sound.
            If m_GameStatus.Defenders = 0 Then
                SetSoundFile("cheer")
            Else
                SetSoundFile("ohh")
            End If
            ' These are the same five wordings as Blocked, each with the m_HelpDefender slot, so
            ' that slot must be a filled slot on the Defenders side.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_HelpDefender).PlayerName & " with the block!"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_HelpDefender).LastName & " got a piece of that shot!"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "The shot is rejected by " & m_OnCourt(m_GameStatus.Defenders, m_HelpDefender).PlayerName
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text &= vbNewLine & "What a fantastic block by " & m_OnCourt(m_GameStatus.Defenders, m_HelpDefender).PlayerName & "!"
            Else
                frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Defenders, m_HelpDefender).LastName & " says get that stuff outta here!"
            End If
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Defenders, m_HelpDefender).LastName & " blocks the shot"
        ElseIf mode = "DefRebound" Then
            ' DefRebound reads the rebounder from Possession, so possession must already have
            ' changed to the rebounding team.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " pulls down the board"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " grabs the defensive rebound"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " rebounds the ball"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " grabs the board"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " comes away with the rebound"
            End If
            ' The label says grabs the rebound and does not say offensive or defensive.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " grabs the rebound"
        ElseIf mode = "OffRebound" Then
            ' For the text to credit the rebounder, Possession must name the side that has the
            ' ball. For an offensive rebound, that is the side that shot.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " pulls down the board"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " grabs the offensive rebound"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " rebounds the ball"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " grabs the board"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " comes away with an offensive rebound"
            End If
            ' Only the label and variants 2 and 5 say offensive. Variants 1, 3 and 4 match
            ' DefRebound word for word.
            frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " grabs the offensive rebound"
        ElseIf mode = "TeamReb1" Then
            ' TeamReb1 to TeamReb3 each write one fixed log line and never read the roll made at
            ' the top, so sev has no effect in these three modes.
            frmGameScreen.imgRef.Image = frmGameScreen.imgRef_dead.Image
            frmGameScreen.imgRef.Visible = True
            ' Only the log wording separates the three modes. All of them show the dead-ball
            ' picture and write the same label.
            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "The ball is knocked out of bounds by the offense"
            ' The label reports Possession's city as the team getting the ball, so Possession must
            ' already point at that team.
            frmGameScreen.labPBP.Text = "Out of bounds - " & m_Teams(m_GameStatus.Possession).CityName & " ball"
        ElseIf mode = "TeamReb2" Then
            frmGameScreen.imgRef.Image = frmGameScreen.imgRef_dead.Image
            frmGameScreen.imgRef.Visible = True
            ' This line names no side. The label still names the team getting the ball, from
            ' Possession.
            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "The ball bounces out of bounds"
            frmGameScreen.labPBP.Text = "Out of bounds - " & m_Teams(m_GameStatus.Possession).CityName & " ball"
        ElseIf mode = "TeamReb3" Then
            frmGameScreen.imgRef.Image = frmGameScreen.imgRef_dead.Image
            frmGameScreen.imgRef.Visible = True
            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "The ball is knocked out of bounds by the defense"
            frmGameScreen.labPBP.Text = "Out of bounds - " & m_Teams(m_GameStatus.Possession).CityName & " ball"
        ElseIf mode = "FBMake" Then
            ' Remaps the five-way roll to match the shooter's dunk preference. Below 2, rolls 1
            ' and 2 become 4 and 3 becomes 5, so only layup lines appear: 4 with chance 3/5, 5
            ' with 2/5. Otherwise 4 becomes 1 and 5 becomes 2, so only dunk lines appear: 1 and 2
            ' each with 2/5, 3 with 1/5.
            If PlayerList.Item(m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerID).GetPrefDunk(2) < 2 Then
                ' Worked case: a preference of 1 and a roll of 2 become 4, which gives the lays
                ' one in on the break line, the layup sound and the layup label. Rolls 4 and 5
                ' stay as they are on this path.
                If sev <= 2 Then
                    sev = 4
                ElseIf sev = 3 Then
                    sev = 5
                End If
            Else
                ' Worked case: a preference of 3 and a roll of 4 become 1, which gives the slams
                ' it home line, the dunk sound and the dunk label. Rolls 1 to 3 stay as they are
                ' on this path.
                If sev = 4 Then
                    sev = 1
                ElseIf sev = 5 Then
                    sev = 2
                End If
            End If
            ' Position 16 is the same value Made2 treats as the dunk or layup spot.
            m_GameStatus.BallPosition = 16
            ' After the remap, sev is still 1 to 5, so the Else below takes only 5.
            If sev = 1 Then
                ' Each branch sets its own sound, dunk for 1 to 3 and layup for 4 and 5, so the
                ' sound, log and label always agree.
                SetSoundFile("dunk")
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " slams it home on the fast break!"
            ElseIf sev = 2 Then
                SetSoundFile("dunk")
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " with a thunderous dunk on the break!!"
            ElseIf sev = 3 Then
                SetSoundFile("dunk")
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "WOW! What a jam on the break by " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName
            ElseIf sev = 4 Then
                SetSoundFile("layup")
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " lays one in on the break"
            Else
                SetSoundFile("layup")
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " with an easy bucket on the fast break"
            End If

            ' This split relies on the remap above. After it, 1 to 3 are always dunk lines and 4
            ' to 5 layup lines, so the summary label agrees with the log.
            If sev <= 3 Then
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " throws down a dunk"
            Else
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " makes the layup"
            End If
            ' The foul line is appended after the shot line, so the log reads shot, then whistle.
            ' The fouler comes from FastBreakDefender here, not m_BallDefender.
            If m_GameStatus.FoulOnPlay = True Then
                ' The foul picture is the only one FBMake sets, so without a foul whatever imgRef
                ' showed before stays on screen.
                frmGameScreen.imgRef.Image = frmGameScreen.imgRef_deffoul.Image
                frmGameScreen.imgRef.Visible = True
                ' The foul text matches the Foul mode's variant 1 but takes the slot from
                ' FastBreakDefender. This method reads FoulOnPlay and does not clear it.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Defenders, FastBreakDefender).LastName & " is whistled for the foul" & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Defenders, FastBreakDefender).Fouls & " on him"
                ' PSDoevents runs between the log update and the label update. The log shows the
                ' foul before the summary label changes to it.
                PSDoevents()
                ' The label shows the count in parentheses, as in the Foul mode. If the slot's
                ' Fouls is 2, it ends in (2).
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Defenders, FastBreakDefender).LastName & " is called for a foul (" & m_OnCourtStats(m_GameStatus.Defenders, FastBreakDefender).Fouls & ")"
            End If
        ElseIf mode = "FBMiss" Then
            ' The miss sound plays before the remap. The remap below only picks the text.
            SetSoundFile("miss")
            ' Same remap as the made fast break. Below 2 gives only layup misses (4 or 5),
            ' otherwise only dunk misses (1 to 3).
            If PlayerList.Item(m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerID).GetPrefDunk(2) < 2 Then
                ' With a preference of 0 or 1, rolls 1 and 2 give variant 4, the choked layup
                ' line, and roll 3 gives variant 5. Rolls 4 and 5 stay as they are.
                If sev <= 2 Then
                    sev = 4
                ElseIf sev = 3 Then
                    sev = 5
                End If
            Else
                ' With a preference of 2 or more, roll 5 becomes 2, so the goes for a dunk but
                ' misses line appears with chance 2/5.
                If sev = 4 Then
                    sev = 1
                ElseIf sev = 5 Then
                    sev = 2
                End If
            End If
            ' BallPosition is set before the text, but neither the text nor the labels below read
            ' it. The new value matters only to code that reads BallPosition after this call.
            m_GameStatus.BallPosition = 16
            ' The FBMiss branches set no sound of their own. The miss sound set before the remap
            ' covers all five.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " misses the breakaway dunk!!"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " goes for a dunk on the break but misses!"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "Oh My! I can't believe " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " missed the wide open dunk on the break!"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "How embarassing, " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " had a wide open layup on the break and choked!"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " blows a breakaway layup!"
            End If

            ' As with the made fast break, the label split relies on the remap above.
            If sev <= 3 Then
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " misses the dunk"
            Else
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " misses the layup"
            End If
            ' Same foul append as the made fast break, using FastBreakDefender as the fouler.
            If m_GameStatus.FoulOnPlay = True Then
                ' As in the made case, a fouled miss shows the defensive-foul picture after the
                ' miss line and its label.
                frmGameScreen.imgRef.Image = frmGameScreen.imgRef_deffoul.Image
                frmGameScreen.imgRef.Visible = True
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Defenders, FastBreakDefender).LastName & " is whistled for the foul" & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Defenders, FastBreakDefender).Fouls & " on him"
                PSDoevents()
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Defenders, FastBreakDefender).LastName & " is called for a foul (" & m_OnCourtStats(m_GameStatus.Defenders, FastBreakDefender).Fouls & ")"
            End If
        ElseIf mode = "FBMakewPass" Then
            ' Same remap as FBMake. The text also needs PotentialAssistBy set to the passer.
            If PlayerList.Item(m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerID).GetPrefDunk(2) < 2 Then
                ' The remap reads the finisher's preference from PlayerWithBall and not the
                ' passer's.
                If sev <= 2 Then
                    sev = 4
                ElseIf sev = 3 Then
                    sev = 5
                End If
            Else
                If sev = 4 Then
                    sev = 1
                ElseIf sev = 5 Then
                    sev = 2
                End If
            End If
            ' Same position 16 as the other fast-break finishes.
            m_GameStatus.BallPosition = 16
            ' Every FBMakewPass line reads both PotentialAssistBy and PlayerWithBall, so both must
            ' be set. Variant 4 is the only one that puts the receiver first.
            If sev = 1 Then
                SetSoundFile("dunk")
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " pushes it up to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " who throws down a jam!"
            ElseIf sev = 2 Then
                SetSoundFile("dunk")
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " passes to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " who slams it down on the break"
            ElseIf sev = 3 Then
                SetSoundFile("dunk")
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "WOW!! A sweet alley-oop pass by " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " for a jam on the break!"
            ElseIf sev = 4 Then
                SetSoundFile("layup")
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " gets a great pass from " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).PlayerName & " and lays it in on the break"
            Else
                SetSoundFile("layup")
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " lobs it ahead to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " who scores on the break"
            End If

            ' The label names only the scorer. The passer appears only in the log.
            If sev <= 3 Then
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " throws down a dunk"
            Else
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " makes the layup"
            End If
            ' Same foul append as the other fast-break finishes.
            If m_GameStatus.FoulOnPlay = True Then
                frmGameScreen.imgRef.Image = frmGameScreen.imgRef_deffoul.Image
                frmGameScreen.imgRef.Visible = True
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Defenders, FastBreakDefender).LastName & " is whistled for the foul" & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Defenders, FastBreakDefender).Fouls & " on him"
                PSDoevents()
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Defenders, FastBreakDefender).LastName & " is called for a foul (" & m_OnCourtStats(m_GameStatus.Defenders, FastBreakDefender).Fouls & ")"
            End If
        ElseIf mode = "FBMisswPass" Then
            ' The miss sound is set before the remap, as in FBMiss, so every branch plays it.
            SetSoundFile("miss")
            ' Same remap as FBMiss. The passer comes from PotentialAssistBy.
            If PlayerList.Item(m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerID).GetPrefDunk(2) < 2 Then
                ' The remap reads the receiver's preference, since PlayerWithBall is the player
                ' finishing the break.
                If sev <= 2 Then
                    sev = 4
                ElseIf sev = 3 Then
                    sev = 5
                End If
            Else
                If sev = 4 Then
                    sev = 1
                ElseIf sev = 5 Then
                    sev = 2
                End If
            End If
            ' Same position 16 as the other fast-break finishes.
            m_GameStatus.BallPosition = 16
            ' As in FBMakewPass, every line names both the passer and the receiver.
            If sev = 1 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " lobs it ahead to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " but he misses the easy score!"
            ElseIf sev = 2 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " passes to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " who chokes on a wide open dunk!"
            ElseIf sev = 3 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "WOW!! A sweet alley-oop pass by " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " but he bricks the jam!!"
            ElseIf sev = 4 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " gets a great pass from " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).PlayerName & " but can't convert on the layup!"
            Else
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & " pushes it up to " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " who misses the layup on the break!"
            End If

            ' The label names only the receiver who missed, never the passer.
            If sev <= 3 Then
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " misses the dunk"
            Else
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " misses the layup"
            End If
            ' Same foul append as the other fast-break finishes.
            If m_GameStatus.FoulOnPlay = True Then
                frmGameScreen.imgRef.Image = frmGameScreen.imgRef_deffoul.Image
                frmGameScreen.imgRef.Visible = True
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & "FOUL! " & m_OnCourt(m_GameStatus.Defenders, FastBreakDefender).LastName & " is whistled for the foul" & vbNewLine & "That is foul number " & m_OnCourtStats(m_GameStatus.Defenders, FastBreakDefender).Fouls & " on him"
                PSDoevents()
                frmGameScreen.labPBP.Text = m_OnCourt(m_GameStatus.Defenders, FastBreakDefender).LastName & " is called for a foul (" & m_OnCourtStats(m_GameStatus.Defenders, FastBreakDefender).Fouls & ")"
            End If
        ElseIf mode = "PassStop" Then
            ' The whistle plays for both outcomes, before the position is checked.
            SetSoundFile("whistle")
            ' Positions 1, 6, 7, 10, 11, 14 and 15 turn the stopped pass into a kicked ball, which
            ' raises the shot clock. Any other position is a deflection out of bounds and leaves
            ' the shot clock untouched.
            If m_GameStatus.BallPosition = 1 Or m_GameStatus.BallPosition = 6 Or m_GameStatus.BallPosition = 7 Or m_GameStatus.BallPosition = 10 Or m_GameStatus.BallPosition = 11 Or m_GameStatus.BallPosition = 14 Or m_GameStatus.BallPosition = 15 Then
                ' The kicked-ball picture marks this branch. The other branch shows the dead-ball
                ' picture.
                frmGameScreen.imgRef.Image = frmGameScreen.imgRef_kicked.Image
                frmGameScreen.imgRef.Visible = True
                If sev = 1 Then
                    ' This variant names PlayerWithBall as the intended receiver, so it must hold
                    ' the pass target, not the passer.
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & "The pass intended for " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " was kicked by his defender."
                ElseIf sev = 2 Then
                    ' Variants 2 and 4 name the passer from PotentialAssistBy, and variants 3 and
                    ' 5 name no one.
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).PlayerName & "'s pass is kicked by the defense - it may be illegal but still effective at stopping the pass!"
                ElseIf sev = 3 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & "The pass is stopped but it was off the defender's foot - a kicked ball"
                ElseIf sev = 4 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & "'s pass is off the defender's foot and whistled dead"
                Else
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & "The pass is knocked away...but the ref calls a kicked ball"
                End If
                ' Only a shot clock under 14 is raised. A value of 14 or more is left alone, so 20
                ' stays 20.
                If m_GameStatus.ShotClock < 14 Then
                    ' The raise is capped by the game time left. With 1:05 left the shot clock
                    ' goes to 14. With 0:09 left and 5 on the shot clock it goes to 9, so it never
                    ' shows more than the game clock.
                    If m_GameStatus.Minutes > 0 Then
                        ' With at least one full minute left, the shot clock goes straight to 14
                        ' and Seconds is not checked.
                        m_GameStatus.ShotClock = 14
                    ElseIf m_GameStatus.Seconds >= 14 Then
                        ' With no minutes left, 14 or more seconds still allows the full 14. With
                        ' 0:20 left and 6 on the shot clock, it becomes 14.
                        m_GameStatus.ShotClock = 14
                    Else
                        ' Under 14 seconds of game time the shot clock takes the game seconds
                        ' exactly. With 0:03 left it becomes 3.
                        m_GameStatus.ShotClock = m_GameStatus.Seconds
                    End If
                End If
                ' The label is written after the shot clock change and does not show the new
                ' value.
                frmGameScreen.labPBP.Text = "Pass kicked by defense - dead ball"
            Else
                ' Positions outside the kicked-ball list, such as 2 or 16, take this branch, and
                ' ShotClock keeps whatever value it had.
                frmGameScreen.imgRef.Image = frmGameScreen.imgRef_dead.Image
                frmGameScreen.imgRef.Visible = True
                ' The deflection lines read the same slots as the kicked lines. Only the wording
                ' and the picture differ.
                If sev = 1 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & "The pass intended for " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).LastName & " was knocked out of bounds"
                ElseIf sev = 2 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).PlayerName & " has his pass deflected out of bounds"
                ElseIf sev = 3 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & "The pass goes out of bounds but the ref says it was last touched by the defense"
                ElseIf sev = 4 Then
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).LastName & "'s pass for " & m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " was deflected out of bounds"
                Else
                    frmGameScreenMod.txtPBP.Text &= vbNewLine & "The pass was deflected out of bounds"
                End If
                ' Fixed label text that reads no state.
                frmGameScreen.labPBP.Text = "Pass deflected out of bounds"
            End If
        End If
        ' Moves the caret to the end and scrolls so the newest line stays in view. It runs for
        ' every mode, including one that matched no branch.
        frmGameScreenMod.txtPBP.Select(frmGameScreenMod.txtPBP.Text.Length, 0)
        ' ScrollToCaret scrolls to the caret that Select set on the line above, so the two calls
        ' must stay in this order. Scrolling first would leave the view at the old caret position.
        frmGameScreenMod.txtPBP.ScrollToCaret()
    End Sub

End Class
