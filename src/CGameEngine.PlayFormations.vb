Partial Public Class CGameEngine

  ''' <summary>
  ''' Play 1 uses one fixed formation. Slots 1 to 5 always get the same spots, and PlayerWithBall is
  ''' not read. Every path sets all positions and the ball before setupsubs runs once at the end.
  ''' </summary>
  Private Sub SetBackcourtInboundLayout()

    ' Purpose : Run play 1 which is a quick slant pass play - really
    '           a screen pass to a fast wr.

    If (m_GameStatus.Quarter >= 3) Then
      ' From the third quarter the two picture arrays swap roles. Here gvf takes the formation
      ' when Possession is 0, and B7AAA takes the turned copy. Before halftime the same
      ' coordinates go to B7AAA when Possession is 1.
      If (m_GameStatus.Possession = 0) Then
        ' Set wr to player with ball location
        gvf(1).Left = 137
        gvf(1).Top = 435
        ' Set QB to wr's old location
        gvf(2).Left = 157
        gvf(2).Top = 298
        ' Set rb to RB's original location
        gvf(3).Left = 39
        gvf(3).Top = 381
        ' Set   tight end in position
        gvf(4).Left = 425
        gvf(4).Top = 516
        ' Set  tight end in position
        gvf(5).Left = 425
        gvf(5).Top = 100
        ' Set computer defense in offense position
        If (m_Play.DefenseSet <= 2) Then
          B7AAA(1).Left = 711
          B7AAA(1).Top = 367

          B7AAA(2).Left = 706
          B7AAA(2).Top = 231

          B7AAA(3).Left = 840
          B7AAA(3).Top = 394

          B7AAA(4).Left = 843
          B7AAA(4).Top = 218

          B7AAA(5).Left = 794
          B7AAA(5).Top = 297
        ElseIf (m_Play.DefenseSet = 3) Then
          ' Set zone defense in corresponding "offense" position
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 1).DefendedBy)).Left = 177
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 1).DefendedBy)).Top = 429
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 2).DefendedBy)).Left = 191
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 2).DefendedBy)).Top = 289
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 3).DefendedBy)).Left = 92
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 3).DefendedBy)).Top = 366
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 4).DefendedBy)).Left = 487
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 4).DefendedBy)).Top = 477
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 5).DefendedBy)).Left = 550
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 5).DefendedBy)).Top = 156
        End If
        ' Place ball on appropriate spot
        frmGameScreen.imgBall.Left = 33
        frmGameScreen.imgBall.Top = 389
      Else
        ' Set computer defense in correct position
        B7AAA(1).Left = 862
        B7AAA(1).Top = 169

        B7AAA(2).Left = 842
        B7AAA(2).Top = 306

        B7AAA(3).Left = 960
        B7AAA(3).Top = 223

        B7AAA(4).Left = 574
        B7AAA(4).Top = 88

        B7AAA(5).Left = 531
        B7AAA(5).Top = 504

        ' Set computer defense in appropriate position
        If (m_Play.DefenseSet <= 2) Then
          gvf(1).Left = 288
          gvf(1).Top = 237

          gvf(2).Left = 293
          gvf(2).Top = 373

          gvf(3).Left = 159
          gvf(3).Top = 210

          gvf(4).Left = 156
          gvf(4).Top = 386

          gvf(5).Left = 205
          gvf(5).Top = 307
        ElseIf (m_Play.DefenseSet = 3) Then
          ' set zone defense in computer offense position
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 1).DefendedBy)).Left = 822
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 1).DefendedBy)).Top = 175
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 2).DefendedBy)).Left = 808
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 2).DefendedBy)).Top = 315
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 3).DefendedBy)).Left = 907
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 3).DefendedBy)).Top = 238
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 4).DefendedBy)).Left = 512
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 4).DefendedBy)).Top = 127
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 5).DefendedBy)).Left = 449
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 5).DefendedBy)).Top = 448
        End If
        ' Place ball on appropriate spot
        frmGameScreen.imgBall.Left = 990
        frmGameScreen.imgBall.Top = 231
      End If
    Else

      ' First half: B7AAA uses the formation when Possession is 1, and gvf gets the half-turned
      ' copy. This mirrors the second-half block above with the arrays exchanged.
      If (m_GameStatus.Possession = 1) Then
        ' Set wr to player with ball location
        B7AAA(1).Left = 137
        B7AAA(1).Top = 435
        ' Set QB to wr's old location
        B7AAA(2).Left = 157
        B7AAA(2).Top = 298
        ' Set rb to RB's original location
        B7AAA(3).Left = 39
        B7AAA(3).Top = 381
        ' Set   tight end in position
        B7AAA(4).Left = 425
        B7AAA(4).Top = 516
        ' Set  tight end in position
        B7AAA(5).Left = 425
        B7AAA(5).Top = 100
        ' Set computer defense in offense position
        If (m_Play.DefenseSet <= 2) Then
          gvf(1).Left = 711
          gvf(1).Top = 367

          gvf(2).Left = 706
          gvf(2).Top = 231

          gvf(3).Left = 840
          gvf(3).Top = 394

          gvf(4).Left = 843
          gvf(4).Top = 218

          gvf(5).Left = 794
          gvf(5).Top = 297
        ElseIf (m_Play.DefenseSet = 3) Then
          ' Set zone defense in corresponding "offense" position
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 1).DefendedBy)).Left = 177
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 1).DefendedBy)).Top = 429
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 2).DefendedBy)).Left = 191
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 2).DefendedBy)).Top = 289
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 3).DefendedBy)).Left = 92
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 3).DefendedBy)).Top = 366
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 4).DefendedBy)).Left = 487
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 4).DefendedBy)).Top = 477
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 5).DefendedBy)).Left = 550
          gvf(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 5).DefendedBy)).Top = 156
        End If
        ' Place ball on appropriate spot
        frmGameScreen.imgBall.Left = 33
        frmGameScreen.imgBall.Top = 389
      Else
        ' Set computer defense in correct position
        gvf(1).Left = 862
        gvf(1).Top = 169

        gvf(2).Left = 842
        gvf(2).Top = 306

        gvf(3).Left = 960
        gvf(3).Top = 223

        gvf(4).Left = 574
        gvf(4).Top = 88

        gvf(5).Left = 531
        gvf(5).Top = 504

        ' Set computer defense in appropriate position
        If (m_Play.DefenseSet <= 2) Then
          B7AAA(1).Left = 288
          B7AAA(1).Top = 237

          B7AAA(2).Left = 293
          B7AAA(2).Top = 373

          B7AAA(3).Left = 159
          B7AAA(3).Top = 210

          B7AAA(4).Left = 156
          B7AAA(4).Top = 386

          B7AAA(5).Left = 205
          B7AAA(5).Top = 307
        ElseIf (m_Play.DefenseSet = 3) Then
          ' set zone defense in computer offense position
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 1).DefendedBy)).Left = 822
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 1).DefendedBy)).Top = 175
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 2).DefendedBy)).Left = 808
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 2).DefendedBy)).Top = 315
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 3).DefendedBy)).Left = 907
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 3).DefendedBy)).Top = 238
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 4).DefendedBy)).Left = 512
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 4).DefendedBy)).Top = 127
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 5).DefendedBy)).Left = 449
          B7AAA(Convert.ToInt32(m_OnCourt(m_GameStatus.Possession, 5).DefendedBy)).Top = 448
        End If
        ' Place ball on appropriate spot
        frmGameScreen.imgBall.Left = 990
        frmGameScreen.imgBall.Top = 231
      End If
    End If
    ' Update game screen
    setupsubs()

  End Sub

  ''' <summary>
  ''' Play 2 moves the carrier and two wide players to one side of the field, with slots 4 and 5
  ''' deeper. The defenders are placed by the coverage table.
  ''' </summary>
  Private Sub SetFrontcourtInboundLayout()

    Dim TheTarget() As Short
    ' ReDim(5) gives indices 0 to 5. Slot 0 is unused so that target numbers line up with player
    ' numbers 1 to 5.
    ReDim TheTarget(5)

    ' Purpose : Run play 2 which is a pass between the upright wr's
    TheTarget(1) = m_GameStatus.PlayerWithBall 'best receivers for this pattern
    ' Targets start with the carrier, then the other two of players 1 to 3, then 4 and 5. Carrier
    ' 2 gives 2,3,1,4,5, and carrier 3 gives 3,1,2,4,5.
    If (TheTarget(1) = 3) Then
      TheTarget(2) = 1
    Else
      TheTarget(2) = 3
    End If
    If (TheTarget(1) = 2) Then
      TheTarget(3) = 1
    Else
      TheTarget(3) = 2
    End If
    TheTarget(4) = 4
    TheTarget(5) = 5

    If (m_GameStatus.Quarter >= 3) Then
      If (m_GameStatus.Possession = 0) Then
        ' Set 3 wr's to player with ball location
        gvf(TheTarget(1)).Left = 470
        gvf(TheTarget(1)).Top = 468

        gvf(TheTarget(2)).Left = 557
        gvf(TheTarget(2)).Top = 194

        gvf(TheTarget(3)).Left = 554
        gvf(TheTarget(3)).Top = 587

        ' Set tight end in position 2
        gvf(TheTarget(4)).Left = 790
        gvf(TheTarget(4)).Top = 493

        ' Set  tight end in position 1
        gvf(TheTarget(5)).Left = 698
        gvf(TheTarget(5)).Top = 316

        ' Set computer defense in offense position
        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(1)).DefendedBy)).Left = 529
        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(1)).DefendedBy)).Top = 428

        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(2)).DefendedBy)).Left = 591
        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(2)).DefendedBy)).Top = 212

        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(3)).DefendedBy)).Left = 610
        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(3)).DefendedBy)).Top = 504

        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(4)).DefendedBy)).Left = 838
        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(4)).DefendedBy)).Top = 421

        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(5)).DefendedBy)).Left = 839
        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(5)).DefendedBy)).Top = 294

        frmGameScreen.imgBall.Left = 548
        frmGameScreen.imgBall.Top = 595
      Else
        ' Set 3 wr's to player with ball location
        B7AAA(Convert.ToInt32(TheTarget(1))).Left = 540
        B7AAA(Convert.ToInt32(TheTarget(1))).Top = 468

        B7AAA(Convert.ToInt32(TheTarget(2))).Left = 453
        B7AAA(Convert.ToInt32(TheTarget(2))).Top = 194

        B7AAA(Convert.ToInt32(TheTarget(3))).Left = 456
        B7AAA(Convert.ToInt32(TheTarget(3))).Top = 587

        ' Set tight end in position 2
        B7AAA(Convert.ToInt32(TheTarget(4))).Left = 220
        B7AAA(Convert.ToInt32(TheTarget(4))).Top = 493

        ' Set  tight end in position 1
        B7AAA(Convert.ToInt32(TheTarget(5))).Left = 312
        B7AAA(Convert.ToInt32(TheTarget(5))).Top = 316

        ' Set computer defense in appropriate position
        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(1)).DefendedBy)).Left = 481
        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(1)).DefendedBy)).Top = 428

        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(2)).DefendedBy)).Left = 419
        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(2)).DefendedBy)).Top = 212

        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(3)).DefendedBy)).Left = 400
        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(3)).DefendedBy)).Top = 504

        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(4)).DefendedBy)).Left = 172
        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(4)).DefendedBy)).Top = 421

        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(5)).DefendedBy)).Left = 171
        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(5)).DefendedBy)).Top = 294

        frmGameScreen.imgBall.Left = 486
        frmGameScreen.imgBall.Top = 595
      End If
    Else
      If (m_GameStatus.Possession = 1) Then
        ' Set 3 wr's to player with ball location
        B7AAA(Convert.ToInt32(TheTarget(1))).Left = 470
        B7AAA(Convert.ToInt32(TheTarget(1))).Top = 468

        B7AAA(Convert.ToInt32(TheTarget(2))).Left = 557
        B7AAA(Convert.ToInt32(TheTarget(2))).Top = 194

        B7AAA(Convert.ToInt32(TheTarget(3))).Left = 554
        B7AAA(Convert.ToInt32(TheTarget(3))).Top = 587

        ' Set tight end in position 2
        B7AAA(Convert.ToInt32(TheTarget(4))).Left = 790
        B7AAA(Convert.ToInt32(TheTarget(4))).Top = 493

        ' Set  tight end in position 1
        B7AAA(Convert.ToInt32(TheTarget(5))).Left = 698
        B7AAA(Convert.ToInt32(TheTarget(5))).Top = 316

        ' Set computer defense in offense position
        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(1)).DefendedBy)).Left = 529
        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(1)).DefendedBy)).Top = 428

        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(2)).DefendedBy)).Left = 591
        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(2)).DefendedBy)).Top = 212

        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(3)).DefendedBy)).Left = 610
        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(3)).DefendedBy)).Top = 504

        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(4)).DefendedBy)).Left = 838
        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(4)).DefendedBy)).Top = 421

        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(5)).DefendedBy)).Left = 839
        gvf(Convert.ToInt32(m_OnCourt(0, TheTarget(5)).DefendedBy)).Top = 294

        frmGameScreen.imgBall.Left = 548
        frmGameScreen.imgBall.Top = 595
      Else
        ' Set 3 wr's to player with ball location
        gvf(Convert.ToInt32(TheTarget(1))).Left = 540
        gvf(Convert.ToInt32(TheTarget(1))).Top = 468

        gvf(Convert.ToInt32(TheTarget(2))).Left = 453
        gvf(Convert.ToInt32(TheTarget(2))).Top = 194

        gvf(Convert.ToInt32(TheTarget(3))).Left = 456
        gvf(Convert.ToInt32(TheTarget(3))).Top = 587

        ' Set tight end in position 2
        gvf(Convert.ToInt32(TheTarget(4))).Left = 220
        gvf(Convert.ToInt32(TheTarget(4))).Top = 493

        ' Set  tight end in position 1
        gvf(Convert.ToInt32(TheTarget(5))).Left = 312
        gvf(Convert.ToInt32(TheTarget(5))).Top = 316

        ' Set computer defense in appropriate position
        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(1)).DefendedBy)).Left = 481
        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(1)).DefendedBy)).Top = 428

        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(2)).DefendedBy)).Left = 419
        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(2)).DefendedBy)).Top = 212

        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(3)).DefendedBy)).Left = 400
        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(3)).DefendedBy)).Top = 504

        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(4)).DefendedBy)).Left = 172
        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(4)).DefendedBy)).Top = 421

        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(5)).DefendedBy)).Left = 171
        B7AAA(Convert.ToInt32(m_OnCourt(0, TheTarget(5)).DefendedBy)).Top = 294

        frmGameScreen.imgBall.Left = 486
        frmGameScreen.imgBall.Top = 595
      End If
    End If

    ' Update game screen
    setupsubs()
  End Sub

  ''' <summary>
  ''' Play 3 uses a fixed defensive set that ignores DefenseSet and the coverage table. Its second
  ''' layout is the first turned half a turn: Left pairs sum to 999 and Top pairs sum to 604.
  ''' </summary>
  Private Sub SetFreeThrowLayout()

    Dim TheTargetOne, TheTargetTwo, TheTargetThree, TheTargetFour As Short

    ' Purpose : Run play 3 which is one wr running deep and the other
    '           wide out running an out route.  Both are covered by one DB
    If (m_GameStatus.PlayerWithBall = 1) Then
      TheTargetOne = 2
      TheTargetTwo = 3
      TheTargetThree = 5
      TheTargetFour = 4
    ElseIf (m_GameStatus.PlayerWithBall = 2) Then
      TheTargetOne = 1
      TheTargetTwo = 3
      TheTargetThree = 5
      TheTargetFour = 4
    ElseIf (m_GameStatus.PlayerWithBall = 3) Then
      TheTargetOne = 1
      TheTargetTwo = 2
      TheTargetThree = 5
      TheTargetFour = 4
    ElseIf (m_GameStatus.PlayerWithBall = 4) Then
      TheTargetOne = 1
      TheTargetTwo = 2
      TheTargetThree = 5
      TheTargetFour = 3
    ElseIf (m_GameStatus.PlayerWithBall = 5) Then
      TheTargetOne = 1
      TheTargetTwo = 2
      TheTargetThree = 4
      TheTargetFour = 3
    End If
    If (m_GameStatus.Quarter >= 3) Then
      ' In the second half gvf takes this layout when Possession is 0. In the first half B7AAA
      ' takes it when Possession is 1.
      If (m_GameStatus.Possession = 0) Then
        ' Set 3 wr's to player with ball location
        gvf(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Left = 736
        gvf(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Top = 302

        gvf(Convert.ToInt32(TheTargetOne)).Left = 523
        gvf(Convert.ToInt32(TheTargetOne)).Top = 351

        gvf(Convert.ToInt32(TheTargetTwo)).Left = 560
        gvf(Convert.ToInt32(TheTargetTwo)).Top = 243

        ' Set tight end in position 2
        gvf(Convert.ToInt32(TheTargetThree)).Left = 856
        gvf(Convert.ToInt32(TheTargetThree)).Top = 402

        ' Set  tight end in position 1
        gvf(Convert.ToInt32(TheTargetFour)).Left = 855
        gvf(Convert.ToInt32(TheTargetFour)).Top = 203

        ' Set computer defense in appropriate position
        B7AAA(1).Left = 603
        B7AAA(1).Top = 293

        B7AAA(2).Left = 817
        B7AAA(2).Top = 402

        B7AAA(3).Left = 816
        B7AAA(3).Top = 203

        B7AAA(4).Left = 886
        B7AAA(4).Top = 203

        B7AAA(5).Left = 885
        B7AAA(5).Top = 402

        frmGameScreen.imgBall.Left = 730
        frmGameScreen.imgBall.Top = 310
      Else
        ' Set 3 wr's to player with ball location
        B7AAA(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Left = 263
        B7AAA(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Top = 302

        B7AAA(Convert.ToInt32(TheTargetOne)).Left = 476
        B7AAA(Convert.ToInt32(TheTargetOne)).Top = 253

        B7AAA(Convert.ToInt32(TheTargetTwo)).Left = 439
        B7AAA(Convert.ToInt32(TheTargetTwo)).Top = 361

        ' Set tight end in position 2
        B7AAA(Convert.ToInt32(TheTargetThree)).Left = 143
        B7AAA(Convert.ToInt32(TheTargetThree)).Top = 202

        ' Set  tight end in position 1
        B7AAA(Convert.ToInt32(TheTargetFour)).Left = 144
        B7AAA(Convert.ToInt32(TheTargetFour)).Top = 401

        ' Set  computer defense in computer's offense position
        gvf(1).Left = 396
        gvf(1).Top = 311

        gvf(2).Left = 182
        gvf(2).Top = 202

        gvf(3).Left = 183
        gvf(3).Top = 401

        gvf(4).Left = 113
        gvf(4).Top = 401

        gvf(5).Left = 114
        gvf(5).Top = 202

        frmGameScreen.imgBall.Left = 293
        frmGameScreen.imgBall.Top = 310
      End If
    Else
      If (m_GameStatus.Possession = 1) Then
        ' Set 3 wr's to player with ball location
        B7AAA(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Left = 736
        B7AAA(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Top = 302

        B7AAA(Convert.ToInt32(TheTargetOne)).Left = 523
        B7AAA(Convert.ToInt32(TheTargetOne)).Top = 351

        B7AAA(Convert.ToInt32(TheTargetTwo)).Left = 560
        B7AAA(Convert.ToInt32(TheTargetTwo)).Top = 243

        ' Set tight end in position 2
        B7AAA(Convert.ToInt32(TheTargetThree)).Left = 856
        B7AAA(Convert.ToInt32(TheTargetThree)).Top = 402

        ' Set  tight end in position 1
        B7AAA(Convert.ToInt32(TheTargetFour)).Left = 855
        B7AAA(Convert.ToInt32(TheTargetFour)).Top = 203

        ' Set computer defense in appropriate position
        gvf(1).Left = 603
        gvf(1).Top = 293

        gvf(2).Left = 817
        gvf(2).Top = 402

        gvf(3).Left = 816
        gvf(3).Top = 203

        gvf(4).Left = 886
        gvf(4).Top = 203

        gvf(5).Left = 885
        gvf(5).Top = 402

        frmGameScreen.imgBall.Left = 730
        frmGameScreen.imgBall.Top = 310
      Else
        ' Set 3 wr's to player with ball location
        gvf(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Left = 263
        gvf(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Top = 302

        gvf(Convert.ToInt32(TheTargetOne)).Left = 476
        gvf(Convert.ToInt32(TheTargetOne)).Top = 253

        gvf(Convert.ToInt32(TheTargetTwo)).Left = 439
        gvf(Convert.ToInt32(TheTargetTwo)).Top = 361

        ' Set tight end in position 2
        gvf(Convert.ToInt32(TheTargetThree)).Left = 143
        gvf(Convert.ToInt32(TheTargetThree)).Top = 202

        ' Set  tight end in position 1
        gvf(Convert.ToInt32(TheTargetFour)).Left = 144
        gvf(Convert.ToInt32(TheTargetFour)).Top = 401

        ' Set  computer defense in computer's offense position
        B7AAA(1).Left = 396
        B7AAA(1).Top = 311

        B7AAA(2).Left = 182
        B7AAA(2).Top = 202

        B7AAA(3).Left = 183
        B7AAA(3).Top = 401

        B7AAA(4).Left = 113
        B7AAA(4).Top = 401

        B7AAA(5).Left = 114
        B7AAA(5).Top = 202

        frmGameScreen.imgBall.Left = 293
        frmGameScreen.imgBall.Top = 310
      End If
    End If

    ' Update game screen
    setupsubs()
  End Sub

  '   *****************************************************************

  ' Runs Play 4

  '   *****************************************************************
  Private Sub SetFreeThrow2Layout()

    ' Play 4 leaves the carrier on the back spot and groups the four outlet receivers close
    ' together. The defenders get fixed spots that ignore DefenseSet.
    Dim TheReceiver() As Short, ReceiverIndex As Short
    ReDim TheReceiver(4)

    Dim Increment As Short
    ' Purpose : Run play 4 which is a pass to the outlet receivers
    ReceiverIndex = 0
    ' This collects the four players who do not have the ball, in number order. Carrier 3 gives
    ' 1,2,4,5. PlayerWithBall must be 1 to 5; otherwise all five pass the test and the fifth write
    ' goes past TheReceiver(4).
    For Increment = 1 To 5
      If (Increment <> m_GameStatus.PlayerWithBall) Then
        ReceiverIndex = ReceiverIndex + 1S
        TheReceiver(ReceiverIndex) = Increment
      End If
    Next Increment

    If (m_GameStatus.Quarter >= 3) Then
      If (m_GameStatus.Possession = 0) Then
        ' Set wr to player with ball location
        gvf(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Left = 736
        gvf(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Top = 302

        gvf(Convert.ToInt32(TheReceiver(1))).Left = 410
        gvf(Convert.ToInt32(TheReceiver(1))).Top = 383

        gvf(Convert.ToInt32(TheReceiver(2))).Left = 436
        gvf(Convert.ToInt32(TheReceiver(2))).Top = 425

        gvf(Convert.ToInt32(TheReceiver(3))).Left = 445
        gvf(Convert.ToInt32(TheReceiver(3))).Top = 371

        gvf(Convert.ToInt32(TheReceiver(4))).Left = 469
        gvf(Convert.ToInt32(TheReceiver(4))).Top = 403

        ' Set computer defense in appropriate position
        B7AAA(1).Left = 337
        B7AAA(1).Top = 126

        B7AAA(2).Left = 347
        B7AAA(2).Top = 162

        B7AAA(3).Left = 374
        B7AAA(3).Top = 116

        B7AAA(4).Left = 381
        B7AAA(4).Top = 168

        B7AAA(5).Left = 404
        B7AAA(5).Top = 145

        frmGameScreen.imgBall.Left = 730
        frmGameScreen.imgBall.Top = 310
      Else
        ' Set wr to player with ball location
        B7AAA(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Left = 263
        B7AAA(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Top = 302

        ' This is the half-turn of the layout above: 410,383 becomes 589,221, since Left pairs sum
        ' to 999 and Top pairs sum to 604.
        B7AAA(Convert.ToInt32(TheReceiver(1))).Left = 589
        B7AAA(Convert.ToInt32(TheReceiver(1))).Top = 221

        B7AAA(Convert.ToInt32(TheReceiver(2))).Left = 563
        B7AAA(Convert.ToInt32(TheReceiver(2))).Top = 179

        B7AAA(Convert.ToInt32(TheReceiver(3))).Left = 554
        B7AAA(Convert.ToInt32(TheReceiver(3))).Top = 233

        B7AAA(Convert.ToInt32(TheReceiver(4))).Left = 530
        B7AAA(Convert.ToInt32(TheReceiver(4))).Top = 201

        ' Set  computer defense in computer's offense position
        gvf(1).Left = 662
        gvf(1).Top = 478

        gvf(2).Left = 652
        gvf(2).Top = 442

        gvf(3).Left = 625
        gvf(3).Top = 488

        gvf(4).Left = 618
        gvf(4).Top = 436

        gvf(5).Left = 595
        gvf(5).Top = 459

        ' The ball is turned with sums of 1023 and 620, so 730,310 becomes 293,310.
        frmGameScreen.imgBall.Left = 293
        frmGameScreen.imgBall.Top = 310
      End If
    Else
      If (m_GameStatus.Possession = 1) Then
        ' Set wr to player with ball location
        B7AAA(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Left = 736
        B7AAA(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Top = 302

        B7AAA(Convert.ToInt32(TheReceiver(1))).Left = 410
        B7AAA(Convert.ToInt32(TheReceiver(1))).Top = 383

        B7AAA(Convert.ToInt32(TheReceiver(2))).Left = 436
        B7AAA(Convert.ToInt32(TheReceiver(2))).Top = 425

        B7AAA(Convert.ToInt32(TheReceiver(3))).Left = 445
        B7AAA(Convert.ToInt32(TheReceiver(3))).Top = 371

        B7AAA(Convert.ToInt32(TheReceiver(4))).Left = 469
        B7AAA(Convert.ToInt32(TheReceiver(4))).Top = 403

        ' Set computer defense in appropriate position
        gvf(1).Left = 337
        gvf(1).Top = 126

        gvf(2).Left = 347
        gvf(2).Top = 162

        gvf(3).Left = 374
        gvf(3).Top = 116

        gvf(4).Left = 381
        gvf(4).Top = 168

        gvf(5).Left = 404
        gvf(5).Top = 145

        frmGameScreen.imgBall.Left = 730
        frmGameScreen.imgBall.Top = 310
      Else
        ' Set wr to player with ball location
        gvf(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Left = 263
        gvf(Convert.ToInt32(m_GameStatus.PlayerWithBall)).Top = 302

        gvf(Convert.ToInt32(TheReceiver(1))).Left = 589
        gvf(Convert.ToInt32(TheReceiver(1))).Top = 221

        gvf(Convert.ToInt32(TheReceiver(2))).Left = 563
        gvf(Convert.ToInt32(TheReceiver(2))).Top = 179

        gvf(Convert.ToInt32(TheReceiver(3))).Left = 554
        gvf(Convert.ToInt32(TheReceiver(3))).Top = 233

        gvf(Convert.ToInt32(TheReceiver(4))).Left = 530
        gvf(Convert.ToInt32(TheReceiver(4))).Top = 201

        ' Set  computer defense in computer's offense position
        B7AAA(1).Left = 662
        B7AAA(1).Top = 478

        B7AAA(2).Left = 652
        B7AAA(2).Top = 442

        B7AAA(3).Left = 625
        B7AAA(3).Top = 488

        B7AAA(4).Left = 618
        B7AAA(4).Top = 436

        B7AAA(5).Left = 595
        B7AAA(5).Top = 459

        frmGameScreen.imgBall.Left = 293
        frmGameScreen.imgBall.Top = 310
      End If
    End If


    ' Update game screen
    setupsubs()
  End Sub

  ''' <summary>
  ''' The halftime content is filled and FillPostGame runs before the form is made visible, so it never
  ''' appears with content that has not been filled in yet.
  ''' </summary>
  Public Sub ShowHalftime()
    frmPostGame.DisplayHalf()
    FillPostGame()
    frmPostGame.Visible = True
  End Sub

  ''' <summary>
  ''' This uses the same order as ShowHalftime, but fills the form with the end-of-game content
  ''' instead.
  ''' </summary>
  Public Sub ShowPostGame()
    frmPostGame.DisplayEnd()
    FillPostGame()
    frmPostGame.Visible = True
  End Sub
End Class
