' Deletes still-unplayed schedule entries between two playoff teams once their series has reached
' the format's clinching count. WhoPlaysWho first turns Round and the class value Cgd into a
' TempMatchup number, then uses the PlayoffType string to choose which pairings to rebuild for
' that number. Each pairing is found by scanning TeamList for PlayoffSeed, ConferenceID,
' StillInPlayoffs or a fixed range of positions. The team in HT is then tested against the
' clinching count. When that count is met, day lists 306 to 352 of ScheduleList are walked and
' entries pairing HT and VT in either orientation are deleted if their HomeScore is 0. Seeds,
' conference IDs, playoff win and loss counts and StillInPlayoffs flags must already be current
' before the call. Pairings after the first round find the right teams only once earlier losers
' have been marked out.
Partial Public Class CPlayoffScheduleMaker
    ''' <summary>
    ''' Removes the unplayed schedule entries between the two teams of every playoff series that has
    ''' just been decided, so a finished series leaves no pending games. Round and Cgd pick
    ''' which pairings are checked, and PlayoffType picks the bracket shape. A pair whose series
    ''' is still open is left untouched.
    ''' </summary>
    Private Sub WhoPlaysWho(ByVal Round As Int16)
        ' x indexes TeamList during the team scans, y picks a ScheduleList day from 306 to 352,
        ' and z indexes entries inside that day's list. All three are Int16, as are the HT and VT
        ' IDs they are compared against.
        Dim x As Int16
        Dim y As Int16
        Dim z As Int16
        ' HT and VT hold TeamIDs that are later used directly as TeamList indexes. They start at 0
        ' and carry over from one pairing block to the next.
        Dim HT As Int16
        ' VT is only used to match schedule entries. The clinching test reads HT's record alone,
        ' so which team lands in VT changes which games are removed but never whether a series
        ' counts as decided.
        Dim VT As Int16
        ' Each threshold chain below ends with the complement of its previous test, so TempMatchup
        ' is always set to at least 1 for any Round and Cgd. Any PlayoffType other than the five
        ' strings tested later falls through every ElseIf, and nothing is removed.
        Dim TempMatchup As Int16

        ' TempMatchup selects the pairing layout from Cgd thresholds that differ by round.
        ' Round 1 can give 1 to 4, round 2 can give 1 to 3, and later rounds 1 or 2. For example,
        ' Round 1 with Cgd 320 gives 2 (above 317, not above 329), and Round 2 with
        ' Cgd 308 gives 2. Each PlayoffType branch below acts only on the TempMatchup
        ' values it names. Any other value changes nothing.
        If Round = 1 Then
            ' The boundaries are inclusive. In Round 1, Cgd 317 gives 1, 318 gives 2, 335 gives 3
            ' and 342 gives 4, so only Round 1 can ever produce TempMatchup 4.
            If Cgd <= 317 Then TempMatchup = 1 _
            Else If Cgd <= 329 Then TempMatchup = 2 _
            Else If Cgd <= 341 Then TempMatchup = 3 _
            Else If Cgd > 341 Then TempMatchup = 4
        ElseIf Round = 2 Then
            ' In Round 2, Cgd 307 gives 1, 308 and 309 give 2, and 310 or more gives 3.
            ' TempMatchup 2 here covers a window only two values wide.
            If Cgd <= 307 Then TempMatchup = 1 _
            Else If Cgd <= 309 Then TempMatchup = 2 _
            Else If Cgd > 309 Then TempMatchup = 3
        Else
            ' Every Round other than 1 or 2 lands here, including 0 or negative values. Cgd 340
            ' gives 1 and 341 gives 2, so later rounds never reach TempMatchup 3 or 4.
            If Cgd <= 340 Then TempMatchup = 1 _
            Else If Cgd > 340 Then TempMatchup = 2
        End If

        ' "7-7": TempMatchup 1 clears the seed 1 against seed 2 series inside each conference.
        ' TempMatchup 2 clears the series between the two conference survivors.
        If PlayoffType = "7-7" Then
            ' TempMatchup 1 comes from Round 1 with Cgd up to 317, Round 2 with Cgd up to 307, or
            ' any later round with Cgd up to 340. The conference semifinal-style pairs are cleared
            ' only in those cases.
            If TempMatchup = 1 Then

                ' Conference 1 pairing: seed 1 against seed 2. HT and VT are shared by every block
                ' in this Sub, and Dim starts both at 0. If no team matches a seed here, the ID
                ' left by the previous block is used. If several teams match, the last one in
                ' TeamList order wins.
                For x = 1 To League.NumTeams
                    ' The ElseIf keeps the two seed tests exclusive for one team, so a seed 1 team
                    ' never lands in VT. Teams of any other seed or conference leave both IDs as
                    ' they were.
                    If TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).ConferenceID = 1 Then
                        ' The top seed goes to HT, so its wins and losses are the ones the
                        ' clinching test below consults for this pairing.
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).ConferenceID = 1 Then
                        ' The seed 2 team fills VT and is used only to find schedule entries that
                        ' pair it with HT.
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' TeamList is indexed here by the TeamID found above, so this relies on each
                ' team's ID being equal to its position in TeamList. Only HT's record is read. The
                ' series counts as decided when that team has exactly 4 wins or exactly 4 losses:
                ' first to 4, in at most 7 games. Because the test is equality, the cleanup fires
                ' only while the count is exactly 4.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    ' Only the day lists 306 through 352 are searched. An entry for the pair
                    ' stored in any other list is never removed.
                    For y = 306 To 352
                        ' Each day's list is walked from position 1 up to the Count read when this
                        ' inner loop starts. Entries are matched by their Home and Visitor fields,
                        ' not by their position.
                        For z = 1 To ScheduleList(y).Count
                            ' Empty slots in a day's list are skipped before any of their fields
                            ' are read.
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                ' A game between the pair may be listed with either team at home,
                                ' so this test and the ElseIf together match both orientations.
                                ' GameDate must also be above 305 for an entry to be removed.
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    ' A HomeScore of 0 is taken as not yet played. Entries that
                                    ' already carry a home score are kept, so recorded results
                                    ' stay on the schedule.
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ' Removal is by position z in day list y, the same index
                                        ' used to read the entry above. The loops then carry on
                                        ' with the next position.
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    ' This is the reverse orientation, with VT hosting HT. The
                                    ' same unplayed test on HomeScore applies before removal.
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' Same seed 1 against seed 2 check for conference 2. HT and VT are overwritten
                ' only when a team matches.
                For x = 1 To League.NumTeams
                    ' Only ConferenceID values 1 and 2 are handled in this branch. Teams in any
                    ' other conference are never paired here, and their schedule entries are left
                    ' alone.
                    If TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).ConferenceID = 2 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' The conference 2 top seed's record decides here. For example, 4 wins and 1 loss
                ' clears the pair's remaining entries, while 3 wins and 3 losses leaves them all
                ' in place.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    ' The same 306 to 352 window is searched as for conference 1. The two pairings
                    ' are tested independently, so one can be cleared while the other stays open.
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

            ElseIf TempMatchup = 2 Then

                ' HT is whichever of conference 1's seeds 1 and 2 is still alive, and VT is the
                ' same for conference 2. This block therefore clears the series between the two
                ' conference winners. It relies on the losing seed already having StillInPlayoffs
                ' set to False. If both seeds still show as alive, the one later in TeamList is
                ' used.
                For x = 1 To League.NumTeams
                    ' In Visual Basic And binds tighter than Or, so the parenthesised part reads
                    ' as (seed 1 and alive) or (seed 2 and alive), and only that whole result is
                    ' then combined with the conference test. And and Or do not short-circuit, so
                    ' every operand is evaluated.
                    If (TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 1 Then
                        ' HT ends as whichever of conference 1's top two seeds still shows
                        ' StillInPlayoffs. If neither does, HT keeps the ID from the conference 2
                        ' pairing scan that ran before it in this call only when TempMatchup was
                        ' 1, and otherwise keeps its starting 0.
                        HT = TeamList.Item(x).TeamID
                    ElseIf (TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 2 Then
                        ' The conference 2 survivor goes to VT, so the pair formed is the
                        ' cross-conference final under this format.
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' The conference 1 survivor's record decides the final. For example, 2 wins and 4
                ' losses clears the final's entries, while 3 and 3 keeps them.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

            End If

        ElseIf PlayoffType = "7-7-7" Then
            ' "7-7-7": TempMatchup 1 pairs seeds 1–4 and 2–3 inside each conference, where the
            ' paired seeds sum to 5. TempMatchup 2 pairs the surviving 1/4 with the surviving 2/3
            ' inside each conference. TempMatchup 3 pairs the two conference survivors.
            If TempMatchup = 1 Then

                ' TempMatchup 1 for "7-7-7" comes from Round 1 with Cgd up to 317, Round 2 up to
                ' 307, or later rounds up to 340. The first conference 1 pairing puts seed 1 in HT
                ' and seed 4 in VT.
                For x = 1 To League.NumTeams
                    If TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).ConferenceID = 1 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).ConferenceID = 1 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' Seed 1's wins and losses decide the 1–4 series. For example, seed 1 at 4 wins
                ' and 2 losses has its unplayed games with seed 4 removed.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' Second conference 1 pairing: seed 2 against seed 3. IDs from the 1–4 pairing
                ' remain if no team matches.
                For x = 1 To League.NumTeams
                    ' Seed 2 is HT here, so its own record decides the 2–3 series, separately from
                    ' the 1–4 outcome.
                    If TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).ConferenceID = 1 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).ConferenceID = 1 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' Each pairing is tested on its own. With seed 2 at 4 wins and 2 losses, the 2–3
                ' entries are cleared even if the 1–4 series is still open.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' Conference 2 repeats the same two pairings in the same order, first seed 1
                ' against 4, then seed 2 against 3, filtered by ConferenceID 2.
                For x = 1 To League.NumTeams
                    If TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).ConferenceID = 2 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' When decided, each of the four first-round pairings in this branch runs its own
                ' full 306 to 352 scan, so a single call can run up to four scans.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' Conference 2's seed 2 against seed 3 is the last pairing checked in this branch.
                ' Seed 2 supplies the deciding record.
                For x = 1 To League.NumTeams
                    If TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).ConferenceID = 2 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

            ElseIf TempMatchup = 2 Then

                ' TempMatchup 2 for "7-7-7" comes from Round 1 with Cgd 318 to 329, Round 2 with
                ' Cgd 308 or 309, or any later round with Cgd above 340.
                For x = 1 To League.NumTeams
                    ' HT is the alive team from seeds 1 and 4, and VT the alive team from seeds 2
                    ' and 3, both in conference 1. This holds only when each of those earlier
                    ' series has left exactly one team with StillInPlayoffs set.
                    If (TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 1 Then
                        ' The 1–4 survivor goes to HT, so its wins and losses decide this
                        ' conference 1 second-round series.
                        HT = TeamList.Item(x).TeamID
                    ElseIf (TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 1 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' For example, an HT at 4 wins and 3 losses clears its remaining games with the
                ' 2–3 survivor. At 3 wins and 3 losses, the entries stay.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' This is the conference 2 second-round pairing, built the same way from
                ' ConferenceID 2 teams that are still alive. The 1/4 side goes to HT and the 2/3
                ' side to VT.
                For x = 1 To League.NumTeams
                    If (TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 2 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf (TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

            ElseIf TempMatchup = 3 Then

                ' TempMatchup 3 is reached only in Round 1 with Cgd 330 to 341 or Round 2 with Cgd
                ' above 309. Later rounds give at most 2, so the "7-7-7" final is cleared only in
                ' those first two rounds.
                For x = 1 To League.NumTeams
                    ' Any alive seed from 1 to 4 becomes HT in conference 1 and VT in conference
                    ' 2. The pair is the cross-conference final only once each conference has one
                    ' team left alive.
                    If (TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 1 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf (TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' The conference 1 survivor in HT supplies the deciding record for the
                ' cross-conference final.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

            End If

        ElseIf PlayoffType = "7-7-7-7" Then
            ' "7-7-7-7": TempMatchup 1 pairs 1–8, 2–7, 3–6 and 4–5 in each conference, where the
            ' paired seeds sum to 9. TempMatchup 2 pairs the survivor of 1–8 with that of 4–5, and
            ' the survivor of 2–7 with that of 3–6. TempMatchup 3 pairs the survivor of seeds
            ' 1/8/4/5 with that of 2/7/3/6. TempMatchup 4 pairs the two conference survivors.
            If TempMatchup = 1 Then

                ' TempMatchup 1 for "7-7-7-7" comes from Round 1 with Cgd up to 317, Round 2 up to
                ' 307, or later rounds up to 340. The first pairing puts conference 1's seed 1 in
                ' HT and seed 8 in VT.
                For x = 1 To League.NumTeams
                    If TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).ConferenceID = 1 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 8 And TeamList.Item(x).ConferenceID = 1 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' In all eight first-round pairings of this branch, the better seed sits in HT.
                ' Its record is therefore the one tested, for example seed 1 at 4 wins and 1 loss.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' Second first-round pairing in conference 1: seed 2 against seed 7.
                For x = 1 To League.NumTeams
                    ' Seed 2 goes to HT and decides this series. IDs left from the 1–8 pairing
                    ' stay in place if no team matches here.
                    If TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).ConferenceID = 1 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 7 And TeamList.Item(x).ConferenceID = 1 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                For x = 1 To League.NumTeams
                    ' Conference 1's third pairing puts seed 3 in HT against seed 6 in VT. Seed
                    ' 3's record decides it.
                    If TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).ConferenceID = 1 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 6 And TeamList.Item(x).ConferenceID = 1 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                For x = 1 To League.NumTeams
                    ' The last conference 1 pairing puts seed 4 in HT against seed 5 in VT. Its
                    ' survivor later meets the 1–8 survivor under TempMatchup 2.
                    If TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).ConferenceID = 1 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 5 And TeamList.Item(x).ConferenceID = 1 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' Conference 2 begins here. Its four pairings mirror conference 1's in the same
                ' order: 1–8, 2–7, 3–6 and 4–5.
                For x = 1 To League.NumTeams
                    If TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).ConferenceID = 2 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 8 And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' For example, conference 2's seed 1 at 4 wins and 0 losses has every unplayed
                ' entry against seed 8 removed from days 306 to 352.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' Conference 2's seed 2 goes to HT against seed 7 in VT. Seed 2's record decides
                ' the series.
                For x = 1 To League.NumTeams
                    If TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).ConferenceID = 2 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 7 And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' Conference 2's seed 3 goes to HT against seed 6 in VT.
                For x = 1 To League.NumTeams
                    If TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).ConferenceID = 2 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 6 And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' Conference 2's seed 4 goes to HT against seed 5 in VT, the eighth and last
                ' pairing checked for TempMatchup 1.
                For x = 1 To League.NumTeams
                    If TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).ConferenceID = 2 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 5 And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' Each of the eight pairings is tested independently. Some can be cleared in a
                ' call while others remain open.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

            ElseIf TempMatchup = 2 Then

                ' TempMatchup 2 for "7-7-7-7" comes from Round 1 with Cgd 318 to 329, Round 2 with
                ' Cgd 308 or 309, or later rounds with Cgd above 340.
                For x = 1 To League.NumTeams
                    ' HT comes from the 1–8 series and VT from the 4–5 series. Each side relies on
                    ' the loser of its first-round series no longer being marked as in the
                    ' playoffs.
                    If (TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 8 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 1 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf (TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 5 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 1 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' The 1–8 survivor's record in HT decides this series. For example, 4 wins and 3
                ' losses clears its games with the 4–5 survivor.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' The other half of conference 1 puts the 2–7 survivor in HT and the 3–6 survivor
                ' in VT. The HT side's record decides.
                For x = 1 To League.NumTeams
                    If (TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 7 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 1 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf (TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 6 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 1 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' Conference 2's first second-round pairing puts the 1/8 survivor in HT against
                ' the 4/5 survivor in VT.
                For x = 1 To League.NumTeams
                    If (TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 8 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 2 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf (TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 5 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' Conference 2's other pairing puts the 2/7 survivor in HT against the 3/6
                ' survivor in VT, the last one checked for TempMatchup 2.
                For x = 1 To League.NumTeams
                    If (TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 7 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 2 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf (TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 6 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

            ElseIf TempMatchup = 3 Then

                ' TempMatchup 3 here comes only from Round 1 with Cgd 330 to 341 or Round 2 with
                ' Cgd above 309. These are conference finals between the two halves of each
                ' bracket.
                For x = 1 To League.NumTeams
                    ' The seed order inside the parentheses does not matter. Any alive team from
                    ' the 1/8/4/5 half becomes HT, and from the 2/7/3/6 half becomes VT.
                    If (TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 8 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 5 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 1 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf (TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 7 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 6 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 1 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' The 1/8/4/5 survivor's record decides the conference 1 final, for example 4 wins
                ' and 2 losses clears it.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

                ' Conference 2's final is built the same way from ConferenceID 2 teams still
                ' alive, with the 1/8/4/5 side in HT.
                For x = 1 To League.NumTeams
                    If (TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 8 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 5 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 2 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf (TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 7 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 6 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

            ElseIf TempMatchup = 4 Then

                ' TempMatchup 4 comes only from Round 1 with Cgd above 341. The cross-conference
                ' final under "7-7-7-7" is therefore cleared only in a Round 1 call.
                For x = 1 To League.NumTeams
                    ' Every seed from 1 to 8 qualifies, so the pair is the final only once each
                    ' conference has a single team with StillInPlayoffs set. Otherwise the last
                    ' alive team in TeamList order is used on each side.
                    If (TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 5 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 6 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 7 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 8 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 1 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf (TeamList.Item(x).PlayoffSeed = 1 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 2 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 3 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 4 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 5 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 6 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 7 And TeamList.Item(x).StillInPlayoffs Or TeamList.Item(x).PlayoffSeed = 8 And TeamList.Item(x).StillInPlayoffs) And TeamList.Item(x).ConferenceID = 2 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' The conference 1 survivor's wins and losses decide the final. For example, 1 win
                ' and 4 losses clears the remaining entries.
                If TeamList.Item(HT).PlayoffWins = 4 Or TeamList.Item(HT).PlayoffLosses = 4 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If

            End If
        ElseIf PlayoffType = "1-1-3" Then
            ' "1-1-3" acts only when TempMatchup is 3. All other values leave the schedule as it
            ' is.
            If TempMatchup = 3 Then
                ' Both are cleared because the scan below tells the first survivor from the second
                ' by HT still being 0.
                HT = 0
                ' This branch runs only in Round 1 with Cgd 330 to 341 or Round 2 with Cgd above
                ' 309, the only cases that give TempMatchup 3. With just one survivor found, VT
                ' stays 0, and only entries pairing HT with ID 0 would match.
                VT = 0
                ' Only TeamList positions 33 through 48 are scanned. The first team still in the
                ' playoffs becomes HT and every later one overwrites VT, so with more than two
                ' survivors VT is the last one found.
                For x = 33 To 48
                    ' Positions 33 to 48 are the same sixteen positions that the "3-5" range
                    ' formula gives for Round 1 (33 to 40) and Round 2 (41 to 48) together.
                    If TeamList.Item(x).StillInPlayoffs Then
                        If HT = 0 Then
                            HT = TeamList.Item(x).TeamID
                        Else
                            VT = TeamList.Item(x).TeamID
                        End If
                    End If
                Next x
                ' Here the series is decided at exactly 2 wins or 2 losses for HT: first to 2, in
                ' at most 3 games.
                If TeamList.Item(HT).PlayoffWins = 2 Or TeamList.Item(HT).PlayoffLosses = 2 Then
                    ' For example, HT at 1 win and 2 losses clears the pair's unplayed entries,
                    ' while HT at 1 win and 1 loss leaves them.
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If
            End If
        ElseIf PlayoffType = "3-5" Then
            ' "3-5": TempMatchup 1 pairs seeds 1–4 and 2–3 inside one group of eight positions,
            ' each decided at 2 wins or losses. TempMatchup 2 takes the two survivors of that same
            ' group and is decided at 3.
            If TempMatchup = 1 Then
                ' The group of eight positions comes from Round: (Round − 3) × 8 + 49 to (Round −
                ' 2) × 8 + 48, which equals 8 × Round + 25 to 8 × Round + 32. Round 3 scans 49 to
                ' 56, Round 4 scans 57 to 64, and Round 1 scans 33 to 40.
                For x = (Round - 3) * 8 + 49 To (Round - 2) * 8 + 48
                    ' Seeds are matched without a conference test, so the group range above is the
                    ' only thing that separates one group's seeds from another's.
                    If TeamList.Item(x).PlayoffSeed = 1 Then
                        ' The seed 1 team of the group goes to HT, so its record decides the 1–4
                        ' series. For example, Round 3 looks for it among positions 49 to 56.
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 4 Then
                        ' The group's seed 4 team goes to VT and is used only to match schedule
                        ' entries.
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' Decided at exactly 2 wins or 2 losses for HT: first to 2, in at most 3 games.
                If TeamList.Item(HT).PlayoffWins = 2 Or TeamList.Item(HT).PlayoffLosses = 2 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If
                ' Same group, second pairing: seed 2 against seed 3. HT and VT keep the IDs from
                ' the 1–4 pairing unless a team matches here.
                For x = (Round - 3) * 8 + 49 To (Round - 2) * 8 + 48
                    ' Seed 2 is HT here, so its record decides the 2–3 series independently of the
                    ' 1–4 result.
                    If TeamList.Item(x).PlayoffSeed = 2 Then
                        HT = TeamList.Item(x).TeamID
                    ElseIf TeamList.Item(x).PlayoffSeed = 3 Then
                        VT = TeamList.Item(x).TeamID
                    End If
                Next x
                ' For example, seed 2 at 2 wins and 0 losses clears its unplayed games with seed
                ' 3, while 1 win and 1 loss keeps them.
                If TeamList.Item(HT).PlayoffWins = 2 Or TeamList.Item(HT).PlayoffLosses = 2 Then
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If
            ElseIf TempMatchup = 2 Then
                ' HT is cleared so the first survivor in the group lands in HT. VT is not cleared
                ' here and ends up as the last survivor found after HT.
                HT = 0
                ' The scan uses the same group range as TempMatchup 1, so the survivors come from
                ' this Round's eight positions. For example, Round 3 with Cgd 345 gives
                ' TempMatchup 2 and scans positions 49 to 56.
                For x = (Round - 3) * 8 + 49 To (Round - 2) * 8 + 48
                    If TeamList.Item(x).StillInPlayoffs Then
                        If HT = 0 Then
                            HT = TeamList.Item(x).TeamID
                        Else
                            VT = TeamList.Item(x).TeamID
                        End If
                    End If
                Next x
                ' Decided at exactly 3 wins or 3 losses for HT: first to 3, in at most 5 games.
                If TeamList.Item(HT).PlayoffWins = 3 Or TeamList.Item(HT).PlayoffLosses = 3 Then
                    ' For example, HT at 3 wins and 2 losses clears the pair's remaining entries,
                    ' while 2 wins and 2 losses leaves them. "3-5" never acts on TempMatchup 3 or
                    ' 4.
                    For y = 306 To 352
                        For z = 1 To ScheduleList(y).Count
                            If ScheduleList(y).Item(z) IsNot Nothing Then
                                If ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Home = HT And ScheduleList(y).Item(z).Visitor = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                ElseIf ScheduleList(y).Item(z).GameDate > 305 And ScheduleList(y).Item(z).Visitor = HT And ScheduleList(y).Item(z).Home = VT Then
                                    If ScheduleList(y).Item(z).HomeScore = 0 Then
                                        ScheduleList(y).Delete(z)
                                    End If
                                End If
                            End If
                        Next z
                    Next y
                End If
            End If

        End If

    End Sub

End Class
