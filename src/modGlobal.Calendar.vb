' Advances the calendar and turns the day reached into notices stored in per-user save databases.
' AdvanceDate updates every player in the shared PlayerList and ages every suggestion in
' SuggestionList by the step size. It then moves League.GameDate and runs at most one event branch
' for the new date. The branches add rows to the Emails or Calls table of saves\commish.coa and of
' humans' First_Last.coa files, holding one database at a time in MyCOAEndDB1 and EndRst and
' closing and releasing it before the next open. Some branches first call routines such as ResetFA
' or AITrainingCamp, and day 47 recurses with a 56-day step.
Partial Module modGlobal
    ''' <summary>
    ''' Moves the league calendar forward by iDays and applies everything that depends on elapsed
    ''' time, in a fixed order: player potential, injuries and trade limits, then suggestions, then
    ''' the date itself, then the notices for the day landed on, and finally ShowDate. The
    ''' per-player and per-suggestion work runs before the date changes. Every event branch tests
    ''' the new date. Only an exact match on League.GameDate fires an event, so a step that jumps
    ''' over a key day posts nothing for it. For example, advancing 5 days from 104 lands on 109,
    ''' and the 106, 107 and 108 notices are never posted.
    ''' </summary>
    Public Sub AdvanceDate(ByVal iDays As Short)

        'promote endseason function
        Dim ES As New CEndSeason()
        ' iCounter and x are Short. The loops hold only while PlayerList, NonPlayerList and
        ' SuggestionList each have at most 32767 items. A larger count overflows the counter.
        Dim iCounter As Short
        ' Holds whichever save database is open at the moment. Each OpenDatabase in this routine
        ' assigns it, and rows go in through EndRst. Close and ReleaseComObject run before the
        ' variable is assigned again, so this routine never has two save files open at once. After
        ' a release the variable still points at the freed wrapper, so any new use has to come
        ' after the next assignment.
        Dim MyCOAEndDB1 As DAO.Database
        ' Recordset on the Emails table, or on Calls for days 364 and 1, always taken from the
        ' database currently in MyCOAEndDB1. It is closed and released before that database, so no
        ' recordset outlives the connection it came from.
        Dim EndRst As DAO.Recordset
        ' Rebuilt before every OpenDatabase. It names either saves\commish.coa, the commissioner's
        ' file, or saves\First_Last.coa for one human, both under
        ' My.Application.Info.DirectoryPath. Every save file this routine touches therefore sits
        ' in the one saves folder beside the program.
        Dim strFileName As String
        ' Counter for the local day 9 rights loop, which is nested inside the iCounter loop over
        ' NonPlayerList. The inner loop needs its own variable so the outer position is not
        ' overwritten while a GM's file is still open.
        Dim x As Short
        ' sign is a roll from 1 to 100 used only by the injury branches. loss is the percentage of
        ' each rating kept: 100 minus the roll.
        Dim sign As Short
        ' Neither sign nor loss is reset between players. Every branch that reads loss assigns it
        ' first: the 41-to-50 band straight after its roll, and the 51-to-54 band inside its hit
        ' test. A value left over from an earlier player therefore never reaches a rating.
        Dim loss As Short
        'INJURY STUFF
        For iCounter = 1 To PlayerList.Count()

            'advance potential
            PlayerList.Item(iCounter).EnduranceMax = CShort(PlayerList.Item(iCounter).EnduranceMax + Int(Rnd() * 2) + 2)
            ' EnduranceMax rises by 2 or 3 on every call, since Int(Rnd() * 2) is 0 or 1. The gain
            ' does not scale with iDays, so a 56-day jump adds the same as a one-day step. The cap
            ' is applied after the addition: 99 + 3 = 102, which is brought back to 100.
            If PlayerList.Item(iCounter).EnduranceMax > 100 Then
                ' Only the ceiling is enforced, and nothing in this routine lowers EnduranceMax,
                ' so across calls it only rises. Because every call adds at least 2, a player
                ' starting at 0 reaches 100 within 50 calls and then stays there.
                PlayerList.Item(iCounter).EnduranceMax = 100
            End If

            'injury recovery 
            If PlayerList.Item(iCounter).TimeInjured > 0 Then
                ' Only positive timers are counted down, so a player at 0 is not pushed negative
                ' by later steps. With TimeInjured above 0 and a step of 0 or more, this Short
                ' subtraction cannot overflow. A negative value exists only between this line and
                ' the reset to 0 further down.
                PlayerList.Item(iCounter).TimeInjured = CShort(PlayerList.Item(iCounter).TimeInjured - iDays)
                ' The test is <= 0 rather than = 0 because a step can overshoot the remaining
                ' time. For example, 3 days left with iDays = 7 gives -4, and that still counts as
                ' healed.
                If PlayerList.Item(iCounter).TimeInjured <= 0 Then

                    ' InjuryID decides what healing costs. IDs below 41, and 55 itself, heal with
                    ' no penalty. IDs 41 to 50 carry a 2% chance of a permanent rating cut, and 51
                    ' to 54 a 10% chance. IDs above 55 match no branch and keep their InjuryID,
                    ' although the three timers below are still cleared.
                    If PlayerList.Item(iCounter).InjuryID < 41 Or _
                       PlayerList.Item(iCounter).InjuryID = 55 Then
                        ' Clearing InjuryID is what ends the injury in every band that handles
                        ' one. A player who reaches here with InjuryID 0, for example one given a
                        ' timer but no ID, takes this branch because 0 is below 41, so the
                        ' assignment changes nothing.
                        PlayerList.Item(iCounter).InjuryID = 0

                    ElseIf PlayerList.Item(iCounter).InjuryID >= 41 And _
                           PlayerList.Item(iCounter).InjuryID < 51 Then
                        'Chances a player never gets back to the same 
                        sign = CShort(Int(Rnd() * 100) + 1)
                        ' loss is computed before the chance check, so it always holds 100 minus
                        ' the roll. Only rolls of 1 or 2 (a 2% chance) apply it, so a player who
                        ' is hit keeps 99% or 98% of each rating.
                        loss = CShort(100 - sign)
                        ' The threshold controls both how often the cut happens and how deep it
                        ' can be, since loss is 100 minus the same roll. At 2, only cuts to 98% or
                        ' 99% are possible. A threshold of 5 would make the cut more likely and
                        ' would also allow 95%, 96% and 97%.
                        If sign <= 2 Then
                            ' Each rating is read, multiplied by loss / 100 and truncated with
                            ' Int, so the result always rounds down. At 98%, a rating of 80
                            ' becomes Int(78.4) = 78. At 99%, a rating of 1 drops to 0. The index
                            ' passed to each setter must match the index read by its getter, or
                            ' one rating set would be written from the other.
                            PlayerList.Item(iCounter).SetScoring(CShort(Int(PlayerList.Item(iCounter).GetScoring(1) * (loss / 100))), 1)
                            ' Each rating is read and written in its own statement, so no rating's
                            ' new value feeds another, and these lines give the same result in any
                            ' order. At 98%, a rating of 50 becomes Int(49) = 49 and one of 99
                            ' becomes Int(97.02) = 97.
                            PlayerList.Item(iCounter).SetPassing(CShort(Int(PlayerList.Item(iCounter).GetPassing(1) * (loss / 100))), 1)
                            ' loss / 100 uses the / operator, which returns a Double even for
                            ' Short operands, so the factor is 0.98 or 0.99. Integer division with
                            ' the backslash operator would give 0 and wipe every rating to 0.
                            PlayerList.Item(iCounter).SetHandling(CShort(Int(PlayerList.Item(iCounter).GetHandling(1) * (loss / 100))), 1)
                            PlayerList.Item(iCounter).SetOReb(CShort(Int(PlayerList.Item(iCounter).GetOReb(1) * (loss / 100))), 1)
                            PlayerList.Item(iCounter).SetDReb(CShort(Int(PlayerList.Item(iCounter).GetDReb(1) * (loss / 100))), 1)
                            ' At 99%, every rating from 1 to 99 drops by exactly 1, because r
                            ' times 0.99 lies strictly between r - 1 and r for those values. For
                            ' example, a rating of 40 becomes Int(39.6) = 39.
                            PlayerList.Item(iCounter).SetDefender(CShort(Int(PlayerList.Item(iCounter).GetDefender(1) * (loss / 100))), 1)
                            PlayerList.Item(iCounter).SetSteal(CShort(Int(PlayerList.Item(iCounter).GetSteal(1) * (loss / 100))), 1)
                            ' Endurance sits between the two blocks and is scaled once because it
                            ' has no index. It reads no rating, so moving it before or after
                            ' either block would give the same values.
                            PlayerList.Item(iCounter).SetBlock(CShort(Int(PlayerList.Item(iCounter).GetBlock(1) * (loss / 100))), 1)
                            ' Endurance is scaled once by the same factor. EnduranceMax is not
                            ' scaled, so after a loss Endurance sits further below its ceiling.
                            PlayerList.Item(iCounter).Endurance = CShort(Int(PlayerList.Item(iCounter).Endurance * (loss / 100)))
                            ' The index-2 block repeats the same eight ratings as the index-1
                            ' block. A rating added to one list and not the other would escape the
                            ' penalty for that set.
                            PlayerList.Item(iCounter).SetScoring(CShort(Int(PlayerList.Item(iCounter).GetScoring(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetPassing(CShort(Int(PlayerList.Item(iCounter).GetPassing(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetHandling(CShort(Int(PlayerList.Item(iCounter).GetHandling(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetOReb(CShort(Int(PlayerList.Item(iCounter).GetOReb(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetDReb(CShort(Int(PlayerList.Item(iCounter).GetDReb(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetDefender(CShort(Int(PlayerList.Item(iCounter).GetDefender(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetSteal(CShort(Int(PlayerList.Item(iCounter).GetSteal(2) * (loss / 100))), 2)
                            ' Both index sets are cut by the loss from this player's single roll,
                            ' so on one healing the two sets shrink by the same percentage.
                            ' Different ratings can still lose different numbers of points after
                            ' rounding: at 98%, 50 loses 1 and 99 loses 2.
                            PlayerList.Item(iCounter).SetBlock(CShort(Int(PlayerList.Item(iCounter).GetBlock(2) * (loss / 100))), 2)
                        End If
                        ' InjuryID is cleared whether or not the roll hit. The penalty is rolled
                        ' exactly once, on the step that heals the player.
                        PlayerList.Item(iCounter).InjuryID = 0

                    ElseIf PlayerList.Item(iCounter).InjuryID >= 51 And _
                           PlayerList.Item(iCounter).InjuryID < 55 Then
                        'minor chance player loses a progression point
                        sign = CShort(Int(Rnd() * 100) + 1)
                        ' Rolls of 1 to 10 apply the loss here, a 10% chance and five times as
                        ' often as in the 41-to-50 band.
                        If sign <= 10 Then
                            ' In this band the roll also sets the size of the cut, so the loss
                            ' ranges from 1% to 10%. A roll of 10 keeps 90%, so a rating of 80
                            ' becomes 72. A roll of 1 keeps 99%, so 80 becomes Int(79.2) = 79.
                            loss = CShort(100 - sign)
                            ' loss is assigned one line above, inside the hit test, so here it
                            ' always lies between 90 and 99. Each rating keeps at least 90% of its
                            ' value, rounded down.
                            PlayerList.Item(iCounter).SetScoring(CShort(Int(PlayerList.Item(iCounter).GetScoring(1) * (loss / 100))), 1)
                            PlayerList.Item(iCounter).SetPassing(CShort(Int(PlayerList.Item(iCounter).GetPassing(1) * (loss / 100))), 1)
                            PlayerList.Item(iCounter).SetHandling(CShort(Int(PlayerList.Item(iCounter).GetHandling(1) * (loss / 100))), 1)
                            ' At the deepest cut, 90%, an OReb rating of 45 becomes Int(40.5) = 40
                            ' and one of 9 becomes Int(8.1) = 8.
                            PlayerList.Item(iCounter).SetOReb(CShort(Int(PlayerList.Item(iCounter).GetOReb(1) * (loss / 100))), 1)
                            PlayerList.Item(iCounter).SetDReb(CShort(Int(PlayerList.Item(iCounter).GetDReb(1) * (loss / 100))), 1)
                            PlayerList.Item(iCounter).SetDefender(CShort(Int(PlayerList.Item(iCounter).GetDefender(1) * (loss / 100))), 1)
                            PlayerList.Item(iCounter).SetSteal(CShort(Int(PlayerList.Item(iCounter).GetSteal(1) * (loss / 100))), 1)
                            PlayerList.Item(iCounter).SetBlock(CShort(Int(PlayerList.Item(iCounter).GetBlock(1) * (loss / 100))), 1)
                            ' Endurance takes the same factor. A roll of 7 keeps 93%, so an
                            ' Endurance of 60 becomes Int(55.8) = 55, while EnduranceMax is left
                            ' as it was.
                            PlayerList.Item(iCounter).Endurance = CShort(Int(PlayerList.Item(iCounter).Endurance * (loss / 100)))
                            ' The index-2 list and its single loss match the 41-to-50 band. The
                            ' two bands differ only in the hit threshold and in computing loss
                            ' after, rather than before, the hit test.
                            PlayerList.Item(iCounter).SetScoring(CShort(Int(PlayerList.Item(iCounter).GetScoring(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetPassing(CShort(Int(PlayerList.Item(iCounter).GetPassing(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetHandling(CShort(Int(PlayerList.Item(iCounter).GetHandling(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetOReb(CShort(Int(PlayerList.Item(iCounter).GetOReb(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetDReb(CShort(Int(PlayerList.Item(iCounter).GetDReb(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetDefender(CShort(Int(PlayerList.Item(iCounter).GetDefender(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetSteal(CShort(Int(PlayerList.Item(iCounter).GetSteal(2) * (loss / 100))), 2)
                            PlayerList.Item(iCounter).SetBlock(CShort(Int(PlayerList.Item(iCounter).GetBlock(2) * (loss / 100))), 2)
                        End If
                        ' As in the band above, the ID is cleared after the single roll.
                        PlayerList.Item(iCounter).InjuryID = 0

                    End If

                    ' These three are reset for every healed player, including those whose
                    ' InjuryID was left in place. Forcing TimeInjured from a possible negative
                    ' value back to 0 stops the outer > 0 test from firing again.
                    PlayerList.Item(iCounter).TimeInjured = 0
                    ' InjuryLength and DayInjured are cleared together with TimeInjured. Whichever
                    ' band handled him, a healed player keeps no record in these three fields of
                    ' how long or since when he was hurt.
                    PlayerList.Item(iCounter).InjuryLength = 0
                    PlayerList.Item(iCounter).DayInjured = 0
                End If
            End If

            'trade no-trade between teammates
            If PlayerList.Item(iCounter).DaysLeftUntilTradeable > 0 Then
                ' Counted down by iDays only while the value is positive, so it can end negative.
                ' For example, 10 days left minus a 30-day step gives -20, and after that the
                ' value never changes.
                PlayerList.Item(iCounter).DaysLeftUntilTradeable = CShort(PlayerList.Item(iCounter).DaysLeftUntilTradeable - iDays)
                ' Reaching zero clears all three no-trade flags together, whichever was set.
                ' Nothing here tells them apart or clears them one at a time.
                If PlayerList.Item(iCounter).DaysLeftUntilTradeable <= 0 Then
                    ' Flags are cleared only on the step that brings a positive countdown to zero
                    ' or below. A player whose countdown is already 0 or negative is skipped by
                    ' the outer test, so any flag set on him without a new positive countdown
                    ' stays set.
                    PlayerList.Item(iCounter).NinetyDayNoTrade = False
                    PlayerList.Item(iCounter).SixtyDayNoTrade = False
                    PlayerList.Item(iCounter).ThirtyDayNoTrade = False
                End If
            End If
        Next iCounter

        'clean up suggestions so that there are not too many outstanding suggestions
        For iCounter = 1 To SuggestionList.Count()
            ' TimeExpired counts up by iDays and is compared with Length for exact equality, so a
            ' suggestion reaches ApplySuggestion only when a step lands exactly on Length. With Length 10 and
            ' TimeExpired 8, a 2-day step reaches it. A 3-day step goes to 11, and from then on it
            ' never matches again.
            SuggestionList.Item(iCounter).TimeExpired = CShort(SuggestionList.Item(iCounter).TimeExpired + iDays)
            ' A suggestion whose TimeExpired already exceeds Length never reaches ApplySuggestion.
            ' Neither does one with Length 0, since a positive step moves TimeExpired past 0
            ' first. A step of 0 leaves TimeExpired unchanged, so a suggestion sitting exactly on
            ' Length is applied again. The Short sum keeps growing while a suggestion stays in the
            ' list, and it raises an overflow once it would pass 32767.
            If SuggestionList.Item(iCounter).TimeExpired = SuggestionList.Item(iCounter).Length Then
                ' ApplySuggestion receives the suggestion's position in SuggestionList, not an ID. The loop's
                ' upper bound is read once, when the loop starts.
                ApplySuggestion(iCounter)
            End If
        Next iCounter

        ' The date moves after the per-player and suggestion work and before any event check. The
        ' events below therefore fire for the day being entered, not the day being left.
        League.GameDate = CShort(League.GameDate + iDays)

        ' Any date past 365 is set to 1, so the overshoot is thrown away rather than carried over.
        ' For example, 364 + 3 = 367 becomes 1, not 2. Crossing the end of the cycle always lands
        ' on day 1, so day 1's owner meetings fire. Any key day that was stepped over (such as
        ' 365) is skipped, and days 2 onward are reached only by later steps.
        If League.GameDate > 365 Then
            ' Day 365 itself is kept. A one-day step from 364 lands on 365, and the next one-day
            ' step gives 366, which becomes 1, so both days fire in turn. There is no wrap at the
            ' low end: a step of -3 from day 2 gives -1, which matches no event.
            League.GameDate = 1
        End If
        '***************************************************
        'GAME EVENTS
        '***************************************************
        If League.GameDate = 107 Then
            'player select process for d-league day
            strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
            ' The same DAO engine option is set to 15000 before every OpenDatabase in this
            ' routine. Each file opened here gets the same setting whichever branch runs. Keep
            ' this call ahead of any new open added below.
            DAODBEngine_definst.SetOption(62, 15000)
            ' The second argument True opens the database file exclusively and the third argument
            ' False opens it for writing, so the open fails if anything else holds commish.coa.
            ' This routine has no error handling. A failure here, or at any later open, propagates
            ' to the caller after the player updates and the new GameDate have already been
            ' stored, and notices already written to earlier files in the same step stay written.
            MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
            ' Each notice is one new row in the Emails table of the file just opened. Commissioner
            ' copies use UserID 0. Per-manager copies carry the manager's NonPlayerID in UserID.
            EndRst = MyCOAEndDB1.OpenRecordset("Emails")
            ' AddNew opens an empty row buffer. Each field set before Update goes into it, and a
            ' column left unassigned takes its default in the file.
            EndRst.AddNew()
            ' Commissioner rows carry a fixed sender string, while most manager rows use "League
            ' Commissioner", so From as well as UserID tells the two kinds of row apart.
            EndRst.Fields("From").Value = "DDS:PB2 Developer"
            EndRst.Fields("Subject").Value = "Assigning Players"
            ' GetSaveName(1) supplies the league name inside the text. Notices about the league of
            ' teams 1 to 32, such as the pro draft and lottery, use index 1, while the d-league
            ' draft notices on day 108 use index 2.
            EndRst.Fields("Message").Value = "Please allow your " & League.GetSaveName(1) & _
                                                " GMs the opportunity to email you with any instructions for a" & _
                                                "ssigning players to the development league before advancing " & _
                                                "to the next day so that they can properly assign players to " & _
                                                "the d-league before the d-league teams fill out their rosters."
            ' Day is written as a literal equal to the date this branch tests, not read from
            ' League.GameDate. If a branch's day number is changed, each Day literal inside it has
            ' to change too, or its rows will carry the old day.
            EndRst.Fields("Day").Value = 107
            EndRst.Fields("UserID").Value = 0
            EndRst.Fields("ActionNeeded").Value = 0
            EndRst.Fields("ActionTaken").Value = 0
            EndRst.Fields("Read").Value = 0
            ' Player 0 and TeamID 0 tie the row to no player and no team. Among the rows this
            ' routine writes, only the rights-held rows put a PlayerID in Player.
            EndRst.Fields("Player").Value = 0
            EndRst.Fields("TeamID").Value = 0
            ' The commissioner copy and each manager copy of this notice share the same Type
            ' string, here "dlassignnotify".
            EndRst.Fields("Type").Value = "dlassignnotify"
            ' The row reaches the file only when Update returns. In DAO, closing a recordset with
            ' an AddNew still pending discards that new row.
            EndRst.Update()
            ' Close runs before ReleaseComObject, because after the release there would be no
            ' usable wrapper left to call Close on.
            EndRst.Close()
            ' The recordset is closed and released before its database. ReleaseComObject drops the
            ' runtime wrapper's reference, so the COM object is freed at once rather than at some
            ' later garbage collection.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
            ' Closing the database ends the exclusive hold on the file. Branches that open
            ' commish.coa more than once in one call, such as the multiplayer day 9 branch, depend
            ' on each open being closed first.
            MyCOAEndDB1.Close()
            ' The database is released last. The same two variables are reused for the next file,
            ' so each open below starts after the previous pair is closed and released.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

            ' Day 107, d-league assignment. The commissioner copy above is always written. Then
            ' every human's file is opened, but only GMs of teams 1 to 32 receive the notice.
            For iCounter = 1 To NonPlayerList.Count()
                ' Non-players with IsHuman False are skipped before any path is built, so only
                ' humans need a .coa file in the saves folder.
                If NonPlayerList.Item(iCounter).IsHuman Then
                    ' A human's save file is found by name alone: saves\First_Last.coa under the
                    ' program folder. Two humans with the same first and last names map to one
                    ' file. A name change without a matching file rename makes the open fail.
                    strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                    NonPlayerList.Item(iCounter).GetLastName & ".coa"
                    DAODBEngine_definst.SetOption(62, 15000)
                    ' The file is opened before the GM and team checks. Every human in
                    ' NonPlayerList therefore needs a .coa file that opens, even one who gets no
                    ' notice on this day. A file that cannot be opened stops the whole step.
                    MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                    EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                    ' TeamID 0 is the value the day 365 job notice looks for, so > 0 keeps humans
                    ' without a team out. 1 to 32 is the range that gets the pro-league notices
                    ' throughout this routine.
                    If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32 Then
                        ' The sound plays only when email sounds are on and the recipient is
                        ' UserLoaded. It plays before AddNew, so it is heard even if the write
                        ' that follows fails.
                        If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                            ' UserLoaded is compared with each recipient's NonPlayerID. The sound
                            ' therefore plays only for rows written to the user whose ID equals
                            ' UserLoaded, not once for every manager written to.
                            PlayNonLoopSound(True, "\audio\interface\email.wav")
                        End If
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = "League Commissioner"
                        ' Manager copies use a different subject from the commissioner row's
                        ' "Assigning Players", so the two rows are matched by Type and Day rather
                        ' than by subject.
                        EndRst.Fields("Subject").Value = "Assigning Players To D-League"
                        ' The two texts differ only in the closing instruction: in a multiplayer
                        ' league the manager emails the commissioner, and in a local league he
                        ' clicks advance day.
                        If League.IsMPLeague Then
                            ' IsMPLeague is read again for each manager, but nothing in this loop
                            ' assigns it, so every manager in one call gets the same one of these
                            ' two texts.
                            EndRst.Fields("Message").Value = "It is almost time to begin the season but before th" & _
                                                            "e d-league teams fill their roster you may want to tak" & _
                                                            "e advantage of the opportunity to send up to two of yo" & _
                                                            "ur first or second year players to your d-league affil" & _
                                                            "iate." & vbCrLf & vbCrLf & _
                                                            "You can send players to or recall them fro" & _
                                                            "m your affiliate at any point during the season so lon" & _
                                                            "g as they have a roster space for your player. In orde" & _
                                                            "r for assignments to be processed you must email your " & _
                                                            "commissioner the players you wish to assign."
                        Else
                            EndRst.Fields("Message").Value = "It is almost time to begin the season but before th" & _
                                                            "e d-league teams fill their roster you may want to tak" & _
                                                            "e advantage of the opportunity to send up to two of yo" & _
                                                            "ur first or second year players to your d-league affil" & _
                                                            "iate." & vbCrLf & vbCrLf & _
                                                            "You can send players to or recall them fro" & _
                                                            "m your affiliate at any point during the season so lon" & _
                                                            "g as they have a roster space for your player. When yo" & _
                                                            "u are finished click the advance day button to move to" & _
                                                            " the next day."
                        End If
                        EndRst.Fields("Day").Value = 107
                        ' ActionNeeded, ActionTaken and Read start at 0 on every notice except the
                        ' rookie-class, scheduling and rights-held ones, which set ActionNeeded to
                        ' 1.
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("ActionNeeded").Value = 0
                        EndRst.Fields("ActionTaken").Value = 0
                        EndRst.Fields("Read").Value = 0
                        EndRst.Fields("Player").Value = 0
                        ' The manager's TeamID at posting time is copied into the row, so the
                        ' stored row keeps that team even if the manager's team changes
                        ' afterwards.
                        EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                        EndRst.Fields("Type").Value = "dlassignnotify"
                        ' Managers who fail the checks get no AddNew, so no row is ever pending
                        ' when the shared Close below runs.
                        EndRst.Update()
                    End If
                    ' The recordset and database are closed and released whether or not a row was
                    ' added, because the file was opened before the checks.
                    EndRst.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                    MyCOAEndDB1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                End If
            Next iCounter

        ElseIf League.GameDate = 108 Then
            ' ResetFA runs before the day 108 notices are written, in both league modes.
            ResetFA()

            ' In a multiplayer league the commissioner gets the d-league draft notice. Only GMs of
            ' teams 33 to 48 get a copy, with no sound. No other human gets a notice on this day.
            If League.IsMPLeague Then 'start the draft for the mp game
                ' The multiplayer commissioner row comes first, so a failure to open commish.coa
                ' stops the step before any manager file is opened.
                strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
                DAODBEngine_definst.SetOption(62, 15000)
                MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                EndRst.AddNew()
                EndRst.Fields("From").Value = "DDS:PB2 Developer"
                ' Subject is SeasonID, a space, the name from GetSaveName(2) and " Draft". Season
                ' 5 gives "5 " followed by that name and " Draft". Each manager copy builds the
                ' same string on one line.
                EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " " & _
                                                 League.GetSaveName(2) & " Draft"
                EndRst.Fields("Message").Value = "It is now time for the d-league draft - pleas" & _
                                                    "e click the 'dleague draft' button to begin the draft and" & _
                                                    " to enter the picks from your GMs."
                EndRst.Fields("Day").Value = 108
                EndRst.Fields("UserID").Value = 0
                EndRst.Fields("ActionNeeded").Value = 0
                EndRst.Fields("ActionTaken").Value = 0
                EndRst.Fields("Read").Value = 0
                EndRst.Fields("Player").Value = 0
                EndRst.Fields("TeamID").Value = 0
                EndRst.Fields("Type").Value = "draftnotify"
                EndRst.Update()
                EndRst.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                MyCOAEndDB1.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

                For iCounter = 1 To NonPlayerList.Count()
                    If NonPlayerList.Item(iCounter).IsHuman Then
                        ' The path is built straight from the first and last names. A name
                        ' containing a character Windows does not allow in file names makes the
                        ' OpenDatabase below fail and stops the step.
                        strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                        NonPlayerList.Item(iCounter).GetLastName & ".coa"
                        DAODBEngine_definst.SetOption(62, 15000)
                        MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                        EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                        ' Teams 33 to 48 are the range that receives the d-league draft notice on
                        ' both paths. These subjects use GetSaveName(2), where the pro notices use
                        ' GetSaveName(1).
                        If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID >= 33 And NonPlayerList.Item(iCounter).TeamID <= 48 Then
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " " & League.GetSaveName(2) & " Draft"
                            EndRst.Fields("Message").Value = "The league is now ready for the d-league draft" & _
                                                                ". You will need to contact your commissioner for inst" & _
                                                                "ructions on drafting players."
                            EndRst.Fields("Day").Value = 108
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            ' TeamID records the manager's d-league team, one of 33 to 48, the
                            ' only values that pass the test above.
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            EndRst.Fields("Type").Value = "draftnotify"
                            EndRst.Update()
                        End If
                        EndRst.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                        MyCOAEndDB1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                    End If
                Next iCounter
            Else

                ' On the local path every human gets a day 108 notice. GMs of teams 33 to 48 are
                ' told to run the draft. Every other human, GM or not, gets the notice in the Else
                ' branch.
                For iCounter = 1 To NonPlayerList.Count()
                    ' On the local path no commissioner row is written on day 108. Every notice
                    ' goes into a human's own file.
                    If NonPlayerList.Item(iCounter).IsHuman Then
                        strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                        NonPlayerList.Item(iCounter).GetLastName & ".coa"
                        DAODBEngine_definst.SetOption(62, 15000)
                        MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                        EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                        ' This is the same 33-to-48 GM test as in the multiplayer loop, but here
                        ' failing it only selects the second text. Every human still gets a day
                        ' 108 row.
                        If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID >= 33 And NonPlayerList.Item(iCounter).TeamID <= 48 Then
                            If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                                PlayNonLoopSound(True, "\audio\interface\email.wav")
                            End If
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " " & League.GetSaveName(2) & " Draft"
                            ' The GM text warns that a started draft cannot be stopped. The text
                            ' for everyone else says the day cannot be advanced without running
                            ' the draft and offers a fast-forward.
                            EndRst.Fields("Message").Value = "Today is the day of the d-league draft. Cli" & _
                                                                "ck the 'dleague draft' button to begin!" & vbCrLf & vbCrLf & _
                                                                "J" & _
                                                                "ust a note - once the draft is started it canno" & _
                                                                "t be stopped so be sure you're ready to run the" & _
                                                                " draft before advancing."
                            EndRst.Fields("Day").Value = 108
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = 0
                            EndRst.Fields("Type").Value = "draftnotify"
                            EndRst.Update()
                        Else
                            ' The Else branch has no IsGM or team check, so coaches and humans
                            ' without a team land here too.
                            If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                                PlayNonLoopSound(True, "\audio\interface\email.wav")
                            End If
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " " & League.GetSaveName(2) & " Draft"
                            EndRst.Fields("Message").Value = "Today is the d-league draft. Click the 'dleag" & _
                                                                "ue draft' button proceed." & vbCrLf & vbCrLf & _
                                                                "Just a note - this" & _
                                                                " is the only activity for today and you cannot advanc" & _
                                                                "e the day without running the draft. There will be an" & _
                                                                " option to fast forward through the draft on the draft" & _
                                                                " screen if you wish."
                            EndRst.Fields("Day").Value = 108
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            EndRst.Fields("Type").Value = "draftnotify"
                            EndRst.Update()
                        End If
                        EndRst.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                        MyCOAEndDB1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                    End If
                Next iCounter
            End If

        ElseIf League.GameDate = 133 Then 'end of season options
            ' "none", the empty string and a single space all count as no college link. Any other
            ' value, including two spaces, takes the integration branch below.
            If League.GetDDSCBPath = "none" Or League.GetDDSCBPath = "" Or League.GetDDSCBPath = " " Then
                ' The rookie class notice goes to the commissioner in both league modes. Only the
                ' manager copies depend on the mode.
                strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
                DAODBEngine_definst.SetOption(62, 15000)
                MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                EndRst.AddNew()
                EndRst.Fields("From").Value = "DDS:PB2 Developer"
                ' The rookie class is drafted next season, so the subject uses SeasonID + 1. For
                ' example, SeasonID 5 gives "6 Rookie Class".
                EndRst.Fields("Subject").Value = CStr(League.SeasonID + 1) & " Rookie Class"
                EndRst.Fields("Message").Value = "Before proceeding we will need to setup the ro" & _
                                                    "okie class to be drafted next season. Click 'default' to " & _
                                                    "have the game generate the rookie class or you can place " & _
                                                    "a database file in your league folder titled DraftPool.r" & _
                                                    "kf and click the 'import' button."
                EndRst.Fields("Day").Value = 133
                EndRst.Fields("UserID").Value = 0
                ' ActionNeeded is 1 because the commissioner must choose 'default' or 'import'
                ' before the class exists.
                EndRst.Fields("ActionNeeded").Value = 1
                EndRst.Fields("ActionTaken").Value = 0
                EndRst.Fields("Read").Value = 0
                EndRst.Fields("Player").Value = 0
                EndRst.Fields("TeamID").Value = 0
                ' This Type marks the row for the choice between 'default' and 'import' that the
                ' Message describes.
                EndRst.Fields("Type").Value = "rookies"
                EndRst.Update()
                EndRst.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                MyCOAEndDB1.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

                ' Managers get a copy only in a local league, and then every human gets one, with
                ' no GM or team filter.
                If Not League.IsMPLeague Then
                    ' Every copy here also sets ActionNeeded to 1, so each human in a local
                    ' league, whatever his role, receives a row marked as needing action.
                    For iCounter = 1 To NonPlayerList.Count()
                        If NonPlayerList.Item(iCounter).IsHuman Then
                            strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                            NonPlayerList.Item(iCounter).GetLastName & ".coa"
                            DAODBEngine_definst.SetOption(62, 15000)
                            MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                            EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                            If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                                PlayNonLoopSound(True, "\audio\interface\email.wav")
                            End If
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = CStr(League.SeasonID + 1) & " Rookie Class"
                            ' The manager text stops after the file name and leaves out the
                            ' 'import' button sentence that ends the commissioner text.
                            EndRst.Fields("Message").Value = "Before proceeding we will need to setup the ro" & _
                                                                "okie class to be drafted next season. Click 'default' to " & _
                                                                "have the game generate the rookie class or you can place " & _
                                                                "a database file in your league folder titled DraftPool.r" & _
                                                                "kf"
                            EndRst.Fields("Day").Value = 133
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 1
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            ' TeamID is the manager's own and may be 0, since no team test filters
                            ' this loop.
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            EndRst.Fields("Type").Value = "rookies"
                            EndRst.Update()
                            EndRst.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                            MyCOAEndDB1.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                        End If
                    Next iCounter
                End If
            Else
                ' The integration path has the same shape as the plain one, but Type is
                ' "ddscbrookies" instead of "rookies", so the two setups differ by Type.
                strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
                DAODBEngine_definst.SetOption(62, 15000)
                MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                EndRst.AddNew()
                EndRst.Fields("From").Value = "DDS:PB2 Developer"
                EndRst.Fields("Subject").Value = CStr(League.SeasonID + 1) & " Rookie Class"
                EndRst.Fields("Message").Value = "Before proceeding we will need to setup the ro" & _
                                                    "okie class to be drafted next season. You have chosen to integrate your l" & _
                                                    "eague with Draft Day Sports: College Basketball. The game will automatica" & _
                                                    "lly update potential draftees from your DDS:CB league file starting when " & _
                                                    "you click the 'continue' button. During the season the draftees will autom" & _
                                                    "atically be pulled from your latest DDS:CB file with the final data pull h" & _
                                                    "appening when you end your current DDS:PB season. Be sure that you continu" & _
                                                    "e to simulate your league in DDS:CB alongside this one and be sure that yo" & _
                                                    "u have advanced past the 'end season' option in your DDS:CB game and then " & _
                                                    "choose the 'end season' option in your DDS:PB league. At that time the fina" & _
                                                    "l rookie pool will be set complete with foreign players added at that time."
                EndRst.Fields("Day").Value = 133
                EndRst.Fields("UserID").Value = 0
                ' ActionNeeded is 1 on this path too. Here the Message points to a 'continue'
                ' button rather than to 'default' or 'import'.
                EndRst.Fields("ActionNeeded").Value = 1
                EndRst.Fields("ActionTaken").Value = 0
                EndRst.Fields("Read").Value = 0
                EndRst.Fields("Player").Value = 0
                EndRst.Fields("TeamID").Value = 0
                'ddscbrookies
                EndRst.Fields("Type").Value = "ddscbrookies"
                EndRst.Update()
                EndRst.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                MyCOAEndDB1.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

                ' As on the plain path, managers get copies only in a local league, every human
                ' included.
                If Not League.IsMPLeague Then
                    For iCounter = 1 To NonPlayerList.Count()
                        If NonPlayerList.Item(iCounter).IsHuman Then
                            strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                            NonPlayerList.Item(iCounter).GetLastName & ".coa"
                            DAODBEngine_definst.SetOption(62, 15000)
                            MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                            EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                            If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                                PlayNonLoopSound(True, "\audio\interface\email.wav")
                            End If
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = CStr(League.SeasonID + 1) & " Rookie Class"
                            EndRst.Fields("Message").Value = "Before proceeding we will need to setup the ro" & _
                                                                "okie class to be drafted next season. You have chosen to integrate your l" & _
                                                                "eague with Draft Day Sports: College Basketball. The game will automatica" & _
                                                                "lly update potential draftees from your DDS:CB league file starting when " & _
                                                                "you click the 'continue' button. During the season the draftees will autom" & _
                                                                "atically be pulled from your latest DDS:CB file with the final data pull h" & _
                                                                "appening when you end your current DDS:PB season. Be sure that you continu" & _
                                                                "e to simulate your league in DDS:CB alongside this one and be sure that yo" & _
                                                                "u have advanced past the 'end season' option in your DDS:CB game and then " & _
                                                                "choose the 'end season' option in your DDS:PB league. At that time the fina" & _
                                                                "l rookie pool will be set complete with foreign players added at that time."
                            EndRst.Fields("Day").Value = 133
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 1
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            'ddscbrookies
                            EndRst.Fields("Type").Value = "ddscbrookies"
                            EndRst.Update()
                            EndRst.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                            MyCOAEndDB1.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                        End If
                    Next iCounter
                End If
            End If

        ElseIf League.GameDate = 353 Then 'lottery notify
            ' Day 353, lottery. A multiplayer league notifies only the commissioner, and no
            ' manager file is opened.
            If League.IsMPLeague Then 'start the lottery for the mp game
                strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
                DAODBEngine_definst.SetOption(62, 15000)
                MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                EndRst.AddNew()
                EndRst.Fields("From").Value = "DDS:PB2 Developer"
                ' Subject joins SeasonID, the name from GetSaveName(1) and " Lottery". The local
                ' rows below build the same subject.
                EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " " & _
                                                 League.GetSaveName(1) & " Lottery"
                EndRst.Fields("Message").Value = "It is now time for the lottery - please click " & _
                                                    "the 'start lottery' button to begin the draft lottery."
                EndRst.Fields("Day").Value = 353
                EndRst.Fields("UserID").Value = 0
                EndRst.Fields("ActionNeeded").Value = 0
                EndRst.Fields("ActionTaken").Value = 0
                EndRst.Fields("Read").Value = 0
                EndRst.Fields("Player").Value = 0
                EndRst.Fields("TeamID").Value = 0
                EndRst.Fields("Type").Value = "lotterynotify"
                EndRst.Update()
                EndRst.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                MyCOAEndDB1.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
            Else

                ' On the local path every human gets a lottery notice, so every human's file is
                ' opened.
                For iCounter = 1 To NonPlayerList.Count()
                    If NonPlayerList.Item(iCounter).IsHuman Then
                        strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                        NonPlayerList.Item(iCounter).GetLastName & ".coa"
                        DAODBEngine_definst.SetOption(62, 15000)
                        MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                        EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                        ' There is no IsGM test here, so coaches of teams 1 to 32 also get the
                        ' "start lottery" text. Every other human, including those with TeamID 0,
                        ' falls into the Else branch.
                        If NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32 Then
                            If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                                PlayNonLoopSound(True, "\audio\interface\email.wav")
                            End If
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " " & League.GetSaveName(1) & " Lottery"
                            EndRst.Fields("Message").Value = "It is now time for the draft lottery. Click " & _
                                                                "the 'start lottery' button to watch the proceedings!"
                            EndRst.Fields("Day").Value = 353
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            EndRst.Fields("Type").Value = "lotterynotify"
                            EndRst.Update()
                        Else
                            ' Humans outside teams 1 to 32 still get a notice, since the message
                            ' says the lottery step must be run even when their league has no
                            ' lottery.
                            If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                                PlayNonLoopSound(True, "\audio\interface\email.wav")
                            End If
                            ' Both local groups' rows share Subject, Day and Type. Only Message
                            ' tells the team-1-to-32 row from this one.
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " " & League.GetSaveName(1) & " Lottery"
                            EndRst.Fields("Message").Value = "Today is the draft lottery and even though t" & _
                                                                "here is no lottery for your league you still need to r" & _
                                                                "un this process. Click the 'start lottery' button to p" & _
                                                                "roceed."
                            EndRst.Fields("Day").Value = 353
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            EndRst.Fields("Type").Value = "lotterynotify"
                            EndRst.Update()
                        End If
                        ' Both branches above add exactly one row, so on the local day 353 path
                        ' every human's file gains a lottery row before it is closed.
                        EndRst.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                        MyCOAEndDB1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                    End If
                Next iCounter
            End If

        ElseIf League.GameDate = 363 Then
            'awards notify
            If League.IsMPLeague Then
                ' The multiplayer awards notice goes only to the commissioner, and no manager file
                ' is opened on day 363 in that mode.
                strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
                DAODBEngine_definst.SetOption(62, 15000)
                MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                EndRst.AddNew()
                EndRst.Fields("From").Value = "DDS:PB2 Developer"
                ' Awards subjects hold only SeasonID and " Awards", with no league name. Season 5
                ' gives "5 Awards".
                EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " Awards"
                EndRst.Fields("Message").Value = "It is time to present the awards for this seaso" & _
                                                    "n. Please click the 'view awards' button to proceed."
                EndRst.Fields("Day").Value = 363
                EndRst.Fields("UserID").Value = 0
                EndRst.Fields("ActionNeeded").Value = 0
                EndRst.Fields("ActionTaken").Value = 0
                EndRst.Fields("Read").Value = 0
                EndRst.Fields("Player").Value = 0
                EndRst.Fields("TeamID").Value = 0
                EndRst.Fields("Type").Value = "awardsnotify"
                EndRst.Update()
                EndRst.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                MyCOAEndDB1.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
            Else

                ' Day 363, awards. In a local league only human GMs get the notice.
                For iCounter = 1 To NonPlayerList.Count()
                    If NonPlayerList.Item(iCounter).IsHuman Then
                        strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                        NonPlayerList.Item(iCounter).GetLastName & ".coa"
                        DAODBEngine_definst.SetOption(62, 15000)
                        MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                        EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                        ' There is no team range here, unlike most local notices, so a human GM
                        ' with any TeamID, including 0, gets it.
                        If NonPlayerList.Item(iCounter).IsGM Then
                            If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                                PlayNonLoopSound(True, "\audio\interface\email.wav")
                            End If
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " Awards"
                            EndRst.Fields("Message").Value = "It is time to present the awards for this sea" & _
                                                                "son. Please click the 'view awards' button to proceed."
                            EndRst.Fields("Day").Value = 363
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            EndRst.Fields("Type").Value = "awardsnotify"
                            EndRst.Update()
                        End If
                        EndRst.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                        MyCOAEndDB1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                    End If
                Next iCounter
            End If

        ElseIf League.GameDate = 364 Then
            'end of season wrap-up meeting
            ES.Initialize()
            ' Day 364 posts a phone call, not an email. ES.Initialize has already run before any
            ' file is opened. The Calls table has its own columns: From is a number and Taken is a
            ' Boolean. Calls go to every human GM in both league modes.
            For iCounter = 1 To NonPlayerList.Count()
                If NonPlayerList.Item(iCounter).IsHuman Then
                    strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                    NonPlayerList.Item(iCounter).GetLastName & ".coa"
                    DAODBEngine_definst.SetOption(62, 15000)
                    MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                    ' Calls is opened for every human, GM or not. Each human's file therefore
                    ' needs a Calls table as well as Emails, or the step stops here on days 364
                    ' and 1.
                    EndRst = MyCOAEndDB1.OpenRecordset("Calls")
                    If NonPlayerList.Item(iCounter).IsGM Then
                        EndRst.AddNew()
                        ' From is 0 and Subject holds a short key string rather than a sentence.
                        ' Taken False leaves the call open.
                        EndRst.Fields("From").Value = 0
                        EndRst.Fields("Subject").Value = "ownerendmeeting"
                        EndRst.Fields("Day").Value = 364
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("Taken").Value = False
                        ' Calls rows set only From, Subject, Day, UserID and Taken. The key in
                        ' Subject is what sets this end-of-season call apart from the day 1 call.
                        EndRst.Update()
                    End If
                    EndRst.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                    MyCOAEndDB1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                End If
            Next iCounter

        ElseIf League.GameDate = 365 Then
            'gm job notify
            For iCounter = 1 To NonPlayerList.Count()
                ' Day 365: only humans with TeamID 0 get the job notice, and only in a local
                ' league. The multiplayer test sits in the loop condition, so in a multiplayer
                ' league no file is opened at all on this day.
                If NonPlayerList.Item(iCounter).IsHuman And NonPlayerList.Item(iCounter).TeamID = 0 And _
                        Not League.IsMPLeague Then
                    ' In a multiplayer league this test fails for everyone, so the loop walks
                    ' NonPlayerList and opens nothing.
                    strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                    NonPlayerList.Item(iCounter).GetLastName & ".coa"
                    DAODBEngine_definst.SetOption(62, 15000)
                    MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                    EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                    If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                        PlayNonLoopSound(True, "\audio\interface\email.wav")
                    End If
                    EndRst.AddNew()
                    EndRst.Fields("From").Value = "League Commissioner"
                    EndRst.Fields("Subject").Value = "General Manager Jobs"
                    EndRst.Fields("Message").Value = "Before moving onto the next season if you want" & _
                                                    " to get a job as a general manager for a team you sho" & _
                                                    "uld use the phone to call teams with an opening at tha" & _
                                                    "t position before clicking the advance button. Once you" & _
                                                    " click that button teams will fill their GM vacancies. " & _
                                                    "You could also wait until the coach hiring period and " & _
                                                    "call around to see if any team is interested in hiring" & _
                                                    " you as its head coach."
                    EndRst.Fields("Day").Value = 365
                    EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                    EndRst.Fields("ActionNeeded").Value = 0
                    EndRst.Fields("ActionTaken").Value = 0
                    EndRst.Fields("Read").Value = 0
                    EndRst.Fields("Player").Value = 0
                    EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                    ' Only humans with TeamID 0 reach this row, so TeamID in every job notice is
                    ' 0.
                    EndRst.Fields("Type").Value = "gmjobnotify"
                    EndRst.Update()
                    EndRst.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                    MyCOAEndDB1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                End If
            Next iCounter

            'new season events
        ElseIf League.GameDate = 1 Then
            'owner persona meeting
            For iCounter = 1 To NonPlayerList.Count()
                ' Day 1: an owner meeting call for every human GM with TeamID > 0, in both modes.
                ' There is no upper range, so GMs of every team get it.
                If NonPlayerList.Item(iCounter).IsHuman Then
                    strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                    NonPlayerList.Item(iCounter).GetLastName & ".coa"
                    DAODBEngine_definst.SetOption(62, 15000)
                    MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                    EndRst = MyCOAEndDB1.OpenRecordset("Calls")
                    ' TeamID > 0 keeps out GMs without a team, the group the day 365 job notice
                    ' was aimed at.
                    If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID > 0 Then
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = 0
                        ' The day 1 key is "ownermeeting" and the day 364 key is
                        ' "ownerendmeeting". Both calls start with Taken False.
                        EndRst.Fields("Subject").Value = "ownermeeting"
                        EndRst.Fields("Day").Value = 1
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("Taken").Value = False
                        EndRst.Update()
                    End If
                    EndRst.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                    MyCOAEndDB1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                End If
            Next iCounter

            'coach hiring email
        ElseIf League.GameDate = 2 Then
            ' Day 2 opens coach hiring for teams 1 to 32, and day 6 opens it for teams 33 to 120.
            ' The commissioner text describes four days, then three, which matches days 2 to 5 and
            ' days 6 to 8.
            If League.IsMPLeague Then
                ' In a multiplayer league this single commissioner row covers both hiring windows.
                ' Day 6 writes no commissioner row in either mode.
                strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
                DAODBEngine_definst.SetOption(62, 15000)
                MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                EndRst.AddNew()
                EndRst.Fields("From").Value = "DDS:PB Developer"
                EndRst.Fields("Subject").Value = "Coach Hiring Stage"
                EndRst.Fields("Message").Value = "Today begins the period to fill team coaching s" & _
                                                    "taffs. This period will go over seven days and is brok" & _
                                                    "en up into two sections. The first four days are for t" & _
                                                    "he professional league to hire coaches and the last th" & _
                                                    "ree are for other leagues. To process offers click the" & _
                                                    " advance day button."
                EndRst.Fields("Day").Value = 2
                EndRst.Fields("UserID").Value = 0
                EndRst.Fields("ActionNeeded").Value = 0
                EndRst.Fields("ActionTaken").Value = 0
                EndRst.Fields("Read").Value = 0
                EndRst.Fields("Player").Value = 0
                EndRst.Fields("Type").Value = "coachhirenotify"
                EndRst.Update()
                EndRst.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                MyCOAEndDB1.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

                ' Multiplayer managers' copies are written without a sound.
                For iCounter = 1 To NonPlayerList.Count()
                    If NonPlayerList.Item(iCounter).IsHuman Then
                        strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                        NonPlayerList.Item(iCounter).GetLastName & ".coa"
                        DAODBEngine_definst.SetOption(62, 15000)
                        MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                        EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                        ' The local path uses the same filter with extra parentheses around the
                        ' range. Since all three terms are joined by And, the grouping changes
                        ' nothing.
                        If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32 Then
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = "Coach Hiring Stage"
                            EndRst.Fields("Message").Value = "Today begins the period to fill your team's " & _
                                                                "coaching staff. You will have today and three more da" & _
                                                                "ys after to make offers and bring in new coaches. If " & _
                                                                "your staff is already full you will need to fire a cur" & _
                                                                "rent coach before you can offer his job to someone els" & _
                                                                "e. If you are playing in 'Local Mode' you also have th" & _
                                                                "e opportunity to name yourself as head coach of the te" & _
                                                                "am if you want to." & vbCrLf & vbCrLf & _
                                                                "To proceed to make offers click the" & _
                                                                " button labeled 'coach hire' next to the advance day b" & _
                                                                "utton. When you are finished be sure to email your tea" & _
                                                                "m file to the commissioner."
                            EndRst.Fields("Day").Value = 2
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = 0
                            EndRst.Fields("Type").Value = "coachhirenotify"
                            EndRst.Update()
                        End If
                        EndRst.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                        MyCOAEndDB1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                    End If
                Next iCounter
            Else

                ' The local path writes no commissioner row on day 2, only manager rows.
                For iCounter = 1 To NonPlayerList.Count()
                    If NonPlayerList.Item(iCounter).IsHuman Then
                        strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                        NonPlayerList.Item(iCounter).GetLastName & ".coa"
                        DAODBEngine_definst.SetOption(62, 15000)
                        MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                        EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                        If NonPlayerList.Item(iCounter).IsGM And (NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32) Then
                            If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                                PlayNonLoopSound(True, "\audio\interface\email.wav")
                            End If
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = "Coach Hiring Stage"
                            ' The local text adds that coaches can be hired only from the 'hire
                            ' coaches' page until after the draft, a sentence the multiplayer text
                            ' leaves out. It also ends with the advance day button instead of
                            ' emailing the team file.
                            EndRst.Fields("Message").Value = "Today begins the period to fill your team's " & _
                                                                "coaching staff. You will have today and three more da" & _
                                                                "ys after to make offers and bring in new coaches. If " & _
                                                                "your staff is already full you will need to fire a cur" & _
                                                                "rent coach before you can offer his job to someone els" & _
                                                                "e. If you are playing in 'Local Mode' you also have th" & _
                                                                "e opportunity to name yourself as head coach of the te" & _
                                                                "am if you want to." & vbCrLf & vbCrLf & _
                                                                "To proceed to make offers click the" & _
                                                                " button labeled 'coach hire' next to the advance day b" & _
                                                                "utton. When you are finished with your offers for the " & _
                                                                "day, click the advance day button. Note that you can o" & _
                                                                "nly hire coaches from the 'hire coaches' button page un" & _
                                                                "til after the draft is over - after that you can hire " & _
                                                                "coaches from your staff page."
                            EndRst.Fields("Day").Value = 2
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            EndRst.Fields("Type").Value = "coachhirenotify"
                            EndRst.Update()
                        End If
                        EndRst.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                        MyCOAEndDB1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                    End If
                Next iCounter
            End If

        ElseIf League.GameDate = 6 Then
            ' SetupMockDraft runs before the day 6 notices on both paths.
            SetupMockDraft()
            ' Only the text and the sound differ between the two day 6 paths. The 33-to-120 GM
            ' filter, the subject and the Type are the same on both.
            If League.IsMPLeague Then
                'coach hiring email
                For iCounter = 1 To NonPlayerList.Count()
                    If NonPlayerList.Item(iCounter).IsHuman Then
                        strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                        NonPlayerList.Item(iCounter).GetLastName & ".coa"
                        DAODBEngine_definst.SetOption(62, 15000)
                        MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                        EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                        ' Day 6 covers teams 33 to 120, the second coach-hiring window. Teams 1 to
                        ' 32 had theirs on day 2.
                        If NonPlayerList.Item(iCounter).IsGM And (NonPlayerList.Item(iCounter).TeamID > 32 And NonPlayerList.Item(iCounter).TeamID <= 120) Then
                            ' The upper bound 120 is inclusive. A GM of team 121 or above gets a
                            ' hiring notice on neither day 2 nor day 6, since day 2 stops at 32.
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = "Coach Hiring Stage"
                            EndRst.Fields("Message").Value = "Today begins the period to fill your team's " & _
                                                                "coaching staff. You will have today and two more days" & _
                                                                " after to make offers and bring in new coaches. If you" & _
                                                                "r staff is already full you will need to fire a curren" & _
                                                                "t coach before you can offer his job to someone else. " & _
                                                                "If you are playing in 'Local Mode' you also have the o" & _
                                                                "pportunity to name yourself as head coach of the team " & _
                                                                "if you want to." & vbCrLf & vbCrLf & _
                                                                "To proceed to make offers click the bu" & _
                                                                "tton labeled 'coach hire' next to the advance day butt" & _
                                                                "on. When you are finished with your offers for the day" & _
                                                                " be sure to email your team file to the commissioner."
                            EndRst.Fields("Day").Value = 6
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            EndRst.Fields("Type").Value = "coachhirenotify"
                            EndRst.Update()
                        End If
                        EndRst.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                        MyCOAEndDB1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                    End If
                Next iCounter
            Else
                'coach hiring email
                For iCounter = 1 To NonPlayerList.Count()
                    If NonPlayerList.Item(iCounter).IsHuman Then
                        strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                        NonPlayerList.Item(iCounter).GetLastName & ".coa"
                        DAODBEngine_definst.SetOption(62, 15000)
                        MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                        EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                        If NonPlayerList.Item(iCounter).IsGM And (NonPlayerList.Item(iCounter).TeamID > 32 And NonPlayerList.Item(iCounter).TeamID <= 120) Then
                            If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                                PlayNonLoopSound(True, "\audio\interface\email.wav")
                            End If
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = "Coach Hiring Stage"
                            ' The local day 6 text matches the multiplayer one except for its last
                            ' sentence, which points at the advance day button instead of the
                            ' commissioner.
                            EndRst.Fields("Message").Value = "Today begins the period to fill your team's " & _
                                                                "coaching staff. You will have today and two more days" & _
                                                                " after to make offers and bring in new coaches. If you" & _
                                                                "r staff is already full you will need to fire a curren" & _
                                                                "t coach before you can offer his job to someone else. " & _
                                                                "If you are playing in 'Local Mode' you also have the o" & _
                                                                "pportunity to name yourself as head coach of the team " & _
                                                                "if you want to." & vbCrLf & vbCrLf & _
                                                                "To proceed to make offers click the bu" & _
                                                                "tton labeled 'coach hire' next to the advance day butt" & _
                                                                "on. When you are finished with your offers for the day" & _
                                                                ", click the advance day button."
                            EndRst.Fields("Day").Value = 6
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            EndRst.Fields("Type").Value = "coachhirenotify"
                            EndRst.Update()
                        End If
                        EndRst.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                        MyCOAEndDB1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                    End If
                Next iCounter
            End If

        ElseIf League.GameDate = 7 Then 'workout notifications
            ' Day 7, workouts. A multiplayer league adds a commissioner notice. GMs of teams 1 to
            ' 32 get theirs in both modes.
            If League.IsMPLeague Then
                'workout notify
                strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
                DAODBEngine_definst.SetOption(62, 15000)
                MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                EndRst.AddNew()
                EndRst.Fields("From").Value = "DDS:PB2 Developer"
                EndRst.Fields("Subject").Value = "Rookie Workouts"
                EndRst.Fields("Message").Value = "In addition to the coach hiring going on today," & _
                                                    " teams from the pro league are also working out rookies s" & _
                                                    "o please do not advance past today until your league GMs " & _
                                                    "have had the chance to submit their file to you. NOTE in " & _
                                                    "order for the workouts to take place a GM must download h" & _
                                                    "is specific .coa file from your league, make his selectio" & _
                                                    "ns of players to workout and email BOTH the team file and" & _
                                                    " the .coa file back to you."
                EndRst.Fields("Day").Value = 7
                EndRst.Fields("UserID").Value = 0
                EndRst.Fields("ActionNeeded").Value = 0
                EndRst.Fields("ActionTaken").Value = 0
                EndRst.Fields("Read").Value = 0
                EndRst.Fields("Player").Value = 0
                EndRst.Fields("TeamID").Value = 0
                ' The commissioner row shares Type rookiescoutnotify with the manager rows below.
                EndRst.Fields("Type").Value = "rookiescoutnotify"
                EndRst.Update()
                EndRst.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                MyCOAEndDB1.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
            End If

            ' This loop runs in both league modes, while the commissioner row above is written
            ' only in a multiplayer league. The mode is tested again inside to pick the text.
            For iCounter = 1 To NonPlayerList.Count()
                If NonPlayerList.Item(iCounter).IsHuman Then
                    strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                    NonPlayerList.Item(iCounter).GetLastName & ".coa"
                    DAODBEngine_definst.SetOption(62, 15000)
                    MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                    EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                    If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32 Then
                        If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                            PlayNonLoopSound(True, "\audio\interface\email.wav")
                        End If
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = "League Commissioner"
                        EndRst.Fields("Subject").Value = "Rookie Workouts"
                        ' The multiplayer text asks the GM to send back both the team file and his
                        ' own .coa file. The local text tells him to advance the day instead.
                        If League.IsMPLeague Then
                            EndRst.Fields("Message").Value = "With the draft just a couple of days away y" & _
                                                                "ou now have an opportunity to work out some of the d" & _
                                                                "raftees to get an even better feel for them going int" & _
                                                                "o the draft. To select the players to workout click t" & _
                                                                "he 'workouts' button and then email BOTH your team fi" & _
                                                                "le and your .coa file with your name (from the saves " & _
                                                                "folder) when you are done. You will see that the playe" & _
                                                                "r cards for the rookies you have scouted will contain " & _
                                                                "more info than they do now. Also, feel free to click " & _
                                                                "on the magazine on your desk - you will see that there" & _
                                                                " is a rookie guide available now for you to check out" & _
                                                                " some of the rookies and get some help in deciding who" & _
                                                                " to work out."
                        Else
                            EndRst.Fields("Message").Value = "With the draft just a couple of days away y" & _
                                                                "ou now have an opportunity to work out some of the d" & _
                                                                "raftees to get an even better feel for them going int" & _
                                                                "o the draft. To select the players to workout click t" & _
                                                                "he 'workouts' button and then click the advance day b" & _
                                                                "utton when you're set. You will see that the player c" & _
                                                                "ards for the rookies you have scouted will contain mo" & _
                                                                "re info than they do now. Also, feel free to click on" & _
                                                                " the magazine on your desk - you will see that there i" & _
                                                                "s a rookie guide available now for you to check out so" & _
                                                                "me of the rookies and get some help in deciding who to" & _
                                                                " work out."
                        End If
                        EndRst.Fields("Day").Value = 7
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("ActionNeeded").Value = 0
                        EndRst.Fields("ActionTaken").Value = 0
                        EndRst.Fields("Read").Value = 0
                        EndRst.Fields("Player").Value = 0
                        EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                        EndRst.Fields("Type").Value = "rookiescoutnotify"
                        EndRst.Update()
                    End If
                    EndRst.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                    MyCOAEndDB1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                End If
            Next iCounter

        ElseIf League.GameDate = 9 Then

            ' Day 9, multiplayer draft: a commissioner notice, copies for GMs of teams 1 to 32,
            ' then one rights-held notice to the commissioner per qualifying player.
            If League.IsMPLeague Then
                'draft notify
                strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
                DAODBEngine_definst.SetOption(62, 15000)
                MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                EndRst.AddNew()
                EndRst.Fields("From").Value = "DDS:PB2 Developer"
                EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " " & _
                                                 League.GetSaveName(1) & _
                                                  " Draft"
                EndRst.Fields("Message").Value = "It is now time for the draft - please click th" & _
                                                    "e 'start draft' button to begin the draft and to enter t" & _
                                                    "he picks from your GMs."
                EndRst.Fields("Day").Value = 9
                EndRst.Fields("UserID").Value = 0
                EndRst.Fields("ActionNeeded").Value = 0
                EndRst.Fields("ActionTaken").Value = 0
                EndRst.Fields("Read").Value = 0
                EndRst.Fields("Player").Value = 0
                EndRst.Fields("TeamID").Value = 0
                EndRst.Fields("Type").Value = "draftnotify"
                EndRst.Update()
                EndRst.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                MyCOAEndDB1.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

                ' Multiplayer manager copies reach only GMs of teams 1 to 32 and only tell them to
                ' contact the commissioner. Rights notices for their teams go to the
                ' commissioner's file, not to theirs.
                For iCounter = 1 To NonPlayerList.Count()
                    If NonPlayerList.Item(iCounter).IsHuman Then
                        strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                        NonPlayerList.Item(iCounter).GetLastName & ".coa"
                        DAODBEngine_definst.SetOption(62, 15000)
                        MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                        EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                        ' No sound is played for these multiplayer copies. The local path below
                        ' plays it for the loaded user.
                        If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32 Then
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " " & _
                                                             League.GetSaveName(1) & _
                                                              " Draft"
                            EndRst.Fields("Message").Value = "The league is now ready for the rookie draft" & _
                                                                ". You will need to contact your commissioner for instr" & _
                                                                "uctions on drafting players. You can consult the rooki" & _
                                                                "e scouting guide on your desk for all the info about t" & _
                                                                "his year's draft class."
                            EndRst.Fields("Day").Value = 9
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            EndRst.Fields("Type").Value = "draftnotify"
                            EndRst.Update()
                        End If
                        EndRst.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                        MyCOAEndDB1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                    End If
                Next iCounter
                'set rights holder notification
                For iCounter = 1 To PlayerList.Count
                    ' RightsHeld is used as a position in TeamList, so any value above 0 must be a
                    ' valid team index. Values of 0 or less are skipped.
                    If PlayerList.Item(iCounter).RightsHeld > 0 Then
                        ' The lookup sits in its own If rather than being joined to the test above
                        ' with And, because VB's And evaluates both sides. Joined, a RightsHeld of
                        ' 0 would still be used as a TeamList position. Rights held by teams that
                        ' are not HumanOwned produce no row.
                        If TeamList.Item(PlayerList.Item(iCounter).RightsHeld).HumanOwned Then
                            ' The commissioner file is opened and closed once per qualifying
                            ' player, so a league with many held rights opens it many times in one
                            ' step.
                            strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
                            DAODBEngine_definst.SetOption(62, 15000)
                            MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                            EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "DDS:PB2 Developer"
                            EndRst.Fields("Subject").Value = PlayerList.Item(iCounter).GetFirstName & " " & _
                                                            PlayerList.Item(iCounter).GetLastName & " Draft Rights"
                            ' The holding team's city name opens the message. The same RightsHeld
                            ' value picked that team for the HumanOwned test above.
                            EndRst.Fields("Message").Value = TeamList.Item(PlayerList.Item(iCounter).RightsHeld). _
                                                                GetCityName() & " holds the rights to " & _
                                                                PlayerList.Item(iCounter).GetFirstName() & " " & _
                                                                PlayerList.Item(iCounter).GetLastName() & ". Check " & _
                                                                "with the person running the team and see if they " & _
                                                                "would like to exercise those rights."
                            EndRst.Fields("Day").Value = 9
                            EndRst.Fields("UserID").Value = 0
                            ' ActionNeeded is 1 because someone has to decide on the rights, while
                            ' the draft notices above use 0.
                            EndRst.Fields("ActionNeeded").Value = 1
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            ' Rights-held rows name a player in the Player column. Every other
                            ' notice in this routine sets it to 0.
                            EndRst.Fields("Player").Value = PlayerList.Item(iCounter).PlayerID
                            ' TeamID is 0 even though the holding team is known. In this row the
                            ' team appears only through its city name in Message.
                            EndRst.Fields("TeamID").Value = 0
                            EndRst.Fields("Type").Value = "rightsheld"
                            EndRst.Update()
                            EndRst.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                            MyCOAEndDB1.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                        End If
                    End If
                Next iCounter
            Else

                ' Local draft day. GMs of teams 1 to 32 get the war-room notice plus their own
                ' rights-held notices. Every other human gets the watch notice.
                For iCounter = 1 To NonPlayerList.Count()
                    If NonPlayerList.Item(iCounter).IsHuman Then
                        strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                        NonPlayerList.Item(iCounter).GetLastName & ".coa"
                        DAODBEngine_definst.SetOption(62, 15000)
                        MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                        EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                        ' A GM of a team from 1 to 32 takes this branch and gets the war-room text
                        ' plus any rights rows. Failing any of the three tests sends the human to
                        ' the watch text instead.
                        If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32 Then
                            If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                                PlayNonLoopSound(True, "\audio\interface\email.wav")
                            End If
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " " & League.GetSaveName(1) & " Draft"
                            EndRst.Fields("Message").Value = "The big day has arrived - I hope you are prep" & _
                                                                "ared for the draft. Click the 'start draft' button to" & _
                                                                " head to the war room!" & vbCrLf & vbCrLf & _
                                                                "Just a note - once the dr" & _
                                                                "aft is started it cannot be stopped. You will have ac" & _
                                                                "cess to all the tools you need in the war room to draf" & _
                                                                "t but be sure you're ready to run the draft before adv" & _
                                                                "ancing."
                            EndRst.Fields("Day").Value = 9
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            EndRst.Fields("Type").Value = "draftnotify"
                            ' Update commits the draft notice before the rights loop, so the
                            ' recordset has no pending row when the loop starts its own AddNew
                            ' calls.
                            EndRst.Update()
                            'set rights holder notification (only once for local, first draft day)
                            For x = 1 To PlayerList.Count
                                ' Rights notices are added to the recordset already open for this
                                ' GM, one per player whose RightsHeld equals the GM's TeamID.
                                ' Because this sits inside the branch for GMs of teams 1 to 32, no
                                ' other human ever gets a rights notice on the local path.
                                If PlayerList.Item(x).RightsHeld = NonPlayerList.Item(iCounter).TeamID Then
                                    ' Each match adds one more row to this GM's Emails table, so a
                                    ' team holding the rights to three players gets three rights
                                    ' rows after its draft notice. RightsHeld 0 can never match
                                    ' here, because the branch requires TeamID above 0.
                                    EndRst.AddNew()
                                    EndRst.Fields("From").Value = "League Commissioner"
                                    EndRst.Fields("Subject").Value = PlayerList.Item(x).GetFirstName & " " & _
                                                                         PlayerList.Item(x).GetLastName & " Draft Rights"
                                    EndRst.Fields("Message").Value = "Your team holds the rights to " & _
                                                                    PlayerList.Item(x).GetFirstName() & " " & _
                                                                    PlayerList.Item(x).GetLastName() & ". You can ch" & _
                                                                    "oose to exercise those rights, ignore those righ" & _
                                                                    "ts or give up the rights. It is recommended that " & _
                                                                    "you give up the rights if you never have intenti" & _
                                                                    "ons of exercising them so that you do not have to" & _
                                                                    " make this choice each season."
                                    EndRst.Fields("Day").Value = 9
                                    EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                                    EndRst.Fields("ActionNeeded").Value = 1
                                    EndRst.Fields("ActionTaken").Value = 0
                                    EndRst.Fields("Read").Value = 0
                                    ' Player stores PlayerID rather than the loop position x, so
                                    ' the row names the player by his ID.
                                    EndRst.Fields("Player").Value = PlayerList.Item(x).PlayerID
                                    EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                                    EndRst.Fields("Type").Value = "rightsheld"
                                    EndRst.Update()
                                End If
                            Next x
                        Else

                            ' This Else branch covers every human who is not a GM of a team from 1
                            ' to 32. It has no IsGM check.
                            If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                                PlayNonLoopSound(True, "\audio\interface\email.wav")
                            End If
                            EndRst.AddNew()
                            EndRst.Fields("From").Value = "League Commissioner"
                            EndRst.Fields("Subject").Value = CStr(League.SeasonID) & " " & League.GetSaveName(1) & " Draft"
                            EndRst.Fields("Message").Value = "It's a big day in the world of basketball tod" & _
                                                                "ay. Even though you're not going to be in the war room" & _
                                                                " making the picks you're still invited to watch the bi" & _
                                                                "g show. Click the 'start draft' button proceed." & vbCrLf & vbCrLf & _
                                                                "Just a" & _
                                                                " note - this is the only activity for today and you c" & _
                                                                "annot advance the day without running the draft. There" & _
                                                                " will be an option to fast forward through the draft o" & _
                                                                "n the draft screen if you wish but you will want to no" & _
                                                                "te players drafted as they may end up with your team a" & _
                                                                "fter the draft."
                            EndRst.Fields("Day").Value = 9
                            EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                            EndRst.Fields("ActionNeeded").Value = 0
                            EndRst.Fields("ActionTaken").Value = 0
                            EndRst.Fields("Read").Value = 0
                            EndRst.Fields("Player").Value = 0
                            EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                            EndRst.Fields("Type").Value = "draftnotify"
                            EndRst.Update()
                        End If
                        EndRst.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                        MyCOAEndDB1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                    End If
                Next iCounter
            End If

        ElseIf League.GameDate = 11 Then

            ' Day 11, contract decisions. The commissioner notice is written in both modes. GMs of
            ' teams 1 to 32 and GMs of teams above 48 get their own copies. GMs of teams 33 to 48
            ' get nothing.
            strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
            DAODBEngine_definst.SetOption(62, 15000)
            MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
            EndRst = MyCOAEndDB1.OpenRecordset("Emails")
            EndRst.AddNew()
            EndRst.Fields("From").Value = "DDS:PB2 Developer"
            EndRst.Fields("Subject").Value = "Contract Decisions"
            EndRst.Fields("Message").Value = "It is now time for teams to perform a number of" & _
                                                " contract related tasks. Teams now must renounce player " & _
                                                "contracts, make decisions on team options and submit qua" & _
                                                "lifying offers to RFAs - each owner was sent an email wi" & _
                                                "th instructions on what to do. You may proceed by clickin" & _
                                                "g the advance button when owner files have been submitted."
            EndRst.Fields("Day").Value = 11
            EndRst.Fields("UserID").Value = 0
            EndRst.Fields("ActionNeeded").Value = 0
            EndRst.Fields("ActionTaken").Value = 0
            EndRst.Fields("Read").Value = 0
            EndRst.Fields("Player").Value = 0
            EndRst.Fields("TeamID").Value = 0
            EndRst.Fields("Type").Value = "contractdecisions"
            EndRst.Update()
            EndRst.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
            MyCOAEndDB1.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

            For iCounter = 1 To NonPlayerList.Count()
                If NonPlayerList.Item(iCounter).IsHuman Then
                    strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                    NonPlayerList.Item(iCounter).GetLastName & ".coa"
                    DAODBEngine_definst.SetOption(62, 15000)
                    MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                    EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                    If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32 Then
                        If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                            PlayNonLoopSound(True, "\audio\interface\email.wav")
                        End If
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = "League Commissioner"
                        EndRst.Fields("Subject").Value = "Contract Decisions"
                        ' The text depends on FinanceModel. Only 0 and 1 assign a Message. For any
                        ' other value the row is still written, with every other field set and no
                        ' Message assigned.
                        If League.FinanceModel = 0 Then
                            ' Within FinanceModel 0 the text splits again by mode. Multiplayer GMs
                            ' email their decisions to the commissioner, and local GMs act on
                            ' their own pages and then advance.
                            If League.IsMPLeague Then
                                ' Texts this long run well past 255 characters, so the Message
                                ' column in each file must be a memo field. A DAO text column
                                ' limited to 255 characters would reject the assignment.
                                EndRst.Fields("Message").Value = "You have a number of contract issues to hand" & _
                                                                        "le over the course of the summer. Today is the deadl" & _
                                                                        "ine for three such tasks. The tasks you must complet" & _
                                                                        "e today are renouncing contracts, exercising team opt" & _
                                                                        "ions and making qualifying offers. For info on these " & _
                                                                        "please read the salary help section of the manual. Do" & _
                                                                        "n't forget, the amount of salary you renounce now can" & _
                                                                        " affect whether or not your team qualifies for the sal" & _
                                                                        "ary cap exceptions in free agency so it is recommended" & _
                                                                        " you renounce the contracts you plan on renouncing now" & _
                                                                        " rather than later." & vbCrLf & vbCrLf & _
                                                                        "You also have issues to deal w" & _
                                                                        "ith for rookie contracts. For any first round picks yo" & _
                                                                        "u just drafted they are automatically signed but secon" & _
                                                                        "d round picks are not so you will have until the end o" & _
                                                                        "f free agency (Aug 4) to sign them. You also may have " & _
                                                                        "players eligible to have rookie options picked up. Fir" & _
                                                                        "st round picks have a 3rd and 4th year team option tha" & _
                                                                        "t you must exercise by September 30th following their " & _
                                                                        "first and second years." & vbCrLf & vbCrLf & _
                                                                        "You are free to see what opt" & _
                                                                        "ions are available to you on your contracts page but y" & _
                                                                        "ou must email all instructions for signing or renounci" & _
                                                                        "ng players to your commissioner to be processed."
                            Else
                                ' The local FinanceModel 0 text puts renouncing contracts on the
                                ' roster page first, and it ends with the advance button instead
                                ' of emailing the commissioner.
                                EndRst.Fields("Message").Value = "You have a number of contract issues to hand" & _
                                                                        "le over the course of the summer. The first thing you " & _
                                                                        "should do is go to your team roster page to renounce c" & _
                                                                        "ontracts. The amount of salary you renounce now can af" & _
                                                                        "fect whether or not your team qualifies for the salary" & _
                                                                        " cap exceptions in free agency so it is recommended you" & _
                                                                        " renounce the contracts you plan on renouncing now rath" & _
                                                                        "er than later. Today is also the deadline to pick up an" & _
                                                                        "y currently available team options and the day you must" & _
                                                                        " decide whether or not to make qualifying offers to you" & _
                                                                        "r RFAs. For more information on any of these topics ple" & _
                                                                        "ase see the salary help section of the manual." & vbCrLf & vbCrLf & _
                                                                        "You " & _
                                                                        "also have issues to deal with for rookie contracts. For" & _
                                                                        " any first round picks you just drafted they are automa" & _
                                                                        "tically signed but second round picks are not so you wi" & _
                                                                        "ll have until the end of free agency (Aug 4) to sign th" & _
                                                                        "em. You also may have players eligible to have rookie o" & _
                                                                        "ptions picked up. First round picks have a 3rd and 4th " & _
                                                                        "year team option that you must exercise by September 30" & _
                                                                        "th following their first and second years." & vbCrLf & vbCrLf & _
                                                                        "When you are" & _
                                                                        " finished click the advance button to move to the next " & _
                                                                        "stage."
                            End If
                        ElseIf League.FinanceModel = 1 Then
                            ' FinanceModel 1 replaces the renounce, option and qualifying-offer
                            ' tasks with one salary cap deadline. Its text warns that the AI cuts
                            ' players for teams still over the cap.
                            If League.IsMPLeague Then
                                EndRst.Fields("Message").Value = "You have a number of contract issues to hand" & _
                                                                        "le over the course of the summer. Today is the deadlin" & _
                                                                        "e for the biggest task which is making sure your team " & _
                                                                        "is under the salary cap. If you are over the salary ca" & _
                                                                        "p you must make cuts now to get under the cap. If you " & _
                                                                        "do not make cuts the AI will process cuts automatically" & _
                                                                        " for you once you proceed. Any players who are cut wil" & _
                                                                        "l have the contract removed from your cap this season " & _
                                                                        "but will count at half value for the remainder of the " & _
                                                                        "contract." & vbCrLf & vbCrLf & _
                                                                        "You also have issues to deal with for rookie c" & _
                                                                        "ontracts. For any first round picks you just drafted t" & _
                                                                        "hey are automatically signed but second round picks are" & _
                                                                        " not so you will have until the end of free agency (Aug" & _
                                                                        " 4) to sign them. You also may have players eligible to" & _
                                                                        " have rookie options picked up. First round picks have " & _
                                                                        "a 3rd and 4th year team option that you must exercise b" & _
                                                                        "y September 30th following their first and second years" & _
                                                                        "." & vbCrLf & vbCrLf & _
                                                                        "You are free to see what options are available to you o" & _
                                                                        "n your contracts page but you must email all instructi" & _
                                                                        "ons for signing or cutting players to your commissioner" & _
                                                                        " to be processed."
                            Else
                                EndRst.Fields("Message").Value = "You have a number of contract issues to hand" & _
                                                                        "le over the course of the summer. Today is the deadlin" & _
                                                                        "e for the biggest task which is making sure your team " & _
                                                                        "is under the salary cap. If you are over the salary ca" & _
                                                                        "p you must make cuts now to get under the cap. If you " & _
                                                                        "do not make cuts the AI will process cuts automatically" & _
                                                                        " for you once you proceed. Any players who are cut wil" & _
                                                                        "l have the contract removed from your cap this season " & _
                                                                        "but will count at half value for the remainder of the " & _
                                                                        "contract. For more information on any of these topics " & _
                                                                        "please see the salary help section of the manual." & vbCrLf & vbCrLf & _
                                                                        "You a" & _
                                                                        "lso have issues to deal with for rookie contracts. For" & _
                                                                        " any first round picks you just drafted they are auto" & _
                                                                        "matically signed but second round picks are not so you" & _
                                                                        " will have until the end of free agency (Aug 4) to sig" & _
                                                                        "n them. You also may have players eligible to have roo" & _
                                                                        "kie options picked up. First round picks have a 3rd and" & _
                                                                        " 4th year team option that you must exercise by Septemb" & _
                                                                        "er 30th following their first and second years." & vbCrLf & vbCrLf & _
                                                                        "When y" & _
                                                                        "ou are finished click the advance button to move to th" & _
                                                                        "e next stage."
                            End If
                        End If
                        EndRst.Fields("Day").Value = 11
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("ActionNeeded").Value = 0
                        EndRst.Fields("ActionTaken").Value = 0
                        EndRst.Fields("Read").Value = 0
                        EndRst.Fields("Player").Value = 0
                        EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                        EndRst.Fields("Type").Value = "contractdecisions"
                        EndRst.Update()

                    ElseIf NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID > 48 Then
                        ' GMs of teams above 48 get a budget and junior-club text instead of the
                        ' salary-cap one, and FinanceModel does not change it.
                        If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                            PlayNonLoopSound(True, "\audio\interface\email.wav")
                        End If
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = "League Commissioner"
                        EndRst.Fields("Subject").Value = "Contract Decisions"
                        ' The text for teams above 48 still splits by mode: multiplayer GMs are
                        ' asked to email the commissioner, and local GMs to advance.
                        If League.IsMPLeague Then
                            EndRst.Fields("Message").Value = "You have a number of contract issues to hand" & _
                                                                "le over the course of the summer. Today is the deadlin" & _
                                                                "e for cutting players to get under your budget as well" & _
                                                                " as signing any new rookies that have shown up on your" & _
                                                                " roster from the junior club." & vbCrLf & vbCrLf & _
                                                                "You are free to see what o" & _
                                                                "ptions are available to you on your contracts page but" & _
                                                                " you must email all instructions for signing or cutting" & _
                                                                " players to your commissioner to be processed."
                        Else
                            EndRst.Fields("Message").Value = "You have a number of contract issues to hand" & _
                                                                "le over the course of the summer. Today is the deadlin" & _
                                                                "e for cutting players to get under your budget as well" & _
                                                                " as signing any new rookies that have shown up on your" & _
                                                                " roster from the junior club." & vbCrLf & vbCrLf & _
                                                                "When you are finished " & _
                                                                "click the advance button to move to the next stage."
                        End If
                        EndRst.Fields("Day").Value = 11
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("ActionNeeded").Value = 0
                        EndRst.Fields("ActionTaken").Value = 0
                        EndRst.Fields("Read").Value = 0
                        EndRst.Fields("Player").Value = 0
                        EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                        EndRst.Fields("Type").Value = "contractdecisions"
                        EndRst.Update()
                    End If
                    ' This cleanup also runs for humans who matched neither branch, such as GMs of
                    ' teams 33 to 48 and non-GMs, who reach it with no row added.
                    EndRst.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                    MyCOAEndDB1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                End If
            Next iCounter

        ElseIf League.GameDate = 12 Then
            ' Day 12, scheduling. ActionNeeded is 1 because a 'default' or 'import' choice is
            ' needed. Managers get copies only in a local league, and then every human gets one.
            strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
            DAODBEngine_definst.SetOption(62, 15000)
            MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
            EndRst = MyCOAEndDB1.OpenRecordset("Emails")
            EndRst.AddNew()
            EndRst.Fields("From").Value = "DDS:PB2 Developer"
            EndRst.Fields("Subject").Value = "Scheduling For The Season"
            EndRst.Fields("Message").Value = "Before proceeding we will need to setup the sche" & _
                                                "dule for the year. If you wish to use the default sched" & _
                                                "uling for everything click the 'default' button and if y" & _
                                                "ou wish to import a custom created schedule click 'impor" & _
                                                "t'." & vbCrLf & vbCrLf & _
                                                "Be sure that if you are using an imported sched" & _
                                                "ule that your schedule.mdb file is placed in the 'Import" & _
                                                "s' folder and that your tables in the database are prope" & _
                                                "rly named."
            EndRst.Fields("Day").Value = 12
            EndRst.Fields("UserID").Value = 0
            EndRst.Fields("ActionNeeded").Value = 1
            EndRst.Fields("ActionTaken").Value = 0
            EndRst.Fields("Read").Value = 0
            EndRst.Fields("Player").Value = 0
            EndRst.Fields("TeamID").Value = 0
            EndRst.Fields("Type").Value = "scheduling"
            EndRst.Update()
            EndRst.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
            MyCOAEndDB1.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

            If Not League.IsMPLeague Then
                For iCounter = 1 To NonPlayerList.Count()
                    If NonPlayerList.Item(iCounter).IsHuman Then
                        strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                        NonPlayerList.Item(iCounter).GetLastName & ".coa"
                        DAODBEngine_definst.SetOption(62, 15000)
                        MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                        EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                        If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                            PlayNonLoopSound(True, "\audio\interface\email.wav")
                        End If
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = "League Commissioner"
                        EndRst.Fields("Subject").Value = "Scheduling For The Season"
                        EndRst.Fields("Message").Value = "Before proceeding we will need to setup the s" & _
                                                            "chedule for the year. If you wish to use the default " & _
                                                            "scheduling for everything click the 'default' button a" & _
                                                            "nd if you wish to import a custom created schedule cli" & _
                                                            "ck 'import'." & vbCrLf & vbCrLf & _
                                                            "Be sure that if you are using an impo" & _
                                                            "rted schedule that your schedule.mdb file is placed in" & _
                                                            " the 'Imports' folder and that your tables in the datab" & _
                                                            "ase are properly named."
                        EndRst.Fields("Day").Value = 12
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("ActionNeeded").Value = 1
                        EndRst.Fields("ActionTaken").Value = 0
                        EndRst.Fields("Read").Value = 0
                        EndRst.Fields("Player").Value = 0
                        EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                        EndRst.Fields("Type").Value = "scheduling"
                        EndRst.Update()
                        EndRst.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                        MyCOAEndDB1.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                    End If
                Next iCounter
            End If

        ElseIf League.GameDate = 13 Then
            ' PrepareSummerLeague runs before the day 13 notices.
            PrepareSummerLeague()
            ' The summer league commissioner row is written in both league modes, after
            ' PrepareSummerLeague has run.
            strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
            DAODBEngine_definst.SetOption(62, 15000)
            MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
            EndRst = MyCOAEndDB1.OpenRecordset("Emails")
            EndRst.AddNew()
            EndRst.Fields("From").Value = "DDS:PB2 Developer"
            EndRst.Fields("Subject").Value = "Summer League Preparation"
            EndRst.Fields("Message").Value = "It is now time to begin summer league preparatio" & _
                                                "ns. All owners should email you their instructions for " & _
                                                "the players they wish to invite to their summer league t" & _
                                                "eam. You will have to go to each team and select the pl" & _
                                                "ayers and click the 'Assign' button. After that you can" & _
                                                " click the 'invite players' button to manually invite sp" & _
                                                "ecific players to each team's summer team or you can cl" & _
                                                "ick the advance button and the AI will fill out the team" & _
                                                "s. You can also just choose to click the advance button " & _
                                                "and the summer league teams will automatically be assign" & _
                                                "ed."
            EndRst.Fields("Day").Value = 13
            EndRst.Fields("UserID").Value = 0
            EndRst.Fields("ActionNeeded").Value = 0
            EndRst.Fields("ActionTaken").Value = 0
            EndRst.Fields("Read").Value = 0
            EndRst.Fields("Player").Value = 0
            EndRst.Fields("TeamID").Value = 0
            EndRst.Fields("Type").Value = "summerleagueprep"
            EndRst.Update()
            EndRst.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
            MyCOAEndDB1.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

            For iCounter = 1 To NonPlayerList.Count()
                If NonPlayerList.Item(iCounter).IsHuman Then
                    strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                    NonPlayerList.Item(iCounter).GetLastName & ".coa"
                    DAODBEngine_definst.SetOption(62, 15000)
                    MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                    EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                    If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32 Then
                        If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                            PlayNonLoopSound(True, "\audio\interface\email.wav")
                        End If
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = "League Commissioner"
                        EndRst.Fields("Subject").Value = "Summer League Preparation"
                        ' In a multiplayer league the GM emails his player list to the
                        ' commissioner. In a local league he assigns players himself and then
                        ' invites others on a screen where each team picks in turn.
                        If League.IsMPLeague Then
                            EndRst.Fields("Message").Value = "It's time to prepare your team for its summe" & _
                                                                "r league games. The first thing you need to do is vis" & _
                                                                "it your team roster page and see which players are eli" & _
                                                                "gible for you to invite to your summer league team. Yo" & _
                                                                "u will need to email your commissioner a list of the p" & _
                                                                "layers from your team you wish to invite. Depending on" & _
                                                                " your commissioner you may or may not be able to submit" & _
                                                                " to him a list of players you wish to invite to your su" & _
                                                                "mmer team. You can see the available players by clickin" & _
                                                                "g the 'invite players' button."
                        Else
                            EndRst.Fields("Message").Value = "It's time to prepare your team for its summe" & _
                                                                "r league games. The first thing you need to do is vis" & _
                                                                "it your team roster page and assign the players you wa" & _
                                                                "nt to participate in the summer league games. After th" & _
                                                                "at click the 'invite players' button and you'll go to a" & _
                                                                " screen where each team will get to select one by one " & _
                                                                "players to invite to their summer team. You must fill o" & _
                                                                "ut a team of players or else the game will not proceed " & _
                                                                "so be sure to get as many in the summer league as possi" & _
                                                                "ble."
                        End If
                        EndRst.Fields("Day").Value = 13
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("ActionNeeded").Value = 0
                        EndRst.Fields("ActionTaken").Value = 0
                        EndRst.Fields("Read").Value = 0
                        EndRst.Fields("Player").Value = 0
                        EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                        EndRst.Fields("Type").Value = "summerleagueprep"
                        EndRst.Update()
                    End If
                    EndRst.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                    MyCOAEndDB1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                End If
            Next iCounter

        ElseIf League.GameDate = 14 Then
            ' DaysToSim is set to 0 on day 14 and again on day 27, before any file is opened.
            DaysToSim = 0
            ' Day 14's commissioner row is written in both modes. Its text points him to the
            ' schedule page to sim the summer games.
            strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
            DAODBEngine_definst.SetOption(62, 15000)
            MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
            EndRst = MyCOAEndDB1.OpenRecordset("Emails")
            EndRst.AddNew()
            EndRst.Fields("From").Value = "DDS:PB2 Developer"
            EndRst.Fields("Subject").Value = "Summer League Play"
            EndRst.Fields("Message").Value = "The summer league games are now ready to begin f" & _
                                                "or the pro teams. To advance through these games go to " & _
                                                "the schedule page and choose the number of days you wis" & _
                                                "h to simulate from the drop box and click the play/sim " & _
                                                "button."
            EndRst.Fields("Day").Value = 14
            EndRst.Fields("UserID").Value = 0
            EndRst.Fields("ActionNeeded").Value = 0
            EndRst.Fields("ActionTaken").Value = 0
            EndRst.Fields("Read").Value = 0
            EndRst.Fields("Player").Value = 0
            EndRst.Fields("TeamID").Value = 0
            EndRst.Fields("Type").Value = "summerleaguestart"
            EndRst.Update()
            EndRst.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
            MyCOAEndDB1.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

            ' Every human gets a row on day 14, because the If, ElseIf and Else below each add
            ' exactly one.
            For iCounter = 1 To NonPlayerList.Count()
                If NonPlayerList.Item(iCounter).IsHuman Then
                    strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                    NonPlayerList.Item(iCounter).GetLastName & ".coa"
                    DAODBEngine_definst.SetOption(62, 15000)
                    MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                    EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                    ' Day 14 has three recipient groups, each with its own text: GMs of teams 1 to
                    ' 32, coaches of those teams, and every other human.
                    If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32 Then
                        If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                            PlayNonLoopSound(True, "\audio\interface\email.wav")
                        End If
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = "League Commissioner"
                        EndRst.Fields("Subject").Value = "Summer League Play"
                        ' GMs get one of three texts: one for multiplayer, one for a single-player
                        ' league not in LocalMode, and one for LocalMode, whose text drops the
                        ' depth chart and sub matrix instruction.
                        If League.IsMPLeague Then
                            EndRst.Fields("Message").Value = "The summer league games are ready to go. Che" & _
                                                                "ck the daily schedule to see when your team plays and " & _
                                                                "be sure to go to your roster and setup your depth char" & _
                                                                "t and sub matrix for the summer games and then export " & _
                                                                "your file to the commissioner for simming."
                        ElseIf Not League.LocalMode Then
                            EndRst.Fields("Message").Value = "The summer league games are ready to go. Che" & _
                                                                "ck the daily schedule or your office calendar to see w" & _
                                                                "hen your team plays and be sure to go to your roster a" & _
                                                                "nd setup your depth chart and sub matrix. To advance da" & _
                                                                "ys, go to the daily schedule screen (basketball icon), " & _
                                                                "choose the number of days you wish to sim from the drop" & _
                                                                " box and click the Play/Sim button. If you wish to sim " & _
                                                                "to a specific date pick the date FIRST and then the opt" & _
                                                                "ion to 'sim to date'."
                        Else
                            EndRst.Fields("Message").Value = "The summer league games are ready to go. Che" & _
                                                                "ck the daily schedule or your office calendar to see w" & _
                                                                "hen your team plays. To advance days, go to the daily s" & _
                                                                "chedule screen (basketball icon), choose the number of " & _
                                                                "days you wish to sim from the drop box and click the Pl" & _
                                                                "ay/Sim button. If you wish to sim to a specific date pi" & _
                                                                "ck the date FIRST and then the option to 'sim to date'."
                        End If
                        EndRst.Fields("Day").Value = 14
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("ActionNeeded").Value = 0
                        EndRst.Fields("ActionTaken").Value = 0
                        EndRst.Fields("Read").Value = 0
                        EndRst.Fields("Player").Value = 0
                        EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                        EndRst.Fields("Type").Value = "summerleaguestart"
                        EndRst.Update()
                    ElseIf NonPlayerList.Item(iCounter).IsCoach And NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32 Then
                        ' The coach's email is shown as coming from his own team's GM.
                        ' TeamList.Item(TeamID).GMID is used as a position in NonPlayerList, so it
                        ' must be a valid index for every team from 1 to 32 that has a human
                        ' coach.
                        If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                            PlayNonLoopSound(True, "\audio\interface\email.wav")
                        End If
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = NonPlayerList.Item(TeamList.Item(NonPlayerList. _
                                                        Item(iCounter).TeamID).GMID).GetFirstName & " " & NonPlayerList. _
                                                        Item(TeamList.Item(NonPlayerList.Item(iCounter).TeamID). _
                                                        GMID).GetLastName
                        ' Coaches get the subject "Summer League Reminder", the GM rows use
                        ' "Summer League Play" and the catch-all rows "Pro Summer League Play", so
                        ' Subject shows which of the three branches wrote a row.
                        EndRst.Fields("Subject").Value = "Summer League Reminder"
                        EndRst.Fields("Message").Value = "Just a reminder that the summer league games a" & _
                                                            "re starting today. Be sure that our depth chart and su" & _
                                                            "b matrix are setup for these games. Check the daily sc" & _
                                                            "hedule or your office calendar to see when the games ar" & _
                                                            "e. To advance days, go to the daily schedule screen (ba" & _
                                                            "sketball icon), choose the number of days you wish to s" & _
                                                            "im from the drop box and click the Play/Sim button. If " & _
                                                            "you wish to sim to a specific date pick the date FIRST a" & _
                                                            "nd then the option to 'sim to date'."
                        EndRst.Fields("Day").Value = 14
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("ActionNeeded").Value = 0
                        EndRst.Fields("ActionTaken").Value = 0
                        EndRst.Fields("Read").Value = 0
                        EndRst.Fields("Player").Value = 0
                        EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                        EndRst.Fields("Type").Value = "summerleaguestart"
                        EndRst.Update()
                    Else
                        ' Everyone else gets the pro summer league text, including GMs and coaches
                        ' of teams outside 1 to 32 and humans without a team. The league name
                        ' comes from GetLeagueName(1).
                        If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                            PlayNonLoopSound(True, "\audio\interface\email.wav")
                        End If
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = "League Commissioner"
                        EndRst.Fields("Subject").Value = "Pro Summer League Play"
                        EndRst.Fields("Message").Value = "Just a reminder that the summer league games f" & _
                                                            "or the " & League.GetLeagueName(1) & " are starting tod" & _
                                                            "ay. Check the daily schedule or your office calendar t" & _
                                                            "o see when the games are. To advance days, go to the da" & _
                                                            "ily schedule screen (basketball icon), choose the numbe" & _
                                                            "r of days you wish to sim from the drop box and click t" & _
                                                            "he Play/Sim button. If you wish to sim to a specific da" & _
                                                            "te pick the date FIRST and then the option to 'sim to d" & _
                                                            "ate'."
                        EndRst.Fields("Day").Value = 14
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("ActionNeeded").Value = 0
                        EndRst.Fields("ActionTaken").Value = 0
                        EndRst.Fields("Read").Value = 0
                        EndRst.Fields("Player").Value = 0
                        EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                        EndRst.Fields("Type").Value = "summerleaguestart"
                        EndRst.Update()
                    End If
                    EndRst.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                    MyCOAEndDB1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                End If
            Next iCounter

        ElseIf League.GameDate = 27 Then
            ' On day 27, gmz and then UpdateFA both run before any free agency notice is written.
            DaysToSim = 0
            gmz()
            UpdateFA()

            strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
            DAODBEngine_definst.SetOption(62, 15000)
            MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
            EndRst = MyCOAEndDB1.OpenRecordset("Emails")
            EndRst.AddNew()
            EndRst.Fields("From").Value = "DDS:PB2 Developer"
            EndRst.Fields("Subject").Value = "Free Agency Begins"
            ' The commissioner text names the teams under GetSaveName(1) as the ones signing now
            ' and gives August 4th as the end of their window.
            EndRst.Fields("Message").Value = "Today begins the free agency period. From now th" & _
                                             "rough August 4th, " & League.GetSaveName(1) & " teams will b" & _
                                                "e able to sign free agents. Later in the year teams from " & _
                                                "other leagues will have the opportunity to fill out thei" & _
                                                "r rosters. To process offers click the advance day button" & _
                                                "."
            EndRst.Fields("Day").Value = 27
            EndRst.Fields("UserID").Value = 0
            EndRst.Fields("ActionNeeded").Value = 0
            EndRst.Fields("ActionTaken").Value = 0
            EndRst.Fields("Read").Value = 0
            EndRst.Fields("Player").Value = 0
            EndRst.Fields("TeamID").Value = 0
            EndRst.Fields("Type").Value = "fanotify"
            EndRst.Update()
            EndRst.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
            MyCOAEndDB1.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

            ' Humans who are not GMs get no free agency row, yet their files are still opened and
            ' closed in this loop.
            For iCounter = 1 To NonPlayerList.Count()
                If NonPlayerList.Item(iCounter).IsHuman Then
                    strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                    NonPlayerList.Item(iCounter).GetLastName & ".coa"
                    DAODBEngine_definst.SetOption(62, 15000)
                    MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                    EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                    ' And binds tighter than Or, so this reads as: GM and (team 1 to 32, or team
                    ' 49 to 120). GMs of teams 33 to 48 and of teams above 120 get nothing. For
                    ' example, TeamID 40 fails both ranges.
                    If NonPlayerList.Item(iCounter).IsGM And (NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32 Or (NonPlayerList.Item(iCounter).TeamID > 48 And NonPlayerList.Item(iCounter).TeamID <= 120)) Then
                        If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                            PlayNonLoopSound(True, "\audio\interface\email.wav")
                        End If
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = "League Commissioner"
                        EndRst.Fields("Subject").Value = "Free Agency Begins"
                        If League.IsMPLeague Then
                            EndRst.Fields("Message").Value = "Today the market opens on free agents. You w" & _
                                                                "ill have from today through August 4th to sign players" & _
                                                                " to your roster. To proceed to make offers click the b" & _
                                                                "utton labeled 'free agents' next to the advance day but" & _
                                                                "ton. When you are finished be sure to email your team f" & _
                                                                "ile to the commissioner."
                        Else
                            EndRst.Fields("Message").Value = "Today the market opens on free agents. You w" & _
                                                                "ill have from today through August 4th to sign players" & _
                                                                " to your roster. To proceed to make offers click the b" & _
                                                                "utton labeled 'free agents' next to the advance day but" & _
                                                                "ton. When you are finished click the advance day button" & _
                                                                " to move to the next day."
                        End If
                        EndRst.Fields("Day").Value = 27
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("ActionNeeded").Value = 0
                        EndRst.Fields("ActionTaken").Value = 0
                        EndRst.Fields("Read").Value = 0
                        EndRst.Fields("Player").Value = 0
                        EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                        EndRst.Fields("Type").Value = "fanotify"
                        EndRst.Update()
                    End If
                    EndRst.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                    MyCOAEndDB1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                End If
            Next iCounter

        ElseIf League.GameDate = 47 Then
            ' LastRookieCheck runs on day 47 before the jump to day 103.
            LastRookieCheck()
            ' Day 47 is never a stopping point. The recursive call adds 56 days and lands on 103,
            ' where the rookie option notices fire. The inner call repeats all the per-player and
            ' suggestion work with iDays = 56: injury timers drop by another 56 days, EnduranceMax
            ' gets a second 2-or-3 increment, and suggestions age 56 days. ShowDate runs inside
            ' the inner call and then again when this outer call finishes. An event added for any
            ' day from 48 to 102 would never be reached through this path.
            AdvanceDate(56)

        ElseIf League.GameDate = 103 Then
            ' Day 103, rookie option deadline: the commissioner copy, then GMs of teams 1 to 32.
            strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
            ' Day 103 is reached either by the day 47 jump or by steps that land on it exactly.
            ' From 45, a 3-day step lands on 48, so no jump happens, and later steps must hit 103
            ' exactly for this branch to run.
            DAODBEngine_definst.SetOption(62, 15000)
            MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
            EndRst = MyCOAEndDB1.OpenRecordset("Emails")
            EndRst.AddNew()
            EndRst.Fields("From").Value = "DDS:PB2 Developer"
            EndRst.Fields("Subject").Value = "Rookie Options"
            EndRst.Fields("Message").Value = "Today is the deadline for rookie option contract" & _
                                                "s to be picked up. You will need to go to each team and " & _
                                                "input any orders to pickup rookie contracts before advan" & _
                                                "cing to training camp."
            EndRst.Fields("Day").Value = 103
            EndRst.Fields("UserID").Value = 0
            EndRst.Fields("ActionNeeded").Value = 0
            EndRst.Fields("ActionTaken").Value = 0
            EndRst.Fields("Read").Value = 0
            EndRst.Fields("Player").Value = 0
            EndRst.Fields("TeamID").Value = 0
            EndRst.Fields("Type").Value = "rookieoptionnotify"
            EndRst.Update()
            EndRst.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
            MyCOAEndDB1.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

            For iCounter = 1 To NonPlayerList.Count()
                If NonPlayerList.Item(iCounter).IsHuman Then
                    strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                    NonPlayerList.Item(iCounter).GetLastName & ".coa"
                    DAODBEngine_definst.SetOption(62, 15000)
                    MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                    EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                    ' Only GMs of teams 1 to 32 get a rookie option row. Humans in every other
                    ' team range get nothing on day 103.
                    If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID > 0 And NonPlayerList.Item(iCounter).TeamID <= 32 Then
                        If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                            PlayNonLoopSound(True, "\audio\interface\email.wav")
                        End If
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = "League Commissioner"
                        EndRst.Fields("Subject").Value = "Rookie Option Deadline"
                        If League.IsMPLeague Then
                            EndRst.Fields("Message").Value = "Today is the deadline to pickup options on ro" & _
                                                                "okie contracts. If a first round draft pick is about t" & _
                                                                "o begin his final season under contract you must pick u" & _
                                                                "p his option now for a 3rd or 4th season or else you w" & _
                                                                "ill lose the right to do so and the player will become" & _
                                                                " a free agent. If you wish to pickup contracts please e" & _
                                                                "mail your commissioner with your decisions and he will" & _
                                                                " process them for you."
                        Else
                            EndRst.Fields("Message").Value = "Today is the deadline to pickup options on ro" & _
                                                                "okie contracts. If a first round draft pick is about t" & _
                                                                "o begin his final season under contract you must pick u" & _
                                                                "p his option now for a 3rd or 4th season or else you w" & _
                                                                "ill lose the right to do so and the player will become" & _
                                                                " a free agent. When you are finished click the advance" & _
                                                                " day button to move to the next day."
                        End If
                        EndRst.Fields("Day").Value = 103
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("ActionNeeded").Value = 0
                        EndRst.Fields("ActionTaken").Value = 0
                        EndRst.Fields("Read").Value = 0
                        EndRst.Fields("Player").Value = 0
                        EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                        EndRst.Fields("Type").Value = "rookieoptionnotify"
                        EndRst.Update()
                    End If
                    EndRst.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                    MyCOAEndDB1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                End If
            Next iCounter

        ElseIf League.GameDate = 106 Then
            ' AITrainingCamp runs before the day 106 notices are written.
            AITrainingCamp()
            ' Only a step landing exactly on 106 runs AITrainingCamp, which this routine calls
            ' nowhere else, so a step that passes 106 skips the AI camp along with the notices.
            strFileName = My.Application.Info.DirectoryPath & "\saves\commish.coa"
            DAODBEngine_definst.SetOption(62, 15000)
            MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
            EndRst = MyCOAEndDB1.OpenRecordset("Emails")
            EndRst.AddNew()
            EndRst.Fields("From").Value = "DDS:PB2 Developer"
            EndRst.Fields("Subject").Value = "Training Camp Opens"
            EndRst.Fields("Message").Value = "Today training camp opens up. Please allow team o" & _
                                                "wners the opportunity to upload their files before advan" & _
                                                "cing to the next day."
            EndRst.Fields("Day").Value = 106
            EndRst.Fields("UserID").Value = 0
            EndRst.Fields("ActionNeeded").Value = 0
            EndRst.Fields("ActionTaken").Value = 0
            EndRst.Fields("Read").Value = 0
            EndRst.Fields("Player").Value = 0
            EndRst.Fields("TeamID").Value = 0
            EndRst.Fields("Type").Value = "tcnotify"
            EndRst.Update()
            EndRst.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
            MyCOAEndDB1.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)

            For iCounter = 1 To NonPlayerList.Count()
                If NonPlayerList.Item(iCounter).IsHuman Then
                    strFileName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(iCounter).GetFirstName & "_" & _
                                    NonPlayerList.Item(iCounter).GetLastName & ".coa"
                    DAODBEngine_definst.SetOption(62, 15000)
                    MyCOAEndDB1 = DAODBEngine_definst.OpenDatabase(strFileName, True, False, ";pwd=YOUR_DB_PASSWORD")
                    EndRst = MyCOAEndDB1.OpenRecordset("Emails")
                    ' Training camp covers GMs of teams 1 to 32 and of any team 49 or above, with
                    ' no upper limit. GMs of teams 33 to 48 are left out.
                    If NonPlayerList.Item(iCounter).IsGM And NonPlayerList.Item(iCounter).TeamID > 0 And (NonPlayerList.Item(iCounter).TeamID <= 32 Or NonPlayerList.Item(iCounter).TeamID >= 49) Then
                        If EmailSoundPlay And UserLoaded = NonPlayerList.Item(iCounter).NonPlayerID Then
                            PlayNonLoopSound(True, "\audio\interface\email.wav")
                        End If
                        EndRst.AddNew()
                        EndRst.Fields("From").Value = "League Commissioner"
                        EndRst.Fields("Subject").Value = "Training Camp"
                        ' As with the other local texts, the multiplayer version asks the GM to
                        ' upload his team file to the commissioner, where the local one tells him
                        ' to advance the day.
                        If League.IsMPLeague Then
                            EndRst.Fields("Message").Value = "Training camp opens up today - click the 'tra" & _
                                                                "ining camp' button to set your training camp plan. Whe" & _
                                                                "n you are finished be sure to upload your team file to" & _
                                                                " the commissioner."
                        Else
                            EndRst.Fields("Message").Value = "Training camp opens up today - click the 'tra" & _
                                                                "ining camp' button to set your training camp plan. Whe" & _
                                                                "n you are finished click the advance day button to move" & _
                                                                " to the next day."
                        End If
                        EndRst.Fields("Day").Value = 106
                        EndRst.Fields("UserID").Value = NonPlayerList.Item(iCounter).NonPlayerID
                        EndRst.Fields("ActionNeeded").Value = 0
                        EndRst.Fields("ActionTaken").Value = 0
                        EndRst.Fields("Read").Value = 0
                        EndRst.Fields("Player").Value = 0
                        EndRst.Fields("TeamID").Value = NonPlayerList.Item(iCounter).TeamID
                        EndRst.Fields("Type").Value = "tcnotify"
                        EndRst.Update()
                    End If
                    EndRst.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(EndRst)
                    MyCOAEndDB1.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(MyCOAEndDB1)
                End If
            Next iCounter
        End If

        ' ShowDate runs once at the end of every call, after any event files have been written. On
        ' the day 47 path it also runs inside the recursive call.
        ShowDate()
    End Sub
End Module
