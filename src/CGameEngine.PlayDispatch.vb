' Runs one step of the simulated game and handles coaches' complaints to the referee. RunPlayStep
' first charges any pending coach technical, then rolls for player outbursts, then uses the string
' in m_Play.PlayFlag to pick the handler for the current phase. WorkRef and YellRef move a team's
' favor with the referee and can set HomeTech or VisitorTech, which the next RunPlayStep call
' turns into a technical shot. Index 0 is tied to the home coach, flags and control, and index 1
' to the visitor, across m_Referee, m_GameStatus and m_Play.
Option Strict Off
Option Explicit On

Partial Public Class CGameEngine

    Private m_PossessionAfterTech As Short
    ''' <summary>
    ''' Set to 1 each time a technical is charged here, whether it comes from a coach or from the
    ''' player-outburst roll.
    ''' </summary>
    Private m_TechShotsLeft As Short

    ''' <summary>
    ''' Order matters: the technical checks come before the dispatch, so a technical charged in this
    ''' step changes PlayFlag to "ShootTech" and its shot is handled in the same call.
    ''' </summary>
    Private Sub RunPlayStep()

        Dim Random_Renamed As Short
        Dim i, j, X As Short

        ' A technical already charged before a timeout waits in ShootTech and is not charged again.
        If m_GameStatus.HomeTech = True And m_Play.PlayFlag <> "ShootTech" Then
            SetSoundFile("whistle")
            frmGameScreen.imgRef.Image = frmGameScreen.imgRef_tech.Image
            frmGameScreen.imgRef.Visible = True
            frmGameScreenMod.txtPBP.Text = "The ref has called a technical foul on " & m_Coaches(0).CoachName & "."
            frmGameScreenMod.txtPBP.Select(frmGameScreenMod.txtPBP.Text.Length, 0)
            frmGameScreenMod.txtPBP.ScrollToCaret()
            frmGameScreen.labPBP.Text = "Technical Foul - " & m_Coaches(0).CoachName
            ' m_PossessionAfterTech keeps the possession as it stood before the technical shot.
            m_PossessionAfterTech = m_GameStatus.Possession
            ' Possession becomes 1 and Defenders 0, with the ball dead at position 1 and timeout
            ' and inbound state cleared, so the dispatch below reaches FreeThrow2.
            m_GameStatus.Possession = 1 'Home team gets the ball shot.
            m_GameStatus.Defenders = 0
            m_GameStatus.IsDeadball = True
            m_GameStatus.IsInbounds = False
            m_GameStatus.IsTimeout = False
            m_GameStatus.BallPosition = 1
            m_Referee.HomeTechs = m_Referee.HomeTechs + 1
            ' The second technical on this coach ejects them. The coach is replaced by the staff
            ' member from GetCoachID(2), and the user loses control of the team.
            If m_Referee.HomeTechs = 2 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_Referee.RefName & " has ejected " & m_Coaches(0).CoachName & " from the game."
                frmGameScreenMod.txtPBP.Select(frmGameScreenMod.txtPBP.Text.Length, 0)
                frmGameScreenMod.txtPBP.ScrollToCaret()
                If HomeControl = 1 Then
                    MsgBox("ATTENTION : You have been ejected from the game." & vbNewLine & "You no longer have control over your team for the remainder of this game.", , "Ejection")
                End If
                m_Coaches(0).CoachName = NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(2)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(2)).GetLastName
                ' Temper is the inverse of the new coach's Personality; for example, a Personality
                ' of 4 gives Temper 7.
                m_Coaches(0).Temper = 11 - NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(2)).Personality
                m_Coaches(0).Strategy = NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(2)).GetStrategy(1)
                ' StrategyAddition comes from the strategy rating in two steps: 95 gives 2, 85
                ' gives 1, and 70 gives 0.
                If m_Coaches(0).Strategy >= 90 Then
                    m_Coaches(0).StrategyAddition = 2
                ElseIf m_Coaches(0).Strategy >= 80 Then
                    m_Coaches(0).StrategyAddition = 1
                Else
                    m_Coaches(0).StrategyAddition = 0
                End If
                m_Coaches(0).CoachPhoto = NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(2)).GetNonPlayerPhoto
                HomeControl = 0
                m_Referee.HomeFavor = -2
            Else
                ' HomeTechs is not 2 on this path, so only a first technical resets favor to -2.
                ' From a third technical on, favor is left as it is.
                If m_Referee.HomeTechs < 2 Then
                    m_Referee.HomeFavor = -2
                End If
            End If
            ' PlayFlag is set last so the condition above, which tests PlayFlag <> "ShootTech",
            ' does not charge the same technical twice on later calls.
            m_TechShotsLeft = 1
            m_Play.PlayFlag = "ShootTech"
        ElseIf m_GameStatus.VisitorTech = True And m_Play.PlayFlag <> "ShootTech" Then
            SetSoundFile("whistle")
            frmGameScreen.imgRef.Image = frmGameScreen.imgRef_tech.Image
            frmGameScreen.imgRef.Visible = True
            frmGameScreenMod.txtPBP.Text = "The ref has called a technical foul on " & m_Coaches(1).CoachName & "."
            frmGameScreenMod.txtPBP.Select(frmGameScreenMod.txtPBP.Text.Length, 0)
            frmGameScreenMod.txtPBP.ScrollToCaret()
            frmGameScreen.labPBP.Text = "Technical Foul - " & m_Coaches(1).CoachName
            m_PossessionAfterTech = m_GameStatus.Possession
            m_GameStatus.Possession = 0 'Visitor team gets the ball shot.
            m_GameStatus.Defenders = 1
            m_GameStatus.IsDeadball = True
            m_GameStatus.IsInbounds = False
            m_GameStatus.IsTimeout = False
            m_GameStatus.BallPosition = 1
            m_Referee.VisitorTechs = m_Referee.VisitorTechs + 1
            ' This mirrors the home branch: a second technical ejects the visitor coach and hands
            ' the team to the GetCoachID(2) staff member.
            If m_Referee.VisitorTechs = 2 Then
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & m_Referee.RefName & " has ejected " & m_Coaches(1).CoachName & " from the game."
                frmGameScreenMod.txtPBP.Select(frmGameScreenMod.txtPBP.Text.Length, 0)
                frmGameScreenMod.txtPBP.ScrollToCaret()
                If VisitorControl = 1 Then
                    MsgBox("ATTENTION : You have been ejected from the game." & vbNewLine & "You no longer have control over your team for the remainder of this game.", , "Ejection")
                End If
                m_Coaches(1).CoachName = NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(2)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(2)).GetLastName
                m_Coaches(1).Temper = 11 - NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(2)).Personality
                m_Coaches(1).Strategy = NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(2)).GetStrategy(1)
                If m_Coaches(1).Strategy >= 90 Then
                    m_Coaches(1).StrategyAddition = 2
                ElseIf m_Coaches(1).Strategy >= 80 Then
                    m_Coaches(1).StrategyAddition = 1
                Else
                    m_Coaches(1).StrategyAddition = 0
                End If
                m_Coaches(1).CoachPhoto = NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(2)).GetNonPlayerPhoto
                VisitorControl = 0
                m_Referee.VisitorFavor = -2
            Else
                If m_Referee.VisitorTechs < 2 Then
                    m_Referee.VisitorFavor = -2
                End If
            End If
            m_TechShotsLeft = 1
            m_Play.PlayFlag = "ShootTech"
        End If

        ' Player outbursts are rolled only when no coach technical is pending. A pending flag
        ' stays set through the branches above, so a step that just charged one skips this block.
        If Not m_GameStatus.HomeTech And Not m_GameStatus.VisitorTech Then
            For i = 0 To 1
                For X = 1 To 5
                    ' Each on-court player has a 1 in 60 chance per step of going on to the
                    ' attitude check.
                    Random_Renamed = Int(60 * Rnd()) + 1
                    ' The flags are checked again inside the loop, so once a team's technical flag
                    ' is set, the team's remaining players do not roll in this step.
                    If (i = 0 And m_GameStatus.HomeTech) Or (i = 1 And m_GameStatus.VisitorTech) Then
                        Random_Renamed = 0
                    End If
                    If Random_Renamed = 1 Then
                        j = Int(95 * Rnd()) + 1
                        ' j runs from 1 to 95. For example, Attitude 80 and Personality 60 give
                        ' Int(44 + 27) = 71, so rolls 71 to 95 call RollRefereeResponse, a 25 in
                        ' 95 chance.
                        If j >= Int((m_OnCourt(i, X).Attitude * 0.55) + (PlayerList.Item(m_OnCourt(i, X).PlayerID).Personality * 0.45)) Then
                            RollRefereeResponse(i, X)
                        End If
                    End If
                Next X
            Next i
            ' If a flag was raised during the loop, the state is set up for the shot as above.
            ' This path does not add to HomeTechs or VisitorTechs, so it cannot lead to an
            ' ejection. Home is checked first, so if both flags are set, only the home branch
            ' runs.
            If m_GameStatus.HomeTech Then
                m_PossessionAfterTech = m_GameStatus.Possession
                m_GameStatus.Possession = 1 'Home team gets the ball shot.
                m_GameStatus.Defenders = 0
                m_GameStatus.IsDeadball = True
                m_GameStatus.IsInbounds = False
                m_GameStatus.IsTimeout = False
                m_GameStatus.BallPosition = 1
                m_Referee.HomeFavor = -2
                m_TechShotsLeft = 1
                m_Play.PlayFlag = "ShootTech"
            ElseIf m_GameStatus.VisitorTech Then
                m_PossessionAfterTech = m_GameStatus.Possession
                m_GameStatus.Possession = 0 'Visitor team gets the ball shot.
                m_GameStatus.Defenders = 1
                m_GameStatus.IsDeadball = True
                m_GameStatus.IsInbounds = False
                m_GameStatus.IsTimeout = False
                m_GameStatus.BallPosition = 1
                m_Referee.VisitorFavor = -2
                m_TechShotsLeft = 1
                m_Play.PlayFlag = "ShootTech"
            End If
        End If

        ' A requested timeout replaces the phase handler for this step. Exit Sub makes sure none
        ' of the PlayFlag branches run after TimeOut.
        If TimeOutFlag = True Then
            ' During free throws and technical shots PlayFlag is kept so the shooting resumes
            ' after the timeout; otherwise the possession restarts.
            If m_Play.PlayFlag = "ShootFreeThrow" Or m_Play.PlayFlag = "ShootTech" Then
                m_GameStatus.IsTimeout = True
            Else
                m_GameStatus.IsNewPossession = True
                m_GameStatus.IsInbounds = False
                m_GameStatus.IsDeadball = True
                m_GameStatus.IsTimeout = True
                m_GameStatus.BallPosition = 1
                m_Play.PlayFlag = "ContinuePossession"
            End If
            TimeOut()
            Exit Sub
        ElseIf m_Play.PlayFlag = "JumpBall" Then
            RunJumpBall()
        ElseIf m_Play.PlayFlag = "ContinuePossession" Then
            ContinuePossession()
        ElseIf m_Play.PlayFlag = "InboundBall" Then
            InboundBall()
        ElseIf m_Play.PlayFlag = "RunPress" Then
            CheckBasicPlayStarters()
        ElseIf m_Play.PlayFlag = "BringBallUp" Then
            BringBallUp()
        ElseIf m_Play.PlayFlag = "DetermineAction" Then
            SetBallUpPlayers()
        ElseIf m_Play.PlayFlag = "DetermineAction2" Then
            CheckForPlayCompletion()
        ElseIf m_Play.PlayFlag = "CarryOutAction" Then
            CarryOutPlay()
        ElseIf m_Play.PlayFlag = "ReboundBall" Then
            ReboundBall()
        ElseIf m_Play.PlayFlag = "ReboundBallFT" Then
            ReboundDefense()
        ElseIf m_Play.PlayFlag = "ShootFreeThrow" Then
            FreeThrowOne()
        ElseIf m_Play.PlayFlag = "ShootTech" Then
            FreeThrow2()
        ElseIf m_Play.PlayFlag = "FastBreak" Then
            PassToPutback()
        ElseIf m_Play.PlayFlag = "FastBreakShot" Then
            FastBreakResult()
        ElseIf m_Play.PlayFlag = "PassStealFastBreak" Then
            FastBreakShot()
        End If

    End Sub

    ''' <summary>
    ''' Handles a mild complaint from the given team's coach. GameType 6 skips it entirely. Each
    ''' call counts toward the team's times-worked total, and every 20 calls lower the shared
    ''' Tolerance by 5, which makes later warnings more likely for both teams.
    ''' </summary>
    Sub WorkRef(ByRef intTeam As Short)
        If GameType = 6 Then
            Exit Sub
        End If

        Dim Random_Renamed As Short

        If intTeam = 0 Then
            m_Referee.HomeTimesWorked = m_Referee.HomeTimesWorked + 1
            If m_Referee.HomeTimesWorked >= 20 Then 'Reset times worked and lower tolerance of referees every 20 complaints.
                m_Referee.Tolerance = m_Referee.Tolerance - 5
                m_Referee.HomeTimesWorked = 0
            End If

            ' With Tolerance 70, a home roll from 1 to 100 warns on 71 to 100 (30%), considers the
            ' complaint on 1 to 9 (below Int(70/7) = 10, 9%) and otherwise ignores it.
            Random_Renamed = Int(100 * Rnd()) + 1

            If Random_Renamed > m_Referee.Tolerance Then
                m_Referee.HomeFavor = m_Referee.HomeFavor - 1
                frmGameScreen.labPopUp1.Text = m_Teams(0).TeamName & " - The referee warns the coach."
                SetLogos(League.GetLogoPath & m_Teams(0).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
            ElseIf Random_Renamed < Int(m_Referee.Tolerance / 7) Then
                m_Referee.HomeFavor = m_Referee.HomeFavor + 1
                frmGameScreen.labPopUp1.Text = m_Teams(0).TeamName & " - The referee considers the complaint."
                SetLogos(League.GetLogoPath & m_Teams(0).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
            Else
                frmGameScreen.labPopUp1.Text = m_Teams(0).TeamName & " - The referee ignores the coach."
                SetLogos(League.GetLogoPath & m_Teams(0).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
            End If
            ' At -8 or lower a technical is flagged, and RunPlayStep calls it on its next run.
            If m_Referee.HomeFavor <= -8 And m_Referee.HomeTechs <= 2 Then
                m_GameStatus.HomeTech = True
            End If
        Else
            m_Referee.VisitorTimesWorked = m_Referee.VisitorTimesWorked + 1
            If m_Referee.VisitorTimesWorked >= 20 Then
                m_Referee.Tolerance = m_Referee.Tolerance - 5
                m_Referee.VisitorTimesWorked = 0
            End If

            ' The visitor roll runs up to 130 rather than 100. With Tolerance 70, the visitor is
            ' warned on 71 to 130 (60 in 130, about 46%), compared with 30% for home.
            Random_Renamed = Int(130 * Rnd()) + 1

            If Random_Renamed > m_Referee.Tolerance Then
                m_Referee.VisitorFavor = m_Referee.VisitorFavor - 1
                frmGameScreen.labPopUp1.Text = m_Teams(1).TeamName & " - The referee warns the coach."
                SetLogos(League.GetLogoPath & m_Teams(1).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
            ElseIf Random_Renamed < Int(m_Referee.Tolerance / 7) Then
                m_Referee.VisitorFavor = m_Referee.VisitorFavor + 1
                frmGameScreen.labPopUp1.Text = m_Teams(1).TeamName & " - The referee considers the complaint."
                SetLogos(League.GetLogoPath & m_Teams(1).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
            Else
                frmGameScreen.labPopUp1.Text = m_Teams(1).TeamName & " - The referee ignores the coach."
                SetLogos(League.GetLogoPath & m_Teams(1).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
            End If
            If m_Referee.VisitorFavor <= -8 And m_Referee.VisitorTechs <= 2 Then
                m_GameStatus.VisitorTech = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' A harsher complaint than WorkRef. It adds 10 to times worked, so every second call lowers
    ''' Tolerance by 5. Most rolls here flag a technical outright, instead of waiting for favor to
    ''' fall to -8.
    ''' </summary>
    Sub YellRef(ByRef intTeam As Short)
        If GameType = 6 Then
            Exit Sub
        End If

        Dim Random_Renamed As Short
        Dim ReturnValue As Boolean

        If intTeam = 0 Then
            ' Steps of 10 can carry the count past 20, so the check is for 20 or more.
            m_Referee.HomeTimesWorked = m_Referee.HomeTimesWorked + 10
            If m_Referee.HomeTimesWorked >= 20 Then 'Reset times worked and lower tolerance of referees every 20 complaints.
                m_Referee.Tolerance = m_Referee.Tolerance - 5
                m_Referee.HomeTimesWorked = 0
            End If

            ' With Tolerance 70, a home roll below Int(70/2) = 35 (34%) gives a stern warning and
            ' costs 2 favor. Rolls 35 to 98 (64%) threaten the coach and flag a technical. Rolls
            ' 99 and 100 are ignored.
            Random_Renamed = Int(100 * Rnd()) + 1

            If Random_Renamed < Int(m_Referee.Tolerance / 2) Then
                m_Referee.HomeFavor = m_Referee.HomeFavor - 2
                frmGameScreen.labPopUp1.Text = m_Teams(0).TeamName & " - The referee sternly warns the coach."
                SetLogos(League.GetLogoPath & m_Teams(0).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
                ReturnValue = False
            ElseIf Random_Renamed < 99 Then
                ' Int(Rnd() * 7) gives 0 to 6, so favor moves by a random amount from -3 to +3
                ' while the technical is flagged anyway.
                m_Referee.HomeFavor = m_Referee.HomeFavor + Int(Rnd() * 7) - 3
                frmGameScreen.labPopUp1.Text = m_Teams(0).TeamName & " - The referee threatens the coach!"
                SetLogos(League.GetLogoPath & m_Teams(0).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
                ReturnValue = True
            Else
                frmGameScreen.labPopUp1.Text = m_Teams(0).TeamName & " - The referee ignores the coach."
                SetLogos(League.GetLogoPath & m_Teams(0).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
                ReturnValue = False
            End If
            ' ReturnValue is a local that only records whether the threatening branch was taken.
            ' It decides whether the technical flag is set.
            If ReturnValue = True And m_Referee.HomeTechs <= 2 Then
                m_GameStatus.HomeTech = True
            End If
        Else
            m_Referee.VisitorTimesWorked = m_Referee.VisitorTimesWorked + 10
            If m_Referee.VisitorTimesWorked >= 20 Then 'Reset times worked and lower tolerance of referees every 20 complaints.
                m_Referee.Tolerance = m_Referee.Tolerance - 5
                m_Referee.VisitorTimesWorked = 0
            End If

            ' Because the visitor range is 1 to 130, the threatening band of 35 to 98 covers a
            ' smaller share (64 in 130 when Tolerance is 70). Rolls 99 to 130 are all ignored, so
            ' the visitor coach is ignored far more often than the home coach.
            Random_Renamed = Int(130 * Rnd()) + 1

            If Random_Renamed < Int(m_Referee.Tolerance / 2) Then
                m_Referee.VisitorFavor = m_Referee.VisitorFavor - 2
                frmGameScreen.labPopUp1.Text = m_Teams(1).TeamName & " - The referee sternly warns the coach."
                SetLogos(League.GetLogoPath & m_Teams(1).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
                ReturnValue = False
            ElseIf Random_Renamed < 99 Then
                m_Referee.VisitorFavor = m_Referee.VisitorFavor + Int(Rnd() * 7) - 3
                frmGameScreen.labPopUp1.Text = m_Teams(1).TeamName & " - The referee threatens the coach!"
                SetLogos(League.GetLogoPath & m_Teams(1).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
                ReturnValue = True
            Else
                frmGameScreen.labPopUp1.Text = m_Teams(1).TeamName & " - The referee ignores the coach."
                SetLogos(League.GetLogoPath & m_Teams(1).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
                ReturnValue = False
            End If
            ' As for home, the flag set here is turned into a charged technical by the first
            ' branch of RunPlayStep on its next call.
            If ReturnValue = True And m_Referee.VisitorTechs <= 2 Then
                m_GameStatus.VisitorTech = True
            End If
        End If

    End Sub

End Class
