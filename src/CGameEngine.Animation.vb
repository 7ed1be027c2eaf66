' Animates the basketball court one frame at a time. Each call moves two sets of five player
' sprites (B7AAA and gvf) and the ball image part of the way toward targets chosen by m_MoveType,
' the half (Quarter up to 2, or later) and m_GameStatus.Possession. Positions are read back from
' the controls on frmGameScreen, so each frame starts from where the previous frame left every
' sprite. The share of the remaining distance grows with iStep and reaches the whole distance when
' iStep equals the computed frame count, so that frame puts every moved sprite exactly on its
' target. The method reads m_GameStatus, m_OnCourt and gtu but does not change them; the only
' shared field it writes is m_MoveType, in the "HCFB" case.
Partial Public Class CGameEngine
    ''' <summary>
    ''' Advances one frame of the current court animation, chosen by m_MoveType. iStep is read but never
    ''' changed here. Frame 1 stops Timer1, and the frame where iStep equals iSimSpeed ends the move
    ''' and hands control back to the game clock.
    ''' </summary>
    Sub MovePlayers(ByRef iStep As Short)

        ' True only on the call where m_MoveType arrives as "HCFB". It makes the HC branch place
        ' the ball directly beside its carrier instead of sliding it toward a spot.
        Dim blnShotType As Boolean
        ' Target arrays are used at indexes 1 to 5, and index 0 only absorbs DefendedBy values of
        ' 0. In every branch iOff* holds the targets for the B7AAA sprites and iDef* holds those
        ' for the gvf sprites, even when Possession swaps which team attacks, so the names do not
        ' track offense and defense.
        Dim iDefLeft(5), iDefTop(5), iOffLeft(5), iOffTop(5), iBallLeft, iBallTop As Short
        Dim x As Short

        Dim iSimSpeed As Short

        ' Converts the speed label into a frame count for the move: label 6 gives (11-6)*2 = 10
        ' frames, label 10 gives 2 and label 1 gives 20. A higher label means fewer, larger steps.
        iSimSpeed = CShort((11 - Val(frmGameScreen.labSimSpeed.Text)) * 2)

        'Set shottype for movement
        If m_MoveType = "HCFB" Then
            blnShotType = True
            m_MoveType = "HC"
        Else
            blnShotType = False
        End If


        'Set player movement
        For x = 1 To 5
            ' Every target is reset to 0 on each call. A slot that a branch never assigns
            ' therefore gets (0,0) as its target in the branches that move that set of sprites.
            iDefLeft(x) = 0
            iDefTop(x) = 0
            iOffLeft(x) = 0
            iOffTop(x) = 0
            ' All sprites are hidden while they are repositioned and are shown again once this
            ' frame's positions are set.
            gvf(x).Visible = False
            B7AAA(x).Visible = False
            m_imgHomeEN(x).Visible = False
            m_imgAwayEN(x).Visible = False
        Next

        'Set player movement for ball
        frmGameScreen.imgBall.Visible = False
        ' The ball target also starts at (0,0). Branches that find no carrier leave it there.
        iBallLeft = 0
        iBallTop = 0

        If iStep = 1 Then
            frmGameScreen.Timer1.Enabled = False
        End If

        ' The jump ball keeps Top at 312 and only slides horizontally, toward Left 673 for
        ' Possession 0 and toward 341 otherwise. Example: from Left 500 over 10 frames with
        ' Possession 0, frame 1 moves Int(173*0.1) = 17 px, to 517.
        If m_MoveType = "JumpBall" Then
            If m_GameStatus.Possession = 0 Then
                frmGameScreen.imgBall.Top = 312
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left + Int((673 - frmGameScreen.imgBall.Left) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Top = 312
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left - Int((frmGameScreen.imgBall.Left - 341) * (iStep / iSimSpeed)))
            End If
        ElseIf m_MoveType = "HC" Then 'Half Court Setup then
            ' The first argument of GetLeftCord/GetTopCord is 1 up to Quarter 2 and 2 afterwards.
            ' The last two flag arguments differ between the possession cases, so each half and
            ' possession pair reads its own coordinates.
            If m_GameStatus.Quarter <= 2 Then
                If m_GameStatus.Possession = 1 Then
                    ' OffenseLocation(x) holds the player slot (1 to 5) standing at court spot x
                    ' (1 to 16), or 0 for an empty spot. The spot's coordinates become that slot's
                    ' target. If two spots name the same slot, the later spot wins.
                    For x = 1 To 16
                        If m_GameStatus.OffenseLocation(x) > 0 Then
                            iOffLeft(m_GameStatus.OffenseLocation(x)) = GetLeftCord(1, x, 0, 0)
                            iOffTop(m_GameStatus.OffenseLocation(x)) = GetTopCord(1, x, 0, 0)
                        End If
                    Next
                    For x = 1 To 16
                        If m_GameStatus.DefenseLocation(x) > 0 Then
                            iDefLeft(m_GameStatus.DefenseLocation(x)) = GetLeftCord(1, x, 1, 0)
                            iDefTop(m_GameStatus.DefenseLocation(x)) = GetTopCord(1, x, 1, 0)
                        End If
                    Next
                    ' DefenseLocation2 names a second player at a spot. This loop runs after the
                    ' DefenseLocation loop, so it can override the first player's Top and split
                    ' the pair vertically. Example: a spot at Top 200 puts the DefenseLocation2
                    ' player at 188 and the DefenseLocation player at 212.
                    For x = 1 To 16
                        If m_GameStatus.DefenseLocation2(x) > 0 Then
                            iDefLeft(m_GameStatus.DefenseLocation2(x)) = GetLeftCord(1, x, 1, 0)
                            iDefTop(m_GameStatus.DefenseLocation2(x)) = GetTopCord(1, x, 1, 0) - 12
                            If m_GameStatus.DefenseLocation(x) > 0 Then
                                iDefTop(m_GameStatus.DefenseLocation(x)) = GetTopCord(1, x, 1, 0) + 12
                            End If
                        End If
                    Next
                Else
                    ' With Possession 0 the same spot tables are used with the sprite sets
                    ' swapped. DefenseLocation and DefenseLocation2 feed the B7AAA targets with
                    ' flags (0,1), and OffenseLocation feeds the gvf targets with flags (1,1).
                    For x = 1 To 16
                        If m_GameStatus.DefenseLocation(x) > 0 Then
                            iOffLeft(m_GameStatus.DefenseLocation(x)) = GetLeftCord(1, x, 0, 1)
                            iOffTop(m_GameStatus.DefenseLocation(x)) = GetTopCord(1, x, 0, 1)
                        End If
                    Next
                    For x = 1 To 16
                        If m_GameStatus.DefenseLocation2(x) > 0 Then
                            iOffLeft(m_GameStatus.DefenseLocation2(x)) = GetLeftCord(1, x, 0, 1)
                            iOffTop(m_GameStatus.DefenseLocation2(x)) = GetTopCord(1, x, 0, 1) - 12
                            If m_GameStatus.DefenseLocation(x) > 0 Then
                                iOffTop(m_GameStatus.DefenseLocation(x)) = GetTopCord(1, x, 0, 1) + 12
                            End If
                        End If
                    Next
                    For x = 1 To 16
                        If m_GameStatus.OffenseLocation(x) > 0 Then
                            iDefLeft(m_GameStatus.OffenseLocation(x)) = GetLeftCord(1, x, 1, 1)
                            iDefTop(m_GameStatus.OffenseLocation(x)) = GetTopCord(1, x, 1, 1)
                        End If
                    Next
                End If
                ' The ball target comes from the spot whose OffenseLocation equals PlayerWithBall,
                ' in both possession cases. With no match it stays at (0,0). With several matches,
                ' for example a PlayerWithBall of 0 matching every empty spot, the last spot is
                ' used.
                For x = 1 To 16
                    If m_GameStatus.PlayerWithBall = m_GameStatus.OffenseLocation(x) Then
                        iBallLeft = GetLeftBallCord(1, x, m_GameStatus.Possession)
                        iBallTop = GetTopBallCord(1, x, m_GameStatus.Possession)
                    End If
                Next
            Else
                ' From the third quarter on, this block repeats the first-half logic using
                ' coordinate set 2.
                If m_GameStatus.Possession = 1 Then
                    For x = 1 To 16
                        If m_GameStatus.OffenseLocation(x) > 0 Then
                            iOffLeft(m_GameStatus.OffenseLocation(x)) = GetLeftCord(2, x, 0, 0)
                            iOffTop(m_GameStatus.OffenseLocation(x)) = GetTopCord(2, x, 0, 0)
                        End If
                    Next
                    For x = 1 To 16
                        If m_GameStatus.DefenseLocation(x) > 0 Then
                            iDefLeft(m_GameStatus.DefenseLocation(x)) = GetLeftCord(2, x, 1, 0)
                            iDefTop(m_GameStatus.DefenseLocation(x)) = GetTopCord(2, x, 1, 0)
                        End If
                    Next
                    For x = 1 To 16
                        If m_GameStatus.DefenseLocation2(x) > 0 Then
                            iDefLeft(m_GameStatus.DefenseLocation2(x)) = GetLeftCord(2, x, 1, 0)
                            iDefTop(m_GameStatus.DefenseLocation2(x)) = GetTopCord(2, x, 1, 0) - 12
                            If m_GameStatus.DefenseLocation(x) > 0 Then
                                iDefTop(m_GameStatus.DefenseLocation(x)) = GetTopCord(2, x, 1, 0) + 12
                            End If
                        End If
                    Next
                Else
                    For x = 1 To 16
                        If m_GameStatus.DefenseLocation(x) > 0 Then
                            iOffLeft(m_GameStatus.DefenseLocation(x)) = GetLeftCord(2, x, 0, 1)
                            iOffTop(m_GameStatus.DefenseLocation(x)) = GetTopCord(2, x, 0, 1)
                        End If
                    Next
                    For x = 1 To 16
                        If m_GameStatus.DefenseLocation2(x) > 0 Then
                            iOffLeft(m_GameStatus.DefenseLocation2(x)) = GetLeftCord(2, x, 0, 1)
                            iOffTop(m_GameStatus.DefenseLocation2(x)) = GetTopCord(2, x, 0, 1) - 12
                            If m_GameStatus.DefenseLocation(x) > 0 Then
                                iOffTop(m_GameStatus.DefenseLocation(x)) = GetTopCord(2, x, 0, 1) + 12
                            End If
                        End If
                    Next
                    For x = 1 To 16
                        If m_GameStatus.OffenseLocation(x) > 0 Then
                            iDefLeft(m_GameStatus.OffenseLocation(x)) = GetLeftCord(2, x, 1, 1)
                            iDefTop(m_GameStatus.OffenseLocation(x)) = GetTopCord(2, x, 1, 1)
                        End If
                    Next
                End If
                For x = 1 To 16
                    If m_GameStatus.PlayerWithBall = m_GameStatus.OffenseLocation(x) Then
                        iBallLeft = GetLeftBallCord(2, x, m_GameStatus.Possession)
                        iBallTop = GetTopBallCord(2, x, m_GameStatus.Possession)
                    End If
                Next
            End If

            ' Each sprite moves by Int(remaining distance * iStep/iSimSpeed), measured from its
            ' current position. The move therefore eases out and lands exactly at iStep =
            ' iSimSpeed. Example with 10 frames from Left 0 to 100: frame 1 moves to 10, frame 2
            ' to 10+Int(90*0.2) = 28, frame 3 to 28+Int(72*0.3) = 49, and frame 10 (ratio 1) to
            ' exactly 100.
            For x = 1 To 5
                ' Int rounds down, so the distance is kept positive in both branches to truncate
                ' each step toward the sprite's current position. Before the last frame a sprite
                ' therefore never passes its target. A single signed formula would let Int round
                ' negative steps further out.
                If iOffLeft(x) > B7AAA(x).Left Then
                    B7AAA(x).Left = CInt(B7AAA(x).Left + Int((iOffLeft(x) - B7AAA(x).Left) * (iStep / iSimSpeed)))
                Else
                    B7AAA(x).Left = CInt(B7AAA(x).Left - Int((B7AAA(x).Left - iOffLeft(x)) * (iStep / iSimSpeed)))
                End If
                If iOffTop(x) > B7AAA(x).Top Then
                    B7AAA(x).Top = CInt(B7AAA(x).Top + Int((iOffTop(x) - B7AAA(x).Top) * (iStep / iSimSpeed)))
                Else
                    B7AAA(x).Top = CInt(B7AAA(x).Top - Int((B7AAA(x).Top - iOffTop(x)) * (iStep / iSimSpeed)))
                End If
                If iDefLeft(x) > gvf(x).Left Then
                    gvf(x).Left = CInt(gvf(x).Left + Int((iDefLeft(x) - gvf(x).Left) * (iStep / iSimSpeed)))
                Else
                    gvf(x).Left = CInt(gvf(x).Left - Int((gvf(x).Left - iDefLeft(x)) * (iStep / iSimSpeed)))
                End If
                If iDefTop(x) > gvf(x).Top Then
                    gvf(x).Top = CInt(gvf(x).Top + Int((iDefTop(x) - gvf(x).Top) * (iStep / iSimSpeed)))
                Else
                    gvf(x).Top = CInt(gvf(x).Top - Int((gvf(x).Top - iDefTop(x)) * (iStep / iSimSpeed)))
                End If
            Next

            ' On ordinary HC frames the ball slides toward the spot's ball coordinate with the
            ' same fraction-of-remaining-distance rule.
            If blnShotType = False Then
                If iBallLeft > frmGameScreen.imgBall.Left Then
                    frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left + Int((iBallLeft - frmGameScreen.imgBall.Left) * (iStep / iSimSpeed)))
                Else
                    frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left - Int((frmGameScreen.imgBall.Left - iBallLeft) * (iStep / iSimSpeed)))
                End If
                If iBallTop > frmGameScreen.imgBall.Top Then
                    frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top + Int((iBallTop - frmGameScreen.imgBall.Top) * (iStep / iSimSpeed)))
                Else
                    frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top - Int((frmGameScreen.imgBall.Top - iBallTop) * (iStep / iSimSpeed)))
                End If
            Else
                ' On the HCFB call the ball is placed using the carrier's position after this
                ' frame's move: 30 px right or 18 px left, and 8 px down. The side flips both with
                ' the half and with the team. Example: a gvf carrier at (400,150) in the first
                ' half puts the ball at (430,158).
                If m_GameStatus.Possession = 0 Then
                    If m_GameStatus.Quarter <= 2 Then
                        iBallLeft = gvf(m_GameStatus.PlayerWithBall).Left + 30
                        iBallTop = gvf(m_GameStatus.PlayerWithBall).Top + 8
                    Else
                        iBallLeft = gvf(m_GameStatus.PlayerWithBall).Left - 18
                        iBallTop = gvf(m_GameStatus.PlayerWithBall).Top + 8
                    End If
                    frmGameScreen.imgBall.Left = iBallLeft
                    frmGameScreen.imgBall.Top = iBallTop
                Else
                    If m_GameStatus.Quarter <= 2 Then
                        iBallLeft = B7AAA(m_GameStatus.PlayerWithBall).Left - 18
                        iBallTop = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                    Else
                        iBallLeft = B7AAA(m_GameStatus.PlayerWithBall).Left + 30
                        iBallTop = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                    End If
                    frmGameScreen.imgBall.Left = iBallLeft
                    frmGameScreen.imgBall.Top = iBallTop
                End If
            End If

        ElseIf m_MoveType = "Pass" Then
            ' The pass target is recomputed every frame from the receiver's current sprite, using
            ' the same offsets as the HCFB placement. In the first half Possession 1 reads B7AAA
            ' and Possession 0 reads gvf; from the third quarter Possession 0 reads gvf at -18 and
            ' Possession 1 reads B7AAA at +30.
            If m_GameStatus.Quarter <= 2 Then
                If m_GameStatus.Possession = 1 Then
                    iBallLeft = B7AAA(m_GameStatus.PlayerWithBall).Left - 18
                    iBallTop = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                Else
                    iBallLeft = gvf(m_GameStatus.PlayerWithBall).Left + 30
                    iBallTop = gvf(m_GameStatus.PlayerWithBall).Top + 8
                End If
            Else
                If m_GameStatus.Possession = 0 Then
                    iBallLeft = gvf(m_GameStatus.PlayerWithBall).Left - 18
                    iBallTop = gvf(m_GameStatus.PlayerWithBall).Top + 8
                Else
                    iBallLeft = B7AAA(m_GameStatus.PlayerWithBall).Left + 30
                    iBallTop = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                End If
            End If
            ' The ball slides with the same truncated fraction-of-remaining-distance rule, so it
            ' reaches the computed target on the last frame.
            If iBallLeft > frmGameScreen.imgBall.Left Then
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left + Int((iBallLeft - frmGameScreen.imgBall.Left) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left - Int((frmGameScreen.imgBall.Left - iBallLeft) * (iStep / iSimSpeed)))
            End If
            If iBallTop > frmGameScreen.imgBall.Top Then
                frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top + Int((iBallTop - frmGameScreen.imgBall.Top) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top - Int((frmGameScreen.imgBall.Top - iBallTop) * (iStep / iSimSpeed)))
            End If

        ElseIf m_MoveType = "PassOB" Then
            ' The sprite choice is the reverse of Pass: in the first half Possession 0 reads B7AAA
            ' and Possession 1 reads gvf, and from the third quarter Possession 1 reads gvf. The
            ' offsets are -12 or +16 px horizontally and +3 px vertically.
            If m_GameStatus.Quarter <= 2 Then
                If m_GameStatus.Possession = 0 Then
                    iBallLeft = B7AAA(m_GameStatus.PlayerWithBall).Left - 12
                    iBallTop = B7AAA(m_GameStatus.PlayerWithBall).Top + 3
                Else
                    iBallLeft = gvf(m_GameStatus.PlayerWithBall).Left + 16
                    iBallTop = gvf(m_GameStatus.PlayerWithBall).Top + 3
                End If
            Else
                If m_GameStatus.Possession = 1 Then
                    iBallLeft = gvf(m_GameStatus.PlayerWithBall).Left - 12
                    iBallTop = gvf(m_GameStatus.PlayerWithBall).Top + 3
                Else
                    iBallLeft = B7AAA(m_GameStatus.PlayerWithBall).Left + 16
                    iBallTop = B7AAA(m_GameStatus.PlayerWithBall).Top + 3
                End If
            End If
            If iBallLeft > frmGameScreen.imgBall.Left Then
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left + Int((iBallLeft - frmGameScreen.imgBall.Left) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left - Int((frmGameScreen.imgBall.Left - iBallLeft) * (iStep / iSimSpeed)))
            End If
            If iBallTop > frmGameScreen.imgBall.Top Then
                frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top + Int((iBallTop - frmGameScreen.imgBall.Top) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top - Int((frmGameScreen.imgBall.Top - iBallTop) * (iStep / iSimSpeed)))
            End If
            ' On the last frame the ball is parked at (-1000,-1000), out of view, and is hidden
            ' while it is moved.
            If iStep = iSimSpeed Then
                frmGameScreen.imgBall.Visible = False
                frmGameScreen.imgBall.Top = -1000
                frmGameScreen.imgBall.Left = -1000
                frmGameScreen.imgBall.Visible = True
            End If

        ElseIf m_MoveType = "ShotOB" Then
            ' ShotOB does no sliding. Every frame parks the ball at (-1000,-1000) straight away.
            frmGameScreen.imgBall.Visible = False
            frmGameScreen.imgBall.Top = -1000
            frmGameScreen.imgBall.Left = -1000
            frmGameScreen.imgBall.Visible = True

        ElseIf m_MoveType = "ShotMiss" Then
            ' The shot target has Top 312 and Left 79 or 923. In the first half Possession 0 goes
            ' to 79 and Possession 1 to 923, and the pairing swaps from the third quarter.
            If m_GameStatus.Quarter <= 2 Then
                If m_GameStatus.Possession = 0 Then
                    iBallLeft = 79
                    iBallTop = 312
                Else
                    iBallLeft = 923
                    iBallTop = 312
                End If
            Else
                If m_GameStatus.Possession = 1 Then
                    iBallLeft = 79
                    iBallTop = 312
                Else
                    iBallLeft = 923
                    iBallTop = 312
                End If
            End If

            If iBallLeft > frmGameScreen.imgBall.Left Then
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left + Int((iBallLeft - frmGameScreen.imgBall.Left) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left - Int((frmGameScreen.imgBall.Left - iBallLeft) * (iStep / iSimSpeed)))
            End If
            If iBallTop > frmGameScreen.imgBall.Top Then
                frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top + Int((iBallTop - frmGameScreen.imgBall.Top) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top - Int((frmGameScreen.imgBall.Top - iBallTop) * (iStep / iSimSpeed)))
            End If

            ' The marker box is placed 6 px up and left of the ball's final position; for example,
            ' a ball at (79,312) puts it at (73,306). This method never hides it again.
            If iStep = iSimSpeed Then
                frmGameScreen.imgRedBox.Left = frmGameScreen.imgBall.Left - 6
                frmGameScreen.imgRedBox.Top = frmGameScreen.imgBall.Top - 6
                frmGameScreen.imgRedBox.Visible = True
            End If

        ElseIf m_MoveType = "ShotMake" Then
            ' ShotMake uses the reverse pairing of ShotMiss: in the first half Possession 1 goes
            ' to Left 79 and Possession 0 to 923, swapped again from the third quarter.
            If m_GameStatus.Quarter <= 2 Then
                If m_GameStatus.Possession = 1 Then
                    iBallLeft = 79
                    iBallTop = 312
                Else
                    iBallLeft = 923
                    iBallTop = 312
                End If
            Else
                If m_GameStatus.Possession = 0 Then
                    iBallLeft = 79
                    iBallTop = 312
                Else
                    iBallLeft = 923
                    iBallTop = 312
                End If
            End If
            If iBallLeft > frmGameScreen.imgBall.Left Then
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left + Int((iBallLeft - frmGameScreen.imgBall.Left) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left - Int((frmGameScreen.imgBall.Left - iBallLeft) * (iStep / iSimSpeed)))
            End If
            If iBallTop > frmGameScreen.imgBall.Top Then
                frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top + Int((iBallTop - frmGameScreen.imgBall.Top) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top - Int((frmGameScreen.imgBall.Top - iBallTop) * (iStep / iSimSpeed)))
            End If
            ' A made shot is marked with the green box at the same 6 px offset used by the red box
            ' for a miss.
            If iStep = iSimSpeed Then
                frmGameScreen.imgGreenBox.Left = frmGameScreen.imgBall.Left - 6
                frmGameScreen.imgGreenBox.Top = frmGameScreen.imgBall.Top - 6
                frmGameScreen.imgGreenBox.Visible = True
            End If

        ElseIf m_MoveType = "ShotMake2" Then
            ' ShotMake2 uses the same target pairing as ShotMiss but finishes with the green box.
            If m_GameStatus.Quarter <= 2 Then
                If m_GameStatus.Possession = 0 Then
                    iBallLeft = 79
                    iBallTop = 312
                Else
                    iBallLeft = 923
                    iBallTop = 312
                End If
            Else
                If m_GameStatus.Possession = 1 Then
                    iBallLeft = 79
                    iBallTop = 312
                Else
                    iBallLeft = 923
                    iBallTop = 312
                End If
            End If
            If iBallLeft > frmGameScreen.imgBall.Left Then
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left + Int((iBallLeft - frmGameScreen.imgBall.Left) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left - Int((frmGameScreen.imgBall.Left - iBallLeft) * (iStep / iSimSpeed)))
            End If
            If iBallTop > frmGameScreen.imgBall.Top Then
                frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top + Int((iBallTop - frmGameScreen.imgBall.Top) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top - Int((frmGameScreen.imgBall.Top - iBallTop) * (iStep / iSimSpeed)))
            End If
            If iStep = iSimSpeed Then
                frmGameScreen.imgGreenBox.Left = frmGameScreen.imgBall.Left - 6
                frmGameScreen.imgGreenBox.Top = frmGameScreen.imgBall.Top - 6
                frmGameScreen.imgGreenBox.Visible = True
            End If

        ElseIf m_MoveType = "DefReb" Then
            ' The rebound target follows the same sprite-choice and offset rules as Pass,
            ' recomputed from the rebounder's current sprite on every frame.
            If m_GameStatus.Quarter <= 2 Then
                If m_GameStatus.Possession = 1 Then
                    iBallLeft = B7AAA(m_GameStatus.PlayerWithBall).Left - 18
                    iBallTop = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                Else
                    iBallLeft = gvf(m_GameStatus.PlayerWithBall).Left + 30
                    iBallTop = gvf(m_GameStatus.PlayerWithBall).Top + 8
                End If
            Else
                If m_GameStatus.Possession = 0 Then
                    iBallLeft = gvf(m_GameStatus.PlayerWithBall).Left - 18
                    iBallTop = gvf(m_GameStatus.PlayerWithBall).Top + 8
                Else
                    iBallLeft = B7AAA(m_GameStatus.PlayerWithBall).Left + 30
                    iBallTop = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                End If
            End If
            If iBallLeft > frmGameScreen.imgBall.Left Then
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left + Int((iBallLeft - frmGameScreen.imgBall.Left) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Left = CInt(frmGameScreen.imgBall.Left - Int((frmGameScreen.imgBall.Left - iBallLeft) * (iStep / iSimSpeed)))
            End If
            If iBallTop > frmGameScreen.imgBall.Top Then
                frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top + Int((iBallTop - frmGameScreen.imgBall.Top) * (iStep / iSimSpeed)))
            Else
                frmGameScreen.imgBall.Top = CInt(frmGameScreen.imgBall.Top - Int((frmGameScreen.imgBall.Top - iBallTop) * (iStep / iSimSpeed)))
            End If

        ElseIf m_MoveType = "BallUp" Then
            ' BallUp uses two fixed formations. In the first half Possession 0 gives gvf the set
            ' starting at (308,152) and Possession 1 gives B7AAA the set starting at (350,153).
            ' From the third quarter Possession 1 gives B7AAA the (308,152) set and Possession 0
            ' gives gvf the (350,153) set.
            If m_GameStatus.Quarter <= 2 Then
                If m_GameStatus.Possession = 0 Then
                    iDefLeft(1) = 308
                    iDefTop(1) = 152
                    iDefLeft(2) = 211
                    iDefTop(2) = 61
                    iDefLeft(3) = 223
                    iDefTop(3) = 223
                    iDefLeft(4) = 89
                    iDefTop(4) = 76
                    iDefLeft(5) = 94
                    iDefTop(5) = 216
                Else
                    iOffLeft(1) = 350
                    iOffTop(1) = 153
                    iOffLeft(2) = 450
                    iOffTop(2) = 242
                    iOffLeft(3) = 394
                    iOffTop(3) = 61
                    iOffLeft(4) = 570
                    iOffTop(4) = 214
                    iOffLeft(5) = 577
                    iOffTop(5) = 72
                End If
            Else
                If m_GameStatus.Possession = 1 Then
                    iOffLeft(1) = 308
                    iOffTop(1) = 152
                    iOffLeft(2) = 211
                    iOffTop(2) = 61
                    iOffLeft(3) = 223
                    iOffTop(3) = 223
                    iOffLeft(4) = 89
                    iOffTop(4) = 76
                    iOffLeft(5) = 94
                    iOffTop(5) = 216
                Else
                    iDefLeft(1) = 350
                    iDefTop(1) = 153
                    iDefLeft(2) = 450
                    iDefTop(2) = 242
                    iDefLeft(3) = 394
                    iDefTop(3) = 61
                    iDefLeft(4) = 570
                    iDefTop(4) = 214
                    iDefLeft(5) = 577
                    iDefTop(5) = 72
                End If
            End If
            ' Each opposing sprite is assigned to the matchup given by m_OnCourt(team, x).DefendedBy.
            ' It is placed 25 px beside that player at the same Top, on a side that flips at
            ' halftime. DefendedBy must fall within 0 to 5 to index the target arrays.
            If m_GameStatus.Possession = 0 Then
                ' When gtu is True the other team's targets are not built and its sprites are not
                ' moved, so they hold their positions for the whole move.
                If gtu = False Then
                    For x = 1 To 5
                        If m_GameStatus.Quarter <= 2 Then
                            iOffLeft(m_OnCourt(0, x).DefendedBy) = iDefLeft(x) - 25
                        Else
                            iOffLeft(m_OnCourt(0, x).DefendedBy) = iDefLeft(x) + 25
                        End If
                        iOffTop(m_OnCourt(0, x).DefendedBy) = iDefTop(x)
                    Next
                End If
                ' The team with the ball moves first so that the ball, placed directly rather than
                ' slid, uses the carrier's position after this frame's step and stays beside it on
                ' every frame.
                For x = 1 To 5
                    If iDefLeft(x) > gvf(x).Left Then
                        gvf(x).Left = CInt(gvf(x).Left + Int((iDefLeft(x) - gvf(x).Left) * (iStep / iSimSpeed)))
                    Else
                        gvf(x).Left = CInt(gvf(x).Left - Int((gvf(x).Left - iDefLeft(x)) * (iStep / iSimSpeed)))
                    End If
                    If iDefTop(x) > gvf(x).Top Then
                        gvf(x).Top = CInt(gvf(x).Top + Int((iDefTop(x) - gvf(x).Top) * (iStep / iSimSpeed)))
                    Else
                        gvf(x).Top = CInt(gvf(x).Top - Int((gvf(x).Top - iDefTop(x)) * (iStep / iSimSpeed)))
                    End If
                    If m_GameStatus.PlayerWithBall = x Then
                        If m_GameStatus.Quarter <= 2 Then
                            iBallLeft = gvf(m_GameStatus.PlayerWithBall).Left + 30
                            iBallTop = gvf(m_GameStatus.PlayerWithBall).Top + 8
                        Else
                            iBallLeft = gvf(m_GameStatus.PlayerWithBall).Left - 18
                            iBallTop = gvf(m_GameStatus.PlayerWithBall).Top + 8
                        End If
                        frmGameScreen.imgBall.Left = iBallLeft
                        frmGameScreen.imgBall.Top = iBallTop
                    End If
                Next
                ' The following team moves only after the carrier's team, and only when gtu is
                ' False, matching the guard on its targets.
                If gtu = False Then
                    For x = 1 To 5
                        If iOffLeft(x) > B7AAA(x).Left Then
                            B7AAA(x).Left = CInt(B7AAA(x).Left + Int((iOffLeft(x) - B7AAA(x).Left) * (iStep / iSimSpeed)))
                        Else
                            B7AAA(x).Left = CInt(B7AAA(x).Left - Int((B7AAA(x).Left - iOffLeft(x)) * (iStep / iSimSpeed)))
                        End If
                        If iOffTop(x) > B7AAA(x).Top Then
                            B7AAA(x).Top = CInt(B7AAA(x).Top + Int((iOffTop(x) - B7AAA(x).Top) * (iStep / iSimSpeed)))
                        Else
                            B7AAA(x).Top = CInt(B7AAA(x).Top - Int((B7AAA(x).Top - iOffTop(x)) * (iStep / iSimSpeed)))
                        End If
                    Next
                End If
            Else
                ' This is the mirror case for Possession 1: B7AAA carries the ball and gvf follows
                ' 25 px to the right in the first half and to the left from the third quarter.
                If gtu = False Then
                    For x = 1 To 5
                        If m_GameStatus.Quarter <= 2 Then
                            iDefLeft(m_OnCourt(1, x).DefendedBy) = iOffLeft(x) + 25
                        Else
                            iDefLeft(m_OnCourt(1, x).DefendedBy) = iOffLeft(x) - 25
                        End If
                        iDefTop(m_OnCourt(1, x).DefendedBy) = iOffTop(x)
                    Next
                End If
                For x = 1 To 5
                    If iOffLeft(x) > B7AAA(x).Left Then
                        B7AAA(x).Left = CInt(B7AAA(x).Left + Int((iOffLeft(x) - B7AAA(x).Left) * (iStep / iSimSpeed)))
                    Else
                        B7AAA(x).Left = CInt(B7AAA(x).Left - Int((B7AAA(x).Left - iOffLeft(x)) * (iStep / iSimSpeed)))
                    End If
                    If iOffTop(x) > B7AAA(x).Top Then
                        B7AAA(x).Top = CInt(B7AAA(x).Top + Int((iOffTop(x) - B7AAA(x).Top) * (iStep / iSimSpeed)))
                    Else
                        B7AAA(x).Top = CInt(B7AAA(x).Top - Int((B7AAA(x).Top - iOffTop(x)) * (iStep / iSimSpeed)))
                    End If
                    If m_GameStatus.PlayerWithBall = x Then
                        If m_GameStatus.Quarter <= 2 Then
                            iBallLeft = B7AAA(m_GameStatus.PlayerWithBall).Left - 18
                            iBallTop = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                        Else
                            iBallLeft = B7AAA(m_GameStatus.PlayerWithBall).Left + 30
                            iBallTop = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                        End If
                        frmGameScreen.imgBall.Left = iBallLeft
                        frmGameScreen.imgBall.Top = iBallTop
                    End If
                Next
                If gtu = False Then
                    For x = 1 To 5
                        If iDefLeft(x) > gvf(x).Left Then
                            gvf(x).Left = CInt(gvf(x).Left + Int((iDefLeft(x) - gvf(x).Left) * (iStep / iSimSpeed)))
                        Else
                            gvf(x).Left = CInt(gvf(x).Left - Int((gvf(x).Left - iDefLeft(x)) * (iStep / iSimSpeed)))
                        End If
                        If iDefTop(x) > gvf(x).Top Then
                            gvf(x).Top = CInt(gvf(x).Top + Int((iDefTop(x) - gvf(x).Top) * (iStep / iSimSpeed)))
                        Else
                            gvf(x).Top = CInt(gvf(x).Top - Int((gvf(x).Top - iDefTop(x)) * (iStep / iSimSpeed)))
                        End If
                    Next
                End If
            End If
        ElseIf m_MoveType = "HalfUp" Then
            ' HalfUp targets are relative to each sprite's current position: 11 px horizontally
            ' and 2 px toward Top 152. Because the target is rebuilt every frame, frame k moves
            ' Int(11*k/iSimSpeed) px, so the total drift depends on speed: 10 frames give
            ' 1+2+3+4+5+6+7+8+9+11 = 56 px and 2 frames give 5+11 = 16 px.
            If m_GameStatus.Quarter <= 2 Then
                If m_GameStatus.Possession = 0 Then
                    For x = 1 To 5
                        iDefLeft(x) = gvf(x).Left - 11
                        ' Sprites below Top 152 step up by 2 and the rest step down by 2. The test
                        ' is repeated each frame, so a sprite that crosses 152 reverses direction.
                        If gvf(x).Top > 152 Then
                            iDefTop(x) = gvf(x).Top - 2
                        Else
                            iDefTop(x) = gvf(x).Top + 2
                        End If
                    Next
                Else
                    For x = 1 To 5
                        iOffLeft(x) = B7AAA(x).Left + 11
                        If B7AAA(x).Top > 152 Then
                            iOffTop(x) = B7AAA(x).Top - 2
                        Else
                            iOffTop(x) = B7AAA(x).Top + 2
                        End If
                    Next
                End If
            Else
                If m_GameStatus.Possession = 1 Then
                    For x = 1 To 5
                        iOffLeft(x) = B7AAA(x).Left - 11
                        If B7AAA(x).Top > 152 Then
                            iOffTop(x) = B7AAA(x).Top - 2
                        Else
                            iOffTop(x) = B7AAA(x).Top + 2
                        End If
                    Next
                Else
                    For x = 1 To 5
                        iDefLeft(x) = gvf(x).Left + 11
                        If gvf(x).Top > 152 Then
                            iDefTop(x) = gvf(x).Top - 2
                        Else
                            iDefTop(x) = gvf(x).Top + 2
                        End If
                    Next
                End If
            End If
            ' Unlike BallUp, HalfUp has no gtu guard, so the other team always follows its
            ' DefendedBy matchups 25 px to the side on the same Top.
            If m_GameStatus.Possession = 0 Then
                For x = 1 To 5
                    If m_GameStatus.Quarter <= 2 Then
                        iOffLeft(m_OnCourt(0, x).DefendedBy) = iDefLeft(x) - 25
                    Else
                        iOffLeft(m_OnCourt(0, x).DefendedBy) = iDefLeft(x) + 25
                    End If
                    iOffTop(m_OnCourt(0, x).DefendedBy) = iDefTop(x)
                Next
                ' The team with the ball moves first so the ball can be placed beside the
                ' carrier's updated position, as in BallUp.
                For x = 1 To 5
                    If iDefLeft(x) > gvf(x).Left Then
                        gvf(x).Left = CInt(gvf(x).Left + Int((iDefLeft(x) - gvf(x).Left) * (iStep / iSimSpeed)))
                    Else
                        gvf(x).Left = CInt(gvf(x).Left - Int((gvf(x).Left - iDefLeft(x)) * (iStep / iSimSpeed)))
                    End If
                    If iDefTop(x) > gvf(x).Top Then
                        gvf(x).Top = CInt(gvf(x).Top + Int((iDefTop(x) - gvf(x).Top) * (iStep / iSimSpeed)))
                    Else
                        gvf(x).Top = CInt(gvf(x).Top - Int((gvf(x).Top - iDefTop(x)) * (iStep / iSimSpeed)))
                    End If
                    If m_GameStatus.PlayerWithBall = x Then
                        If m_GameStatus.Quarter <= 2 Then
                            iBallLeft = gvf(m_GameStatus.PlayerWithBall).Left + 30
                            iBallTop = gvf(m_GameStatus.PlayerWithBall).Top + 8
                        Else
                            iBallLeft = gvf(m_GameStatus.PlayerWithBall).Left - 18
                            iBallTop = gvf(m_GameStatus.PlayerWithBall).Top + 8
                        End If
                        frmGameScreen.imgBall.Left = iBallLeft
                        frmGameScreen.imgBall.Top = iBallTop
                    End If
                Next
                For x = 1 To 5
                    If iOffLeft(x) > B7AAA(x).Left Then
                        B7AAA(x).Left = CInt(B7AAA(x).Left + Int((iOffLeft(x) - B7AAA(x).Left) * (iStep / iSimSpeed)))
                    Else
                        B7AAA(x).Left = CInt(B7AAA(x).Left - Int((B7AAA(x).Left - iOffLeft(x)) * (iStep / iSimSpeed)))
                    End If
                    If iOffTop(x) > B7AAA(x).Top Then
                        B7AAA(x).Top = CInt(B7AAA(x).Top + Int((iOffTop(x) - B7AAA(x).Top) * (iStep / iSimSpeed)))
                    Else
                        B7AAA(x).Top = CInt(B7AAA(x).Top - Int((B7AAA(x).Top - iOffTop(x)) * (iStep / iSimSpeed)))
                    End If
                Next
            Else
                ' This is the mirror case for Possession 1: B7AAA targets were built above, gvf
                ' targets follow 25 px to the side, and the ball stays with the B7AAA carrier.
                For x = 1 To 5
                    If m_GameStatus.Quarter <= 2 Then
                        iDefLeft(m_OnCourt(1, x).DefendedBy) = iOffLeft(x) + 25
                    Else
                        iDefLeft(m_OnCourt(1, x).DefendedBy) = iOffLeft(x) - 25
                    End If
                    iDefTop(m_OnCourt(1, x).DefendedBy) = iOffTop(x)
                Next
                For x = 1 To 5
                    If iOffLeft(x) > B7AAA(x).Left Then
                        B7AAA(x).Left = CInt(B7AAA(x).Left + Int((iOffLeft(x) - B7AAA(x).Left) * (iStep / iSimSpeed)))
                    Else
                        B7AAA(x).Left = CInt(B7AAA(x).Left - Int((B7AAA(x).Left - iOffLeft(x)) * (iStep / iSimSpeed)))
                    End If
                    If iOffTop(x) > B7AAA(x).Top Then
                        B7AAA(x).Top = CInt(B7AAA(x).Top + Int((iOffTop(x) - B7AAA(x).Top) * (iStep / iSimSpeed)))
                    Else
                        B7AAA(x).Top = CInt(B7AAA(x).Top - Int((B7AAA(x).Top - iOffTop(x)) * (iStep / iSimSpeed)))
                    End If
                    If m_GameStatus.PlayerWithBall = x Then
                        If m_GameStatus.Quarter <= 2 Then
                            iBallLeft = B7AAA(m_GameStatus.PlayerWithBall).Left - 18
                            iBallTop = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                        Else
                            iBallLeft = B7AAA(m_GameStatus.PlayerWithBall).Left + 30
                            iBallTop = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                        End If
                        frmGameScreen.imgBall.Left = iBallLeft
                        frmGameScreen.imgBall.Top = iBallTop
                    End If
                Next
                For x = 1 To 5
                    If iDefLeft(x) > gvf(x).Left Then
                        gvf(x).Left = CInt(gvf(x).Left + Int((iDefLeft(x) - gvf(x).Left) * (iStep / iSimSpeed)))
                    Else
                        gvf(x).Left = CInt(gvf(x).Left - Int((gvf(x).Left - iDefLeft(x)) * (iStep / iSimSpeed)))
                    End If
                    If iDefTop(x) > gvf(x).Top Then
                        gvf(x).Top = CInt(gvf(x).Top + Int((iDefTop(x) - gvf(x).Top) * (iStep / iSimSpeed)))
                    Else
                        gvf(x).Top = CInt(gvf(x).Top - Int((gvf(x).Top - iDefTop(x)) * (iStep / iSimSpeed)))
                    End If
                Next
            End If
        End If

        'Show players and ball
        setupsubs()

        ' Every sprite is shown again on every frame, including the ones this m_MoveType value never
        ' moved.
        For x = 1 To 5
            gvf(x).Visible = True
            B7AAA(x).Visible = True
            m_imgHomeEN(x).Visible = True
            m_imgAwayEN(x).Visible = True
        Next

        ' The ball is shown again on every frame. For ShotOB and the last PassOB frame it is
        ' already parked off-court.
        frmGameScreen.imgBall.Visible = True

        ' The last frame closes the move. Every slide has used ratio 1 by this point, so the moved
        ' sprites sit exactly on their targets.
        If iStep = iSimSpeed Then
            frmGameScreen.MoveTimer.Enabled = False
            ' Timer1 restarts only when IsPaused is False and either the ball is live or chkPause
            ' is unchecked. A dead ball with chkPause checked leaves Timer1 off.
            If (m_GameStatus.IsDeadball = False Or (m_GameStatus.IsDeadball = True And frmGameScreen.chkPause.CheckState = CheckState.Unchecked)) And IsPaused = False Then
                frmGameScreen.Timer1.Enabled = True
            End If
            ' The ball image is hidden at the end of every move. The picWithBall outline then
            ' marks the carrier instead, when the conditions below allow it.
            frmGameScreen.imgBall.Visible = False
            ' The outline is drawn only when IsInbounds is True and the move was not ShotMiss, and
            ' it takes the carrier from gvf for Possession 0 and from B7AAA otherwise.
            If m_GameStatus.IsInbounds = True And m_MoveType <> "ShotMiss" Then
                If m_GameStatus.Possession = 0 Then
                    ' The outline extends 4 px beyond the sprite on every side. Example: a 20x20
                    ' sprite at (100,50) gives a 28x28 box at (96,46).
                    frmGameScreen.picWithBall.Width = gvf(m_GameStatus.PlayerWithBall).Width + 8
                    frmGameScreen.picWithBall.Height = gvf(m_GameStatus.PlayerWithBall).Height + 8
                    frmGameScreen.picWithBall.Left = gvf(m_GameStatus.PlayerWithBall).Left - 4
                    frmGameScreen.picWithBall.Top = gvf(m_GameStatus.PlayerWithBall).Top - 4
                    frmGameScreen.picWithBall.Visible = True
                Else
                    frmGameScreen.picWithBall.Width = B7AAA(m_GameStatus.PlayerWithBall).Width + 8
                    frmGameScreen.picWithBall.Height = B7AAA(m_GameStatus.PlayerWithBall).Height + 8
                    frmGameScreen.picWithBall.Left = B7AAA(m_GameStatus.PlayerWithBall).Left - 4
                    frmGameScreen.picWithBall.Top = B7AAA(m_GameStatus.PlayerWithBall).Top - 4
                    frmGameScreen.picWithBall.Visible = True
                End If
            End If
        Else
            ' The outline is hidden on every frame before the last, so it appears only once a move
            ' is finished.
            frmGameScreen.picWithBall.Visible = False
        End If
    End Sub
End Class
