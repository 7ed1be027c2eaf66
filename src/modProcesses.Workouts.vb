' Runs a workout pass that re-rates the scouted players of every team whose GM is human, with a
' random error band set by how well that team's staff evaluate. Four coach slots and the GM each
' get a minimum and maximum percentage for offense, defense and potential. For each scouted player
' a multiplier is drawn inside each band and applied to the player's ratings, and the results are
' blended with fixed weights. The blends become letter grades plus Current and Potential numbers
' in the human GM's save database, while shooting blends are stored on the player object at index
' 3. A progress popup moves one step per league team and is closed at the end, together with the
' workouts form.
Option Strict Off
Option Explicit On
Imports ESELLERATECONTROL365Lib
Partial Module modProcesses
    'This module handles how stats and values change based on differences in the game.
	
    Public Sub WorkoutPlayers()
        Dim iCoach, iTeam As Short
        ' Drawn multipliers for the current player. Rows 1, 2 and 3 follow the offense, defense
        ' and potential evaluations, columns 1 to 4 are the coach slots and column 5 is the GM.
        ' Index 0 of both dimensions is never used.
        Dim yTempP(3, 5) As Short
        ' Lowest percentage each staff slot can draw, with the same row and column layout as
        ' yTempP (for example 80 for a default slot).
        Dim yMin(3, 5) As Short
        ' Exclusive upper end of each slot's draw, because the draw truncates (120 gives at most
        ' 119).
        Dim yMax(3, 5) As Short
        ' One rating scaled by each of the five staff multipliers, before the weighted blend.
        Dim yTempT(5) As Short
        ' Weighted blend of yTempT plus the boom or bust shift; it is the value graded and fed
        ' into nStats.
        Dim yTail As Short
        Dim i As Short
        Dim rs As DAO.Recordset
        Dim DB As DAO.Database
        Dim dbString As String
        ' Running weighted sum for Current and then Potential, reset before each; it is scaled by
        ' 82 at the end of each part.
        Dim nStats As Double
        ' Passing's share of nStats, kept so the handling step can subtract a penalty scaled by
        ' it.
        Dim nBonus As Double
        ' Shift added to every graded blend: -4 in a boom year, +4 in a bust year, otherwise 0.
        Dim yImpNeg As Short
        Dim yGMIndex As Short
        Dim yBonus As Short
        
        'Loads the popup screen and sets values for the status bar.
        With frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
            ' The bar's total is the full team count because the step at the bottom of the team
            ' loop runs for every team, human or not.
            iProgress = League.NumTeams
            iIncrements = 0
            .labMessage.Text = "Running Workouts"
            ' Lets the popup paint its message before the long loop blocks the UI thread.
            System.Windows.Forms.Application.DoEvents()
        End With
        
        'For every team in the league (ensures that new teams are handled)...
        For iTeam = 1 To League.NumTeams
            
            'For every human controled team...
            If TeamList.Item(iTeam).GMID > 0 Then
                ' Only teams run by a human GM get workouts; other teams only advance the progress
                ' bar.
                If NonPlayerList.Item(TeamList.Item(iTeam).GMID).IsHuman = True Then
                    
                    'Sets variables indicating the range of results a coach can attain.
                    For iCoach = 1 To 4
                        ' Coaches and GM are read from the team that TeamID points to, not from
                        ' the loop's own team entry.
                        If TeamList.Item(iTeam).TeamID > 0 Then
                            If TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach) > 0 Then
                                ' A weaker evaluator gets a wider band. For example, an offensive
                                ' evaluation of 60 falls in the under-75 branch, so the slot draws
                                ' 85 to 114 percent. An evaluation above 100 matches no branch and
                                ' leaves the slot with whatever it held before.
                                If NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalOff(1) < 40 Then
                                    yMin(1, iCoach) = 75 : yMax(1, iCoach) = 125
                                ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalOff(1) < 55 Then
                                    yMin(1, iCoach) = 80 : yMax(1, iCoach) = 120
                                ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalOff(1) < 75 Then
                                    yMin(1, iCoach) = 85 : yMax(1, iCoach) = 115
                                ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalOff(1) < 90 Then
                                    yMin(1, iCoach) = 90 : yMax(1, iCoach) = 110
                                ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalOff(1) <= 100 Then
                                    yMin(1, iCoach) = 95 : yMax(1, iCoach) = 105
                                End If
                                If NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalDef(1) < 40 Then
                                    yMin(2, iCoach) = 75 : yMax(2, iCoach) = 125
                                ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalDef(1) < 55 Then
                                    yMin(2, iCoach) = 80 : yMax(2, iCoach) = 120
                                ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalDef(1) < 75 Then
                                    yMin(2, iCoach) = 85 : yMax(2, iCoach) = 115
                                ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalDef(1) < 90 Then
                                    yMin(2, iCoach) = 90 : yMax(2, iCoach) = 110
                                ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalDef(1) <= 100 Then
                                    yMin(2, iCoach) = 95 : yMax(2, iCoach) = 105
                                End If
                                If NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalPot(1) < 40 Then
                                    yMin(3, iCoach) = 75 : yMax(3, iCoach) = 125
                                ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalPot(1) < 55 Then
                                    yMin(3, iCoach) = 80 : yMax(3, iCoach) = 120
                                ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalPot(1) < 75 Then
                                    yMin(3, iCoach) = 85 : yMax(3, iCoach) = 115
                                ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalPot(1) < 90 Then
                                    yMin(3, iCoach) = 90 : yMax(3, iCoach) = 110
                                ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GetCoachID(iCoach)).GetEvalPot(1) <= 100 Then
                                    yMin(3, iCoach) = 95 : yMax(3, iCoach) = 105
                                End If
                            Else
                                'Assigns values to coach to return basic levels of modifiers.
                                yMin(1, iCoach) = 80 : yMax(1, iCoach) = 120
                                ' Used when the coach slot is empty (coach ID 0), giving a
                                ' middling 80 to 119 percent draw in all three areas.
                                yMin(2, iCoach) = 80 : yMax(2, iCoach) = 120
                                yMin(3, iCoach) = 80 : yMax(3, iCoach) = 120
                            End If
                        Else
                            'Assigns values to coach to return basic levels of modifiers.
                            yMin(1, iCoach) = 80 : yMax(1, iCoach) = 120
                            ' Same middling band when the referenced team ID is 0.
                            yMin(2, iCoach) = 80 : yMax(2, iCoach) = 120
                            yMin(3, iCoach) = 80 : yMax(3, iCoach) = 120
                        End If
                    Next iCoach
                    
                    'Sets values for GM
                    If TeamList.Item(iTeam).TeamID > 0 Then
                        If TeamList.Item(TeamList.Item(iTeam).TeamID).GMID > 0 Then
                            ' The GM uses the same five bands as the coaches, except that the
                            ' widest band applies below 45 rather than below 40.
                            If NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalOff(1) < 45 Then
                                yMin(1, 5) = 75 : yMax(1, 5) = 125
                            ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalOff(1) < 55 Then
                                yMin(1, 5) = 80 : yMax(1, 5) = 120
                            ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalOff(1) < 75 Then
                                yMin(1, 5) = 85 : yMax(1, 5) = 115
                            ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalOff(1) < 90 Then
                                yMin(1, 5) = 90 : yMax(1, 5) = 110
                            ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalOff(1) <= 100 Then
                                yMin(1, 5) = 95 : yMax(1, 5) = 105
                            End If
                            If NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalDef(1) < 45 Then
                                yMin(2, 5) = 75 : yMax(2, 5) = 125
                            ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalDef(1) < 55 Then
                                yMin(2, 5) = 80 : yMax(2, 5) = 120
                            ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalDef(1) < 75 Then
                                yMin(2, 5) = 85 : yMax(2, 5) = 115
                            ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalDef(1) < 90 Then
                                yMin(2, 5) = 90 : yMax(2, 5) = 110
                            ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalDef(1) <= 100 Then
                                yMin(2, 5) = 95 : yMax(2, 5) = 105
                            End If
                            If NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalPot(1) < 45 Then
                                yMin(3, 5) = 75 : yMax(3, 5) = 125
                            ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalPot(1) < 55 Then
                                yMin(3, 5) = 80 : yMax(3, 5) = 120
                            ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalPot(1) < 75 Then
                                yMin(3, 5) = 85 : yMax(3, 5) = 115
                            ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalPot(1) < 90 Then
                                yMin(3, 5) = 90 : yMax(3, 5) = 110
                            ElseIf NonPlayerList.Item(TeamList.Item(TeamList.Item(iTeam).TeamID).GMID).GetEvalPot(1) <= 100 Then
                                yMin(3, 5) = 95 : yMax(3, 5) = 105
                            End If
                        Else
                            'Assigns values to coach to return basic levels of modifiers.
                            yMin(1, 5) = 80 : yMax(1, 5) = 120
                            yMin(2, 5) = 80 : yMax(2, 5) = 120
                            yMin(3, 5) = 80 : yMax(3, 5) = 120
                        End If
                    Else
                        'Assigns values to coach to return basic levels of modifiers.
                        yMin(1, 5) = 80 : yMax(1, 5) = 120
                        yMin(2, 5) = 80 : yMax(2, 5) = 120
                        yMin(3, 5) = 80 : yMax(3, 5) = 120
                    End If
                                        
                    'Opens teams save to update values of players.
                    dbString = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(iTeam).GMID).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(iTeam).GMID).GetLastName & ".coa"
                    ' Raises the lock limit per file, because every scouted row below is edited
                    ' and updated within this one open database.
                    DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                    ' Opens the save exclusively and writable, passing the connect string that
                    ' carries the database password.
                    DB = DAODBEngine_definst.OpenDatabase(dbString, True, False, ";pwd=PASSWORD_PLACEHOLDER")
                    ' Starts as Nothing so the Finally block can tell whether OpenRecordset
                    ' succeeded before it closes the recordset.
                    rs = Nothing
                    Try
                    ' Only rows flagged as scouted are re-rated; unscouted players in the save
                    ' keep their stored grades.
                    rs = DB.OpenRecordset("SELECT * FROM Scouted WHERE Scouted = True", , )
                    
                    'Sets values for all of the players.
                    Do While rs.EOF = False
                        ' Edit must come before any field write; the Update at the bottom of the
                        ' loop commits this row.
                        rs.Edit()
                        ' The row's PlayerID is used directly as the key into PlayerList, so the
                        ' save and the in-memory list must agree on IDs.
                        yGMIndex = rs.Fields("PlayerID").Value
                        With PlayerList.Item(yGMIndex)
                            For iCoach = 1 To 5
                                yTempT(iCoach) = 0
                            Next iCoach
                            
                            'Return results for ratings based on coaches and agression.
                            For iCoach = 1 To 3
                                For i = 1 To 5
                                    ' Int(Rnd() * (max - min)) + min gives a whole percentage from
                                    ' min to max - 1. With 85 and 115 that is 85 to 114. A new set
                                    ' is drawn for every player, so the same staff can grade two
                                    ' players differently.
                                    yTempP(iCoach, i) = Int(Rnd() * (yMax(iCoach, i) - yMin(iCoach, i))) + yMin(iCoach, i)
                                Next i
                            Next iCoach
                            nStats = 0
                            
                            'Sets a variable to modify the range of development.
                            If .BoomYear = 1 Then
                                ' A boom year lowers every graded blend by 4 points and a bust
                                ' year raises it by 4; the shooting blends further down do not use
                                ' this shift.
                                yImpNeg = -4
                            ElseIf .BustYear = 1 Then
                                yImpNeg = 4
                            Else
                                yImpNeg = 0
                            End If
                            
                            'Displays values in table for this player
                            
                            '1-3 scoring
                            For iCoach = 1 To 5
                                ' Each staff slot's view of scoring is the true index-1 rating
                                ' times that slot's offense multiplier, truncated; at 110 percent
                                ' a rating of 50 becomes 55.
                                yTempT(iCoach) = Int(.GetScoring(1) * (yTempP(1, iCoach) / 100))
                            Next iCoach
                            ' The weights add up to 1, so coach slot 1 counts 35%, the GM 30%,
                            ' coach slot 2 15% and slots 3 and 4 10% each. The result stays on the
                            ' rating's scale before the boom or bust shift is added.
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                            
                            ' Scoring grades use lower cutoffs (60/50/35/30) than the other skills
                            ' (70/60/40/35), so a blend of 60 is an A here but a B for passing.
                            If yTail >= 60 Then
                                rs.Fields("Scoring").Value = "A"
                            ElseIf yTail >= 50 Then
                                rs.Fields("Scoring").Value = "B"
                            ElseIf yTail >= 35 Then
                                rs.Fields("Scoring").Value = "C"
                            ElseIf yTail >= 30 Then
                                rs.Fields("Scoring").Value = "D"
                            Else
                                rs.Fields("Scoring").Value = "F"
                            End If
                            
                            ' Maps the blend linearly so 30 gives 0 and 100 gives the full weight
                            ' of 30; a blend of 65 adds 15, and blends below 30 subtract.
                            nStats = (yTail - 30) / 70 * 30
                            
101:
                            For iCoach = 1 To 5
                                yTempT(iCoach) = Int(.GetPassing(1) * (yTempP(1, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                            
                            If yTail >= 70 Then
                                rs.Fields("Passing").Value = "A"
                            ElseIf yTail >= 60 Then
                                rs.Fields("Passing").Value = "B"
                            ElseIf yTail >= 40 Then
                                rs.Fields("Passing").Value = "C"
                            ElseIf yTail >= 35 Then
                                rs.Fields("Passing").Value = "D"
                            Else
                                rs.Fields("Passing").Value = "F"
                            End If
                            
                            ' Passing carries a weight of 11 on the same 30-to-100 scale.
                            nStats = nStats + (yTail - 30) / 70 * 11
                            ' The same passing amount is kept apart so handling can remove part of
                            ' it.
                            nBonus = (yTail - 30) / 70 * 11
                            
102:
                            
                            For iCoach = 1 To 5
                                yTempT(iCoach) = Int(.GetHandling(1) * (yTempP(1, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                            
                            If yTail >= 70 Then
                                rs.Fields("Handling").Value = "A"
                            ElseIf yTail >= 60 Then
                                rs.Fields("Handling").Value = "B"
                            ElseIf yTail >= 40 Then
                                rs.Fields("Handling").Value = "C"
                            ElseIf yTail >= 35 Then
                                rs.Fields("Handling").Value = "D"
                            Else
                                rs.Fields("Handling").Value = "F"
                            End If
                            
                            ' The penalty uses the true handling rating, not the graded blend.
                            ' Math.Max clamps the rating to at least 30, so the divisor is never
                            ' below 1/70 × 4.5. With nBonus 5.5 and handling 65 the divisor is
                            ' 36/70 × 4.5 ≈ 2.31, taking about 2.4 away. Handling of 30 or less
                            ' takes about 85.6 away, and handling 99 takes about 1.2.
                            nStats = nStats - (nBonus / (((Math.Max(.GetHandling(1), 30) - 29) / 70) * (4.5)))
                            
105:
                            '2-2 off rebounding/defensive rebounding
                            For iCoach = 1 To 5
                                ' The combined rebounding view weights each slot's scaled
                                ' offensive rebounding at 35% and defensive rebounding at 65%, and
                                ' truncates each part on its own.
                                yTempT(iCoach) = Int(Int(.GetOReb(1) * (yTempP(2, iCoach) / 100)) * 0.35 + Int(.GetDReb(1) * (yTempP(2, iCoach) / 100)) * 0.65)
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                            
                            If yTail >= 70 Then
                                rs.Fields("Rebounding").Value = "A"
                            ElseIf yTail >= 60 Then
                                rs.Fields("Rebounding").Value = "B"
                            ElseIf yTail >= 40 Then
                                rs.Fields("Rebounding").Value = "C"
                            ElseIf yTail >= 35 Then
                                rs.Fields("Rebounding").Value = "D"
                            Else
                                rs.Fields("Rebounding").Value = "F"
                            End If
                            
                            ' Rebounding contributes with a combined weight of 15.5 (11 plus 4.5).
                            nStats = nStats + (((yTail - 30) / 70) * (11)) + (((yTail - 30) / 70) * (4.5))
                            
                            '2-1 block
                            
                            For iCoach = 1 To 5
                                ' Blocking, stealing and defending use the defense band (row 2),
                                ' while the three skills above use the offense band.
                                yTempT(iCoach) = Int(.GetBlock(1) * (yTempP(2, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                            
                            If yTail >= 70 Then
                                rs.Fields("Blocking").Value = "A"
                            ElseIf yTail >= 60 Then
                                rs.Fields("Blocking").Value = "B"
                            ElseIf yTail >= 40 Then
                                rs.Fields("Blocking").Value = "C"
                            ElseIf yTail >= 35 Then
                                rs.Fields("Blocking").Value = "D"
                            Else
                                rs.Fields("Blocking").Value = "F"
                            End If
                            
                            ' Blocking weighs 3.5 on the 30-to-100 scale.
                            nStats = nStats + (((yTail - 30) / 70) * (3.5))
                            
106:
                            
                            For iCoach = 1 To 5
                                yTempT(iCoach) = Int(.GetSteal(1) * (yTempP(2, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                            
                            If yTail >= 70 Then
                                rs.Fields("Stealing").Value = "A"
                            ElseIf yTail >= 60 Then
                                rs.Fields("Stealing").Value = "B"
                            ElseIf yTail >= 40 Then
                                rs.Fields("Stealing").Value = "C"
                            ElseIf yTail >= 35 Then
                                rs.Fields("Stealing").Value = "D"
                            Else
                                rs.Fields("Stealing").Value = "F"
                            End If
                            
                            ' Stealing weighs 2.5.
                            nStats = nStats + (((yTail - 30) / 70) * (2.5))
                            
107:
                            For iCoach = 1 To 5
                                ' The defender blend is graded but is not added to nStats; it only
                                ' decides the bonus after scaling.
                                yTempT(iCoach) = Int(.GetDefender(1) * (yTempP(2, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                            
                            If yTail >= 70 Then
                                rs.Fields("Defender").Value = "A"
                            ElseIf yTail >= 60 Then
                                rs.Fields("Defender").Value = "B"
                            ElseIf yTail >= 40 Then
                                rs.Fields("Defender").Value = "C"
                            ElseIf yTail >= 35 Then
                                rs.Fields("Defender").Value = "D"
                            Else
                                rs.Fields("Defender").Value = "F"
                            End If
                            
                            'Sets the current stat and adds bump for over 85.
                            nStats = Int(nStats * 82)
                            ' nStats has just been scaled by 82 and truncated. A defender blend of
                            ' 85 or more then adds a flat 150, so a sum of 20 becomes 1640 and
                            ' then 1790.
                            If yTail >= 85 Then nStats = Int(nStats + 150)
                            ' Stored in the save as a whole number; negative sums are stored as
                            ' they are.
                            rs.Fields("Current").Value = Int(nStats)
                            
                            'Potential
                            nStats = 0
                            ' Potential repeats the same weighting with the index-2 ratings and
                            ' the potential band (row 3), and writes no letter grades.
                            For iCoach = 1 To 5
                                yTempT(iCoach) = Int(.GetScoring(2) * (yTempP(3, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                                
                            ' Assignment rather than addition starts the potential sum afresh.
                            nStats = (yTail - 30) / 70 * 30
                            
201:
                            For iCoach = 1 To 5
                                yTempT(iCoach) = Int(.GetPassing(2) * (yTempP(3, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                            
                            nStats = nStats + (yTail - 30) / 70 * 11
                            nBonus = (yTail - 30) / 70 * 11
202:
                            ' Unlike the current part, the handling penalty here uses the index-2
                            ' handling rating, with no handling blend computed.
                            nStats = nStats - (nBonus / (((Math.Max(.GetHandling(2), 30) - 29) / 70) * (4.5)))
205:
                            '2-2 off rebounding/defensive rebounding
                            For iCoach = 1 To 5
                                yTempT(iCoach) = Int(Int(.GetOReb(2) * (yTempP(3, iCoach) / 100)) * 0.35 + Int(.GetDReb(2) * (yTempP(3, iCoach) / 100)) * 0.65)
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                            
                            nStats = nStats + (((yTail - 30) / 70) * (11)) + (((yTail - 30) / 70) * (4.5))
206:
                            '2-1 block
                            For iCoach = 1 To 5
                                yTempT(iCoach) = Int(.GetBlock(2) * (yTempP(3, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                            
                            nStats = nStats + (((yTail - 30) / 70) * (3.5))
207:
                            For iCoach = 1 To 5
                                yTempT(iCoach) = Int(.GetSteal(2) * (yTempP(3, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                            
                            nStats = nStats + (((yTail - 30) / 70) * (2.5))
208:
                            For iCoach = 1 To 5
                                yTempT(iCoach) = Int(.GetDefender(2) * (yTempP(3, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.35 + yTempT(2) * 0.15 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.3) + yImpNeg
                            
                            ' Same scaling by 82 and bonus of 150, gated on the index-2 defender
                            ' blend.
                            nStats = Int(nStats * 82)
                            If yTail >= 85 Then nStats = Int(nStats + 150)
                            
                            'FG%
                            If .BoomYear = 1 Then
                                ' A boom year has a 45% chance (a roll of 1 to 100 coming up 45 or
                                ' less) to lower Potential by 100 to 149.
                                yBonus = Int(Rnd() * 100) + 1
                                If yBonus <= 45 Then
                                    yBonus = Int(Rnd() * 50) + 100
                                    nStats = nStats - yBonus
                                End If
                            ElseIf .BustYear = 1 Then
                                ' A bust year has the same 45% chance to raise Potential by 100 to
                                ' 149.
                                yBonus = Int(Rnd() * 100) + 1
                                If yBonus <= 45 Then
                                    yBonus = Int(Rnd() * 50) + 100
                                    nStats = nStats + yBonus
                                End If
                            End If
                            ' Potential is written after the boom or bust adjustment; no grade
                            ' letter is stored for it.
                            rs.Fields("Potential").Value = Int(nStats)
                            
                            'B/G/U
                            
                            For iCoach = 1 To 5
                                ' Shooting blends use the offense band with weights
                                ' 0.5/0.2/0.1/0.1/0.1 (coach slot 1 dominant, GM only 10%) and no
                                ' boom or bust shift.
                                yTempT(iCoach) = Int(.GetFGD(1) * (yTempP(1, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.5 + yTempT(2) * 0.2 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.1)
                            
                            ' Index 3 holds the workout view on the player object; indexes 1 and 2
                            ' are only read here.
                            .SetFGD(yTail, 3)
                            
                            For iCoach = 1 To 5
                                yTempT(iCoach) = Int(.GetFGI(1) * (yTempP(1, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.5 + yTempT(2) * 0.2 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.1)
                            
                            .SetFGI(yTail, 3)
                            
                                                        
                            For iCoach = 1 To 5
                                yTempT(iCoach) = Int(.GetFGJ(1) * (yTempP(1, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.5 + yTempT(2) * 0.2 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.1)
                            
                            .SetFGJ(yTail, 3)
                            
                            
                            For iCoach = 1 To 5
                                yTempT(iCoach) = Int(.GetFG3(1) * (yTempP(1, iCoach) / 100))
                            Next iCoach
                            yTail = Int(yTempT(1) * 0.5 + yTempT(2) * 0.2 + yTempT(3) * 0.1 + yTempT(4) * 0.1 + yTempT(5) * 0.1)
                            
                            .SetFG3(yTail, 3)
                            
                            ' Replaces the index-3 outside value written above with a mix weighted
                            ' by shot preference. For example, jumper preference 40 with FGJ 45,
                            ' perimeter preference 30 with FG3 35 and drive preference 20 gives 18
                            ' + 10.5 + 4.5 = 33. Drive preference counts at half weight.
                            .SetFGJ(Int((.GetPrefJumper(1) * .GetFGJ(1)) / 100 + (.GetPrefPerim(1) * .GetFG3(1)) / 100 + (((.GetPrefDrive(1) / 2) * .GetFGJ(1)) / 100)), 3)
                            
                            ' Replaces the index-3 inside value with a mix of scoring, weighted by
                            ' dunk and post preference plus half of drive preference. A post term
                            ' on FGI minus 45 and a tenth of scoring are added.
                            .SetFGI(Int((((.GetPrefDunk(1) + .GetPrefPost(1)) + (.GetPrefDrive(1) / 2)) * .GetScoring(1)) / 100 + (.GetPrefPost(1) * (.GetFGI(1) - 45)) / 100 + ((.GetScoring(1) / 10))), 3)
                            
                            ' Scales inside to the grade scale; a value of 50 becomes Int(8.33) =
                            ' 8.
                            .SetFGI(Int(.GetFGI(3) / 6), 3)
                            ' Outside uses a divisor of 4.2, so the 33 from the example above
                            ' becomes Int(7.86) = 7.
                            .SetFGJ(Int(.GetFGJ(3) / 4.2), 3)
                            
                            ' Both shooting grades use cutoffs 9/7/4/2, so 8 grades B and anything
                            ' under 2 grades F.
                            If .GetFGI(3) >= 9 Then
                                rs.Fields("Inside").Value = "A"
                            ElseIf .GetFGI(3) >= 7 Then
                                rs.Fields("Inside").Value = "B"
                            ElseIf .GetFGI(3) >= 4 Then
                                rs.Fields("Inside").Value = "C"
                            ElseIf .GetFGI(3) >= 2 Then
                                rs.Fields("Inside").Value = "D"
                            Else
                                rs.Fields("Inside").Value = "F"
                            End If
                            If .GetFGJ(3) >= 9 Then
                                rs.Fields("Outside").Value = "A"
                            ElseIf .GetFGJ(3) >= 7 Then
                                rs.Fields("Outside").Value = "B"
                            ElseIf .GetFGJ(3) >= 4 Then
                                rs.Fields("Outside").Value = "C"
                            ElseIf .GetFGJ(3) >= 2 Then
                                rs.Fields("Outside").Value = "D"
                            Else
                                rs.Fields("Outside").Value = "F"
                            End If
                            
                            
                        End With
                        ' Commits this row's grades, Current and Potential before moving on;
                        ' skipping it would lose the edit.
                        rs.Update()
                        ' Advances to the next scouted row; the loop ends when EOF is reached.
                        rs.MoveNext()
                    Loop
                    
                    Finally
                    ' Only a recordset that was actually opened is closed and released.
                    If rs IsNot Nothing Then
                    rs.Close()
                      
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                    End If
                    ' The database is closed and its COM reference released even when the row loop
                    ' throws, so the exclusive lock on the save file is given up.
                    DB.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(DB)
                    End Try
                End If
            End If
            
            ' Counts every team, human or not, so the bar reaches its total of NumTeams after the
            ' last team.
            iIncrements = iIncrements + 1
            Call frmPopup.MoveBar()
        Next iTeam
        
        ' Both forms are closed only after every team has been processed.
        frmPopup.Close()
        frmWorkouts.Close()
        
    End Sub
    
End Module
