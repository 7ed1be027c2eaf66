' Builds each human manager's mock-draft scouting table and prepares the summer-league rosters.
' SetupMockDraft walks the non-player list and, for each human, opens that manager's save file and
' empties its Scouted table. A GM with a team then gets one row per draft-pool prospect, holding a
' noisy tier estimate whose accuracy comes from the team's coaching staff; other humans get zeroed
' rows. InitializeMock runs after all saves are written. PrepareSummerLeague empties every summer
' team, copies coaches and young eligible players from the regular team with the same index, and
' then runs CRosterSetup.Initialize on each team it filled.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports DAO
Imports ESELLERATECONTROL365Lib
Partial Module modGlobal

    ''' <summary>
    ''' For each human, the steps run in a fixed order: open the save, delete all rows, reopen, add
    ''' rows, then close. Because of that order, rows from an earlier draft never mix with the new
    ''' ones. Coach IDs, TeamID and the loop index all index the global lists directly, so
    ''' NonPlayerList, TeamList, PlayerList and CollegeList must be filled and consistent before
    ''' this runs.
    ''' </summary>
    Private Sub SetupMockDraft() 'do mock draft initialization
        Dim ActiveDB As DAO.Database
        Dim MockRS As DAO.Recordset
        ' All six counters are Short. y serves first as the coach slot (1 to 4) and then as the
        ' PlayerList index. i and iPotScouting keep one manager's staff sums for that manager's
        ' whole prospect loop.
        Dim x, i, y, z, iPotScouting, iRand As Short
        ' ipt and iInCred hold credit-scale values in the thousands. They are shifted by 100 for
        ' variance and by 200 or 400 for boom or bust, so they are Integer rather than Short.
        Dim ipt As Integer
        Dim strPath As String
        Dim iInCred As Integer
        Dim PList As clsPlayer

        With frmPopup
            ' Show is modeless, so control returns here at once and the scouting loop runs while
            ' the popup stays open.
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
            ' Total step count for the progress bar, counting non-players, players and teams twice
            ' each.
            iProgress = (NonPlayerList.Count * 2) + (PlayerList.Count * 2) + (League.NumTeams * 2)
            ' iIncrements counts the steps done against iProgress. Resetting it keeps an earlier
            ' run's count from carrying over into this bar.
            iIncrements = 0
            .labMessage.Text = "Scouting Rookies"
            ' DoEvents lets the popup paint its bar and message before the long loop, which does
            ' not yield until the MoveBar calls below.
            Application.DoEvents()
        End With

        ' Loops by 1-based index over every non-player. Only humans have a file opened, but each
        ' pass advances the progress count.
        For x = 1 To NonPlayerList.Count
            If NonPlayerList.Item(x).IsHuman Then
                ' The path is the application folder's saves subfolder, then first name,
                ' underscore, last name and .coa. A manager whose name changes therefore maps to a
                ' different file.
                strPath = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(x).GetFirstName & "_" & NonPlayerList.Item(x).GetLastName & ".coa"
                ' Raises the Jet per-file lock ceiling before the bulk delete and insert below, so
                ' that many row changes in one file stay within it.
                DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                ' Opens the human manager's save exclusively and writable. The file name is built
                ' from first and last name, so a save must exist under that exact name.
                ActiveDB = DAODBEngine_definst.OpenDatabase(strPath, True, False, ";pwd=YOUR_DB_PASSWORD")
                ' Clears every existing row so each draft starts with fresh scouting. The
                ' recordset is then reopened to add the new rows.
                MockRS = ActiveDB.OpenRecordset("Scouted") 'delete the old scouted records
                ' Deletes row by row: Delete removes the current record and MoveNext steps past it
                ' until EOF. An empty table skips the loop at once.
                Do While Not MockRS.EOF
                    MockRS.Delete()
                    MockRS.MoveNext()
                Loop
                MockRS.Close()
                ' Releases the COM object so the next OpenRecordset and the next manager's file
                ' start from a fresh handle.
                System.Runtime.InteropServices.Marshal.ReleaseComObject(MockRS)
                ' Fresh recordset for AddNew after the delete pass.
                MockRS = ActiveDB.OpenRecordset("Scouted")
                'determine the scouting knowledge of the GM
                If NonPlayerList.Item(x).IsGM And NonPlayerList.Item(x).TeamID > 0 Then
                    ' Reset per manager, because i and iPotScouting are summed across the four coach slots.
                    i = 0
                    iPotScouting = 0
                    ' Builds the GM's scouting accuracy: i for current ratings, iPotScouting for potential.
                    ' Slot weights are 0.5, 0.3, 0.1 and 0.1, and slots 3 and 4 share the Else
                    ' branch. An empty slot adds a flat 25, 15, 5 or 5, so an empty staff scores
                    ' 50. Coach IDs index NonPlayerList directly.
                    For y = 1 To 4
                        ' A GetCoachID value above zero counts as a filled slot and is used as
                        ' that coach's NonPlayerList index. Every read below uses evaluation index
                        ' 1 of that coach.
                        If TeamList.Item(NonPlayerList.Item(x).TeamID).GetCoachID(y) > 0 Then
                            ' Each slot splits its current-rating weight 70/30 between offense and
                            ' defense: 0.35/0.15 for slot 1, 0.21/0.09 for slot 2, and 0.07/0.03
                            ' for slots 3 and 4. Potential uses the whole slot weight on pot
                            ' alone.
                            If y = 1 Then
                                ' Each product is truncated by Int before adding. Example: a head
                                ' coach with off 80 and def 60 adds 28 + 9 = 37 to i. Four coaches
                                ' at off 80, def 60 and pot 70 give i = 37+21+6+6 = 70 and iPotScouting =
                                ' 35+21+7+7 = 70.
                                i = i + (Int(NonPlayerList.Item(TeamList.Item(NonPlayerList.Item(x).TeamID).GetCoachID(y)).GetEvalOff(1) * 0.35)) + (Int(NonPlayerList.Item(TeamList.Item(NonPlayerList.Item(x).TeamID).GetCoachID(y)).GetEvalDef(1) * 0.15))
                                ' The weights add up to 1 in both sums, so with every rating at
                                ' 100, i = 35+15+21+9+7+3+7+3 = 100 and iPotScouting = 50+30+10+10
                                ' = 100.
                                iPotScouting = iPotScouting + (Int(NonPlayerList.Item(TeamList.Item(NonPlayerList.Item(x).TeamID).GetCoachID(y)).GetEvalPot(1) * 0.5))
                            ElseIf y = 2 Then
                                ' Example: a second coach with off 90 and def 50 adds Int(18.9) +
                                ' Int(4.5) = 18 + 4 = 22 to i.
                                i = i + (Int(NonPlayerList.Item(TeamList.Item(NonPlayerList.Item(x).TeamID).GetCoachID(y)).GetEvalOff(1) * 0.21)) + (Int(NonPlayerList.Item(TeamList.Item(NonPlayerList.Item(x).TeamID).GetCoachID(y)).GetEvalDef(1) * 0.09))
                                iPotScouting = iPotScouting + (Int(NonPlayerList.Item(TeamList.Item(NonPlayerList.Item(x).TeamID).GetCoachID(y)).GetEvalPot(1) * 0.3))
                            Else
                                ' Slots 3 and 4 both land here. Example: off 50 and def 50 give
                                ' Int(3.5) + Int(1.5) = 3 + 1 = 4. That is less than the flat 5 a
                                ' vacant slot adds in the branch below.
                                i = i + (Int(NonPlayerList.Item(TeamList.Item(NonPlayerList.Item(x).TeamID).GetCoachID(y)).GetEvalOff(1) * 0.07)) + (Int(NonPlayerList.Item(TeamList.Item(NonPlayerList.Item(x).TeamID).GetCoachID(y)).GetEvalDef(1) * 0.03))
                                iPotScouting = iPotScouting + (Int(NonPlayerList.Item(TeamList.Item(NonPlayerList.Item(x).TeamID).GetCoachID(y)).GetEvalPot(1) * 0.1))
                            End If
                        Else
                            If y = 1 Then
                                ' Flat values for a vacant slot, so a missing coach is neither
                                ' zero nor a penalty.
                                i = i + 25
                                iPotScouting = iPotScouting + 25
                            ElseIf y = 2 Then
                                i = i + 15
                                iPotScouting = iPotScouting + 15
                            Else
                                i = i + 5
                                iPotScouting = iPotScouting + 5
                            End If
                        End If
                    Next y
                    ' The coach loop is done, so y is reused here as the PlayerList index. i and
                    ' iPotScouting stay fixed for every prospect this GM scouts.
                    For y = 1 To PlayerList.Count
                        ' TeamID 500 is the value this routine treats as the draft pool. Every
                        ' such player gets exactly one row per human save file.
                        If PlayerList.Item(y).TeamID = 500 Then
                            PList = PlayerList.Item(y)
                            ' AddNew opens a pending row that is not saved until Update at the end
                            ' of this block. All field writes in between belong to this prospect's
                            ' row.
                            MockRS.AddNew()

                            With PList
                                ' PlayerID ties the row back to the player. Scouted False and
                                ' MockRank 0 are the starting state, and OrigCurrent and
                                ' OrigPotential are filled only after both rating passes.
                                MockRS.Fields("PlayerID").Value = .PlayerID
                                MockRS.Fields("Scouted").Value = False
                                MockRS.Fields("MockRank").Value = 0
                                ' ipt is the hidden potential measure and iInCred the hidden
                                ' current one. Both are local copies, so the player's own Credits
                                ' are not changed here.
                                ipt = CalcPOTCredits(y)
                                iInCred = .Credits
                                ' One roll decides the variance for both values together. A roll
                                ' of 10 or less lifts both by 100, 90 or more drops both by 100,
                                ' and any roll in between leaves them unchanged.
                                iRand = RollPercent()

                                'put in some variance
                                If iInCred > 100 And ipt > 100 Then 'not a minimum guy
                                    ' Example: Credits 1900 and ipt 1200 with a roll of 5 become
                                    ' 2000 and 1300. Both move up one band (1950+ and 1250+)
                                    ' before the estimate is drawn.
                                    If iRand <= 10 Then 'elite prospect/great game film
                                        iInCred = iInCred + 100
                                        ipt = ipt + 100
                                    ElseIf iRand >= 90 Then 'scout "misses" on this guy
                                        iInCred = iInCred - 100
                                        ipt = ipt - 100
                                    End If
                                End If

                                ' Index-2 ratings are the GM's estimate, blurred by i and iPotScouting. A
                                ' failed roll always reads one tier above the true band (current
                                ' 1950-2339 gives 4 on a hit, 5 on a miss). The exceptions are
                                ' current at 2340+, which is always 5, and potential at 2340+,
                                ' which misses down to 4. Potential never goes below tier 1.
                                If CollegeList.Item(.GetCollege) Is Nothing Then 'NOT CURRENTLY IN COLLEGE
                                    ' The foreign-born thresholds sit about 10 points below the
                                    ' US-born ones, so a GM misreads foreign prospects more often.
                                    If .Country = 1 Then 'US BORN
                                        ' Current at 2340 or more takes no roll. The other US-born
                                        ' non-college bands add +20, +10, 0, 0 and -5 to i, from
                                        ' the 1950 band down to the under-1 band.
                                        If iInCred >= 2340 Then
                                            .SetScoutedCredits(5, 2)
                                        ElseIf iInCred < 2340 And iInCred >= 1950 Then
                                            ' A fresh roll is drawn for each read, so the variance
                                            ' roll above has no bearing on whether this estimate
                                            ' hits.
                                            iRand = RollPercent()
                                            ' A lower roll means a correct read, so a larger i
                                            ' raises the hit rate. For example, with i = 70 the
                                            ' hit chance here is a roll of 90 or less.
                                            If iRand <= i + 20 Then
                                                .SetScoutedCredits(4, 2)
                                            Else
                                                .SetScoutedCredits(5, 2)
                                            End If
                                        ElseIf iInCred < 1950 And iInCred >= 1250 Then
                                            iRand = RollPercent()
                                            ' Example: iInCred 1500 with an empty staff (i = 50)
                                            ' reads 3 on a roll of 60 or less and 4 on anything
                                            ' higher.
                                            If iRand <= i + 10 Then
                                                .SetScoutedCredits(3, 2)
                                            Else
                                                .SetScoutedCredits(4, 2)
                                            End If
                                        ElseIf iInCred < 1250 And iInCred >= 630 Then
                                            iRand = RollPercent()
                                            ' The two middle bands hit on a roll at or under i
                                            ' itself. With i = 50, a 700-credit prospect reads 2
                                            ' on a roll of 50 or less and 3 above that.
                                            If iRand <= i Then
                                                .SetScoutedCredits(2, 2)
                                            Else
                                                .SetScoutedCredits(3, 2)
                                            End If
                                        ElseIf iInCred < 630 And iInCred >= 1 Then
                                            iRand = RollPercent()
                                            If iRand <= i Then
                                                .SetScoutedCredits(1, 2)
                                            Else
                                                .SetScoutedCredits(2, 2)
                                            End If
                                        ElseIf iInCred < 1 Then
                                            iRand = RollPercent()
                                            ' The under-1 band is the only place tier 0 can be set
                                            ' for current, and it needs a roll at or under i - 5.
                                            If iRand <= i - 5 Then
                                                .SetScoutedCredits(0, 2)
                                            Else
                                                .SetScoutedCredits(1, 2)
                                            End If
                                        End If


                                        ' Potential rolls in every band, the top one included. The
                                        ' US-born non-college bonuses on iPotScouting are +20,
                                        ' +20, +10, 0 and -5, from the 2340 band down.
                                        If ipt >= 2340 Then
                                            iRand = RollPercent()
                                            ' Example: four coaches with pot 70 give iPotScouting
                                            ' 70, so a 2400-potential prospect reads 5 on a roll
                                            ' of 90 or less.
                                            If iRand <= iPotScouting + 20 Then
                                                .SetScoutedPotential(5, 2)
                                            Else
                                                .SetScoutedPotential(4, 2)
                                            End If
                                        ElseIf ipt < 2340 And ipt >= 1950 Then
                                            iRand = RollPercent()
                                            If iRand <= iPotScouting + 20 Then
                                                ' The 1950 band misses upward to 5, while the 2340
                                                ' band above misses down to 4. A tier-5 potential
                                                ' estimate can therefore come from either band.
                                                .SetScoutedPotential(4, 2)
                                            Else
                                                .SetScoutedPotential(5, 2)
                                            End If
                                        ElseIf ipt < 1950 And ipt >= 1250 Then
                                            iRand = RollPercent()
                                            If iRand <= iPotScouting + 10 Then
                                                .SetScoutedPotential(3, 2)
                                            Else
                                                .SetScoutedPotential(4, 2)
                                            End If
                                        ElseIf ipt < 1250 And ipt >= 630 Then
                                            iRand = RollPercent()
                                            If iRand <= iPotScouting Then
                                                .SetScoutedPotential(2, 2)
                                            Else
                                                .SetScoutedPotential(3, 2)
                                            End If
                                        ElseIf ipt < 630 Then
                                            iRand = RollPercent()
                                            If iRand <= iPotScouting - 5 Then
                                                .SetScoutedPotential(1, 2)
                                            Else
                                                .SetScoutedPotential(2, 2)
                                            End If
                                        End If
                                    Else 'NOT US-BORN
                                        ' Foreign-born current bonuses are +10, 0, -5, -5 and -5.
                                        ' Example: with i = 50, a 1500-credit foreign prospect
                                        ' reads 3 only on a roll of 50 or less, where a US-born
                                        ' one needs 60 or less.
                                        If iInCred >= 2340 Then
                                            .SetScoutedCredits(5, 2)
                                        ElseIf iInCred < 2340 And iInCred >= 1950 Then
                                            iRand = RollPercent()
                                            If iRand <= i + 10 Then
                                                .SetScoutedCredits(4, 2)
                                            Else
                                                .SetScoutedCredits(5, 2)
                                            End If
                                        ElseIf iInCred < 1950 And iInCred >= 1250 Then
                                            iRand = RollPercent()
                                            If iRand <= i Then
                                                .SetScoutedCredits(3, 2)
                                            Else
                                                .SetScoutedCredits(4, 2)
                                            End If
                                        ElseIf iInCred < 1250 And iInCred >= 630 Then
                                            iRand = RollPercent()
                                            If iRand <= i - 5 Then
                                                .SetScoutedCredits(2, 2)
                                            Else
                                                .SetScoutedCredits(3, 2)
                                            End If
                                        ElseIf iInCred < 630 And iInCred >= 1 Then
                                            iRand = RollPercent()
                                            If iRand <= i - 5 Then
                                                .SetScoutedCredits(1, 2)
                                            Else
                                                .SetScoutedCredits(2, 2)
                                            End If
                                        ElseIf iInCred < 1 Then
                                            iRand = RollPercent()
                                            If iRand <= i - 5 Then
                                                .SetScoutedCredits(0, 2)
                                            Else
                                                .SetScoutedCredits(1, 2)
                                            End If
                                        End If


                                        ' Foreign-born potential bonuses are +20, +10, 0, 0 and
                                        ' -5. Compared with US-born, only the 1950 and 1250 bands
                                        ' are harder to read.
                                        If ipt >= 2340 Then
                                            iRand = RollPercent()
                                            If iRand <= iPotScouting + 20 Then
                                                .SetScoutedPotential(5, 2)
                                            Else
                                                .SetScoutedPotential(4, 2)
                                            End If
                                        ElseIf ipt < 2340 And ipt >= 1950 Then
                                            iRand = RollPercent()
                                            If iRand <= iPotScouting + 10 Then
                                                .SetScoutedPotential(4, 2)
                                            Else
                                                .SetScoutedPotential(5, 2)
                                            End If
                                        ElseIf ipt < 1950 And ipt >= 1250 Then
                                            iRand = RollPercent()
                                            If iRand <= iPotScouting Then
                                                .SetScoutedPotential(3, 2)
                                            Else
                                                .SetScoutedPotential(4, 2)
                                            End If
                                        ElseIf ipt < 1250 And ipt >= 630 Then
                                            iRand = RollPercent()
                                            If iRand <= iPotScouting Then
                                                .SetScoutedPotential(2, 2)
                                            Else
                                                .SetScoutedPotential(3, 2)
                                            End If
                                        ElseIf ipt < 630 Then
                                            iRand = RollPercent()
                                            If iRand <= iPotScouting - 5 Then
                                                .SetScoutedPotential(1, 2)
                                            Else
                                                .SetScoutedPotential(2, 2)
                                            End If
                                        End If
                                    End If
                                ElseIf CollegeList.Item(.GetCollege).Prestige >= 70 Then 'IN COLLEGE AT A BIG NAME SCHOOL
                                    ' Country is not checked for prospects in college; only
                                    ' Prestige matters. A school at 70 or more gives current
                                    ' bonuses of +25, +15, +5, 0 and 0. Example: i = 50 and
                                    ' iInCred 1000 reads 2 on a roll of 55 or less, else 3.
                                    If iInCred >= 2340 Then
                                        .SetScoutedCredits(5, 2)
                                    ElseIf iInCred < 2340 And iInCred >= 1950 Then
                                        iRand = RollPercent()
                                        If iRand <= i + 25 Then
                                            .SetScoutedCredits(4, 2)
                                        Else
                                            .SetScoutedCredits(5, 2)
                                        End If
                                    ElseIf iInCred < 1950 And iInCred >= 1250 Then
                                        iRand = RollPercent()
                                        If iRand <= i + 15 Then
                                            .SetScoutedCredits(3, 2)
                                        Else
                                            .SetScoutedCredits(4, 2)
                                        End If
                                    ElseIf iInCred < 1250 And iInCred >= 630 Then
                                        iRand = RollPercent()
                                        If iRand <= i + 5 Then
                                            .SetScoutedCredits(2, 2)
                                        Else
                                            .SetScoutedCredits(3, 2)
                                        End If
                                    ElseIf iInCred < 630 And iInCred >= 1 Then
                                        iRand = RollPercent()
                                        If iRand <= i Then
                                            .SetScoutedCredits(1, 2)
                                        Else
                                            .SetScoutedCredits(2, 2)
                                        End If
                                    ElseIf iInCred < 1 Then
                                        ' At big schools the under-1 band hits at i with no -5, so
                                        ' tier 0 current is reached on a wider roll than in any
                                        ' other group.
                                        iRand = RollPercent()
                                        If iRand <= i Then
                                            .SetScoutedCredits(0, 2)
                                        Else
                                            .SetScoutedCredits(1, 2)
                                        End If
                                    End If


                                    ' Big-school potential bonuses are +25, +25, +15, +5 and 0,
                                    ' the highest of the four groups in every band.
                                    If ipt >= 2340 Then
                                        iRand = RollPercent()
                                        If iRand <= iPotScouting + 25 Then
                                            .SetScoutedPotential(5, 2)
                                        Else
                                            .SetScoutedPotential(4, 2)
                                        End If
                                    ElseIf ipt < 2340 And ipt >= 1950 Then
                                        iRand = RollPercent()
                                        If iRand <= iPotScouting + 25 Then
                                            .SetScoutedPotential(4, 2)
                                        Else
                                            .SetScoutedPotential(5, 2)
                                        End If
                                    ElseIf ipt < 1950 And ipt >= 1250 Then
                                        iRand = RollPercent()
                                        If iRand <= iPotScouting + 15 Then
                                            .SetScoutedPotential(3, 2)
                                        Else
                                            .SetScoutedPotential(4, 2)
                                        End If
                                    ElseIf ipt < 1250 And ipt >= 630 Then
                                        iRand = RollPercent()
                                        If iRand <= iPotScouting + 5 Then
                                            .SetScoutedPotential(2, 2)
                                        Else
                                            .SetScoutedPotential(3, 2)
                                        End If
                                    ElseIf ipt < 630 Then
                                        iRand = RollPercent()
                                        ' Big-school potential under 630 hits at iPotScouting with
                                        ' no -5, the only group without that deduction.
                                        If iRand <= iPotScouting Then
                                            .SetScoutedPotential(1, 2)
                                        Else
                                            .SetScoutedPotential(2, 2)
                                        End If
                                    End If
                                Else 'lowly college prospects
                                    ' Any prospect whose college has Prestige under 70 lands here.
                                    ' Its current bonuses (+20, +10, 0, 0, -5) and potential
                                    ' bonuses (+20, +20, +10, 0, -5) match the US-born non-college
                                    ' group exactly.
                                    If iInCred >= 2340 Then
                                        .SetScoutedCredits(5, 2)
                                    ElseIf iInCred < 2340 And iInCred >= 1950 Then
                                        iRand = RollPercent()
                                        If iRand <= i + 20 Then
                                            .SetScoutedCredits(4, 2)
                                        Else
                                            .SetScoutedCredits(5, 2)
                                        End If
                                    ElseIf iInCred < 1950 And iInCred >= 1250 Then
                                        iRand = RollPercent()
                                        If iRand <= i + 10 Then
                                            .SetScoutedCredits(3, 2)
                                        Else
                                            .SetScoutedCredits(4, 2)
                                        End If
                                    ElseIf iInCred < 1250 And iInCred >= 630 Then
                                        iRand = RollPercent()
                                        If iRand <= i Then
                                            .SetScoutedCredits(2, 2)
                                        Else
                                            .SetScoutedCredits(3, 2)
                                        End If
                                    ElseIf iInCred < 630 And iInCred >= 1 Then
                                        iRand = RollPercent()
                                        If iRand <= i Then
                                            .SetScoutedCredits(1, 2)
                                        Else
                                            .SetScoutedCredits(2, 2)
                                        End If
                                    ElseIf iInCred < 1 Then
                                        iRand = RollPercent()
                                        If iRand <= i - 5 Then
                                            .SetScoutedCredits(0, 2)
                                        Else
                                            .SetScoutedCredits(1, 2)
                                        End If
                                    End If


                                    If ipt >= 2340 Then
                                        iRand = RollPercent()
                                        If iRand <= iPotScouting + 20 Then
                                            .SetScoutedPotential(5, 2)
                                        Else
                                            .SetScoutedPotential(4, 2)
                                        End If
                                    ElseIf ipt < 2340 And ipt >= 1950 Then
                                        iRand = RollPercent()
                                        If iRand <= iPotScouting + 20 Then
                                            .SetScoutedPotential(4, 2)
                                        Else
                                            .SetScoutedPotential(5, 2)
                                        End If
                                    ElseIf ipt < 1950 And ipt >= 1250 Then
                                        iRand = RollPercent()
                                        If iRand <= iPotScouting + 10 Then
                                            .SetScoutedPotential(3, 2)
                                        Else
                                            .SetScoutedPotential(4, 2)
                                        End If
                                    ElseIf ipt < 1250 And ipt >= 630 Then
                                        iRand = RollPercent()
                                        If iRand <= iPotScouting Then
                                            .SetScoutedPotential(2, 2)
                                        Else
                                            .SetScoutedPotential(3, 2)
                                        End If
                                    ElseIf ipt < 630 Then
                                        iRand = RollPercent()
                                        If iRand <= iPotScouting - 5 Then
                                            .SetScoutedPotential(1, 2)
                                        Else
                                            .SetScoutedPotential(2, 2)
                                        End If
                                    End If
                                End If

                                ' BoomYear lowers both hidden values and BustYear raises them, by
                                ' 200 on a roll of 80 or less and by 400 otherwise. Boom is
                                ' checked first, so a player flagged both ways only gets the boom
                                ' shift. These shifts feed only the index-1 ratings below, because
                                ' the index-2 ratings are already set.
                                If .BoomYear = 1 Then
                                    ' Example: iInCred 2000 and ipt 2400 with BoomYear 1 and a
                                    ' roll of 85 drop to 1600 and 2000. The index-1 pass then
                                    ' reads them in the 1250 and 1950 bands.
                                    iRand = RollPercent()
                                    If iRand <= 80 Then
                                        iInCred = iInCred - 200
                                        ipt = ipt - 200
                                    Else
                                        iInCred = iInCred - 400
                                        ipt = ipt - 400
                                    End If
                                ElseIf .BustYear = 1 Then
                                    iRand = RollPercent()
                                    If iRand <= 80 Then
                                        ' Example: a bust on a roll of 80 or less lifts iInCred
                                        ' 1800 to 2000. Index-1 current then reads 4 or 5 instead
                                        ' of 3 or 4.
                                        iInCred = iInCred + 200
                                        ipt = ipt + 200
                                    Else
                                        iInCred = iInCred + 400
                                        ipt = ipt + 400
                                    End If
                                End If

                                ' Floors both values at 1, so in the index-1 pass below a prospect
                                ' at or under the floor falls into the 1-629 band.
                                If iInCred < 1 Then iInCred = 1
                                If ipt < 1 Then ipt = 1


                                ' Index-1 ratings use fixed odds that do not depend on the staff,
                                ' and they see the boom/bust shift. The CollegeList lookup here
                                ' gives the same result as the first pass, so each prospect takes
                                ' the same branch both times.
                                If CollegeList.Item(.GetCollege) Is Nothing Then 'NOT CURRENTLY IN COLLEGE
                                    If .Country = 1 Then 'US BORN
                                        ' US-born non-college index-1 current hits on rolls of 90,
                                        ' 80, 70, 65 and 55, from the 1950 band down. The 2340
                                        ' band sets 5 without a roll.
                                        If iInCred >= 2340 Then
                                            .SetScoutedCredits(5, 1)
                                        ElseIf iInCred < 2340 And iInCred >= 1950 Then
                                            iRand = RollPercent()
                                            ' Example: iInCred 2100 after any boom or bust reads 4
                                            ' on a roll of 90 or less and 5 above that.
                                            If iRand <= 90 Then
                                                .SetScoutedCredits(4, 1)
                                            Else
                                                .SetScoutedCredits(5, 1)
                                            End If
                                        ElseIf iInCred < 1950 And iInCred >= 1250 Then
                                            iRand = RollPercent()
                                            If iRand <= 80 Then
                                                .SetScoutedCredits(3, 1)
                                            Else
                                                .SetScoutedCredits(4, 1)
                                            End If
                                        ElseIf iInCred < 1250 And iInCred >= 630 Then
                                            iRand = RollPercent()
                                            If iRand <= 70 Then
                                                .SetScoutedCredits(2, 1)
                                            Else
                                                .SetScoutedCredits(3, 1)
                                            End If
                                        ElseIf iInCred < 630 And iInCred >= 1 Then
                                            iRand = RollPercent()
                                            If iRand <= 65 Then
                                                .SetScoutedCredits(1, 1)
                                            Else
                                                .SetScoutedCredits(2, 1)
                                            End If
                                        ElseIf iInCred < 1 Then
                                            iRand = RollPercent()
                                            If iRand <= 55 Then
                                                .SetScoutedCredits(0, 1)
                                            Else
                                                .SetScoutedCredits(1, 1)
                                            End If
                                        End If


                                        ' Unlike index 2, which rolls at the top band, index-1
                                        ' potential sets 5 outright at 2340 or more. The lower
                                        ' bands hit on rolls of 90, 80, 70 and 60.
                                        If ipt >= 2340 Then
                                            .SetScoutedPotential(5, 1)
                                        ElseIf ipt < 2340 And ipt >= 1950 Then
                                            iRand = RollPercent()
                                            If iRand <= 90 Then
                                                .SetScoutedPotential(4, 1)
                                            Else
                                                .SetScoutedPotential(5, 1)
                                            End If
                                        ElseIf ipt < 1950 And ipt >= 1250 Then
                                            iRand = RollPercent()
                                            If iRand <= 80 Then
                                                .SetScoutedPotential(3, 1)
                                            Else
                                                .SetScoutedPotential(4, 1)
                                            End If
                                        ElseIf ipt < 1250 And ipt >= 630 Then
                                            iRand = RollPercent()
                                            If iRand <= 70 Then
                                                .SetScoutedPotential(2, 1)
                                            Else
                                                .SetScoutedPotential(3, 1)
                                            End If
                                        ElseIf ipt < 630 Then
                                            iRand = RollPercent()
                                            ' Every potential under 630 shares this band, so
                                            ' index-1 potential is never below 1 either.
                                            If iRand <= 60 Then
                                                .SetScoutedPotential(1, 1)
                                            Else
                                                .SetScoutedPotential(2, 1)
                                            End If
                                        End If
                                    Else 'NOT US-BORN
                                        ' Foreign-born index-1 odds are 80, 70, 60, 55 and 55 for
                                        ' current, and 80, 70, 60 and 55 for potential, each below
                                        ' or equal to the US-born odds.
                                        If iInCred >= 2340 Then
                                            .SetScoutedCredits(5, 1)
                                        ElseIf iInCred < 2340 And iInCred >= 1950 Then
                                            iRand = RollPercent()
                                            If iRand <= 80 Then
                                                .SetScoutedCredits(4, 1)
                                            Else
                                                .SetScoutedCredits(5, 1)
                                            End If
                                        ElseIf iInCred < 1950 And iInCred >= 1250 Then
                                            iRand = RollPercent()
                                            If iRand <= 70 Then
                                                .SetScoutedCredits(3, 1)
                                            Else
                                                .SetScoutedCredits(4, 1)
                                            End If
                                        ElseIf iInCred < 1250 And iInCred >= 630 Then
                                            iRand = RollPercent()
                                            If iRand <= 60 Then
                                                .SetScoutedCredits(2, 1)
                                            Else
                                                .SetScoutedCredits(3, 1)
                                            End If
                                        ElseIf iInCred < 630 And iInCred >= 1 Then
                                            iRand = RollPercent()
                                            If iRand <= 55 Then
                                                .SetScoutedCredits(1, 1)
                                            Else
                                                .SetScoutedCredits(2, 1)
                                            End If
                                        ElseIf iInCred < 1 Then
                                            iRand = RollPercent()
                                            If iRand <= 55 Then
                                                .SetScoutedCredits(0, 1)
                                            Else
                                                .SetScoutedCredits(1, 1)
                                            End If
                                        End If


                                        If ipt >= 2340 Then
                                            .SetScoutedPotential(5, 1)
                                        ElseIf ipt < 2340 And ipt >= 1950 Then
                                            iRand = RollPercent()
                                            If iRand <= 80 Then
                                                .SetScoutedPotential(4, 1)
                                            Else
                                                .SetScoutedPotential(5, 1)
                                            End If
                                        ElseIf ipt < 1950 And ipt >= 1250 Then
                                            iRand = RollPercent()
                                            If iRand <= 70 Then
                                                .SetScoutedPotential(3, 1)
                                            Else
                                                .SetScoutedPotential(4, 1)
                                            End If
                                        ElseIf ipt < 1250 And ipt >= 630 Then
                                            iRand = RollPercent()
                                            If iRand <= 60 Then
                                                .SetScoutedPotential(2, 1)
                                            Else
                                                .SetScoutedPotential(3, 1)
                                            End If
                                        ElseIf ipt < 630 Then
                                            iRand = RollPercent()
                                            If iRand <= 55 Then
                                                .SetScoutedPotential(1, 1)
                                            Else
                                                .SetScoutedPotential(2, 1)
                                            End If
                                        End If
                                    End If
                                ElseIf CollegeList.Item(.GetCollege).Prestige >= 70 Then 'IN COLLEGE AT A BIG NAME SCHOOL
                                    ' Big-school index-1 odds are 95, 85, 75, 70 and 60 for
                                    ' current, and 95, 85, 75 and 65 for potential, the highest of
                                    ' the four groups.
                                    If iInCred >= 2340 Then
                                        .SetScoutedCredits(5, 1)
                                    ElseIf iInCred < 2340 And iInCred >= 1950 Then
                                        iRand = RollPercent()
                                        ' Example: a big-school prospect at 2000 after boom or
                                        ' bust reads 4 on a roll of 95 or less.
                                        If iRand <= 95 Then
                                            .SetScoutedCredits(4, 1)
                                        Else
                                            .SetScoutedCredits(5, 1)
                                        End If
                                    ElseIf iInCred < 1950 And iInCred >= 1250 Then
                                        iRand = RollPercent()
                                        If iRand <= 85 Then
                                            .SetScoutedCredits(3, 1)
                                        Else
                                            .SetScoutedCredits(4, 1)
                                        End If
                                    ElseIf iInCred < 1250 And iInCred >= 630 Then
                                        iRand = RollPercent()
                                        If iRand <= 75 Then
                                            .SetScoutedCredits(2, 1)
                                        Else
                                            .SetScoutedCredits(3, 1)
                                        End If
                                    ElseIf iInCred < 630 And iInCred >= 1 Then
                                        iRand = RollPercent()
                                        If iRand <= 70 Then
                                            .SetScoutedCredits(1, 1)
                                        Else
                                            .SetScoutedCredits(2, 1)
                                        End If
                                    ElseIf iInCred < 1 Then
                                        iRand = RollPercent()
                                        If iRand <= 60 Then
                                            .SetScoutedCredits(0, 1)
                                        Else
                                            .SetScoutedCredits(1, 1)
                                        End If
                                    End If


                                    If ipt >= 2340 Then
                                        .SetScoutedPotential(5, 1)
                                    ElseIf ipt < 2340 And ipt >= 1950 Then
                                        iRand = RollPercent()
                                        If iRand <= 95 Then
                                            .SetScoutedPotential(4, 1)
                                        Else
                                            .SetScoutedPotential(5, 1)
                                        End If
                                    ElseIf ipt < 1950 And ipt >= 1250 Then
                                        iRand = RollPercent()
                                        If iRand <= 85 Then
                                            .SetScoutedPotential(3, 1)
                                        Else
                                            .SetScoutedPotential(4, 1)
                                        End If
                                    ElseIf ipt < 1250 And ipt >= 630 Then
                                        iRand = RollPercent()
                                        If iRand <= 75 Then
                                            .SetScoutedPotential(2, 1)
                                        Else
                                            .SetScoutedPotential(3, 1)
                                        End If
                                    ElseIf ipt < 630 Then
                                        iRand = RollPercent()
                                        If iRand <= 65 Then
                                            .SetScoutedPotential(1, 1)
                                        Else
                                            .SetScoutedPotential(2, 1)
                                        End If
                                    End If
                                Else 'lowly college prospects
                                    ' Lowly-college index-1 odds, 90, 80, 70, 65 and 55 for
                                    ' current and 90, 80, 70 and 60 for potential, match the
                                    ' US-born non-college ones.
                                    If iInCred >= 2340 Then
                                        .SetScoutedCredits(5, 1)
                                    ElseIf iInCred < 2340 And iInCred >= 1950 Then
                                        iRand = RollPercent()
                                        If iRand <= 90 Then
                                            .SetScoutedCredits(4, 1)
                                        Else
                                            .SetScoutedCredits(5, 1)
                                        End If
                                    ElseIf iInCred < 1950 And iInCred >= 1250 Then
                                        iRand = RollPercent()
                                        If iRand <= 80 Then
                                            .SetScoutedCredits(3, 1)
                                        Else
                                            .SetScoutedCredits(4, 1)
                                        End If
                                    ElseIf iInCred < 1250 And iInCred >= 630 Then
                                        iRand = RollPercent()
                                        If iRand <= 70 Then
                                            .SetScoutedCredits(2, 1)
                                        Else
                                            .SetScoutedCredits(3, 1)
                                        End If
                                    ElseIf iInCred < 630 And iInCred >= 1 Then
                                        iRand = RollPercent()
                                        If iRand <= 65 Then
                                            .SetScoutedCredits(1, 1)
                                        Else
                                            .SetScoutedCredits(2, 1)
                                        End If
                                    ElseIf iInCred < 1 Then
                                        iRand = RollPercent()
                                        If iRand <= 55 Then
                                            .SetScoutedCredits(0, 1)
                                        Else
                                            .SetScoutedCredits(1, 1)
                                        End If
                                    End If


                                    If ipt >= 2340 Then
                                        .SetScoutedPotential(5, 1)
                                    ElseIf ipt < 2340 And ipt >= 1950 Then
                                        iRand = RollPercent()
                                        If iRand <= 90 Then
                                            .SetScoutedPotential(4, 1)
                                        Else
                                            .SetScoutedPotential(5, 1)
                                        End If
                                    ElseIf ipt < 1950 And ipt >= 1250 Then
                                        iRand = RollPercent()
                                        If iRand <= 80 Then
                                            .SetScoutedPotential(3, 1)
                                        Else
                                            .SetScoutedPotential(4, 1)
                                        End If
                                    ElseIf ipt < 1250 And ipt >= 630 Then
                                        iRand = RollPercent()
                                        If iRand <= 70 Then
                                            .SetScoutedPotential(2, 1)
                                        Else
                                            .SetScoutedPotential(3, 1)
                                        End If
                                    ElseIf ipt < 630 Then
                                        iRand = RollPercent()
                                        If iRand <= 60 Then
                                            .SetScoutedPotential(1, 1)
                                        Else
                                            .SetScoutedPotential(2, 1)
                                        End If
                                    End If
                                End If

                                ' Forces current to be no higher than potential in both rating
                                ' sets. A coin flip either lowers current to potential or raises
                                ' potential to current. For example, current 4 and potential 3 end
                                ' as both 3 or both 4.
                                For z = 1 To 2
                                    If .GetScoutedCredits(z) > .GetScoutedPotential(z) Then
                                        iRand = RollPercent()
                                        If iRand <= 50 Then
                                            ' The value passed is read before the set, so after
                                            ' either branch the pair is equal. The index-2 values
                                            ' written next never show current above potential.
                                            .SetScoutedCredits(.GetScoutedPotential(z), z)
                                        Else
                                            .SetScoutedPotential(.GetScoutedCredits(z), z)
                                        End If
                                    End If
                                Next z
                                ' Only the index-2 estimate, after the check above, is written to
                                ' this GM's file. The player object keeps whatever the last human
                                ' GM processed produced, so every file must rely on its own
                                ' OrigCurrent and OrigPotential.
                                MockRS.Fields("OrigCurrent").Value = .GetScoutedCredits(2)
                                MockRS.Fields("OrigPotential").Value = .GetScoutedPotential(2)
                                ' Update commits the pending row, and the next prospect's AddNew
                                ' starts a new one.
                                MockRS.Update()
                            End With
                        End If
                    Next y
                Else
                    ' Placeholder rows with zero ratings, so every prospect still appears in the
                    ' mock table for non-GM humans.
                    For y = 1 To PlayerList.Count 'add people into the mock table
                        ' This branch serves humans who are not GMs and GMs whose TeamID is 0 or
                        ' less. It skips the staff sums and every rating roll.
                        If PlayerList.Item(y).TeamID = 500 Then
                            PList = PlayerList.Item(y)
                            With PList
                                MockRS.AddNew()
                                MockRS.Fields("PlayerID").Value = .PlayerID
                                MockRS.Fields("Scouted").Value = False
                                MockRS.Fields("MockRank").Value = 0
                                MockRS.Fields("OrigCurrent").Value = 0
                                ' A GM row's OrigPotential is at least 1, because index-2
                                ' potential is never set below 1 and the check above can only
                                ' raise it. A zero here therefore marks a row from this branch,
                                ' while a zero OrigCurrent can also be a GM's tier-0 read.
                                MockRS.Fields("OrigPotential").Value = 0
                                MockRS.Update()
                            End With
                        End If
                    Next y
                End If

                ' Close and release the recordset before the database, so the file is released
                ' before the next manager's save is opened.
                MockRS.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(MockRS)
                ' ActiveDB is reassigned for the next human, so closing and releasing it here
                ' means at most one save is open at a time.
                ActiveDB.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(ActiveDB)

            End If

            ' Advances once per non-player, human or not, which covers only part of the iProgress
            ' total.
            iIncrements += 1
            ' MoveBar runs once per non-player, including those whose file was never opened.
            frmPopup.MoveBar()
        Next x
        ' Runs after every human save file has its Scouted rows rebuilt.
        InitializeMock()
    End Sub
    ''' <summary>
    ''' Clears every summer roster, then refills the teams run by the computer, or all teams when
    ''' AutoOffseason is on. Summer team x is paired with TeamList x by index.
    ''' </summary>
    Private Sub PrepareSummerLeague() 'summer league prep
        ' x, y and z are Short loop counters. LPlayer holds a PlayerList index taken from a roster
        ' slot.
        Dim x, y, z As Short
        ' One CRosterSetup instance is reused for every team filled below.
        Dim SetupTool As New CRosterSetup
        Dim LPlayer As Short

        ' Every summer team is cleared, including any beyond League.NumTeams, before any roster is
        ' refilled. A team skipped below is therefore left empty rather than stale.
        For x = 1 To SummerTeamList.Count
            With SummerTeamList.Item(x)
                ' Wipes all 20 player slots, 15 depth slots and the 5x26 substitution grid, so
                ' nothing from last summer carries over.
                .NumPlayers = 0
                For y = 1 To 20
                    ' The value comes first and the slot second; 0 is written to every slot.
                    .SetCurrentPlayers(0, y)
                Next y
                For y = 1 To 15
                    .SetDepthChart(0, y)
                Next y
                For y = 1 To 5
                    For z = 1 To 26
                        .SetSubMatrix(0, y, z)
                    Next z
                Next y
            End With
        Next x
        ' The refill goes by TeamList index, so SummerTeamList must hold at least League.NumTeams
        ' teams, with summer team x matching regular team x.
        For x = 1 To League.NumTeams
            ' A human GM's team without AutoOffseason is left with an empty summer roster and no
            ' coaches copied. GMID indexes NonPlayerList.
            If Not NonPlayerList.Item(TeamList.Item(x).GMID).IsHuman Or League.AutoOffseason Then
                For y = 1 To 4
                    ' Coach IDs are copied slot for slot as they stand, including values of 0 or
                    ' less for vacant slots.
                    SummerTeamList.Item(x).SetCoachID(TeamList.Item(x).GetCoachID(y), y)
                Next y
                For y = 1 To 20
                    ' LPlayer is the PlayerList index held in roster slot y. Slots holding 0 or
                    ' less are skipped.
                    LPlayer = TeamList.Item(x).GetCurrentPlayers(y)
                    ' The age and experience limits apply to everyone; being a rookie only waives
                    ' the 1750-credit test. A 28-year-old rookie is still left out.
                    If LPlayer > 0 Then
                        ' Eligible players are 27 or younger with at most 3 seasons of
                        ' experience(1), and either under 1750 credits or a rookie. Example: a
                        ' 24-year-old in year 2 with 1800 credits is left out, but a rookie with
                        ' 2000 is added.
                        If PlayerList.Item(LPlayer).Age <= 27 And PlayerList.Item(LPlayer).GetExperience(1) <= 3 And (PlayerList.Item(LPlayer).Credits < 1750 Or PlayerList.Item(LPlayer).GetExperience(1) = 0) Then
                            ' NumPlayers cannot pass 20, because at most 20 roster slots are
                            ' scanned.
                            SummerTeamList.Item(x).NumPlayers = SummerTeamList.Item(x).NumPlayers + 1
                            ' Eligible players are packed into summer slots 1, 2, 3 and so on, in
                            ' roster order. Example: if only roster slots 2 and 7 qualify, they
                            ' become summer slots 1 and 2, so gaps in the team roster do not carry
                            ' over.
                            SummerTeamList.Item(x).SetCurrentPlayers(LPlayer, SummerTeamList.Item(x).NumPlayers)
                        End If
                    End If
                Next
                ' Runs only for teams filled above, after their roster is complete.
                SetupTool.Initialize(x, False)
            End If
        Next x
    End Sub
    Private Sub gmz()
    End Sub
End Module
