' Turns the results of a finished playoff round into the next round's games. Each call first flags
' as out every team whose PlayoffLosses reached the format's limit (four, one or two losses), then
' turns Rd and Cgd into a stage code. For that stage it finds the surviving pairs in TeamList and
' adds each new clsSchedule game to the ScheduleList entry for its date, numbering games from
' League.TotalGames. PlayoffType picks one of five formats, and a stage with no branch in that
' format adds no games. The call ends by zeroing PlayoffWins and PlayoffLosses, so a round's
' results must be recorded before it runs, and the new series start from clean counts.
Imports TORMETIX.modGlobal

Partial Public Class CPlayoffScheduleMaker


    ''' <summary>
    ''' Called after a round ends. It drops beaten teams, adds the next series for the stage Cgd
    ''' points to, then clears playoff win and loss counts.
    ''' </summary>
    Private Sub MakeRd345MN(ByVal Rd As Short)
        'make playoff schedule
        Dim temp As Short
        Dim I As Short, J As Short, K As Short
        ' WinTeam and LossTeam hold TeamIDs. Whatever their names say, LossTeam ends up as the
        ' team with home court, and it is Home in game 1 of every series built here. WinWinsS and
        ' WinWinsB hold the compared value, which is Wins or, in "3-5", DivWins, for the LossTeam
        ' side and the WinTeam side. As locals they start at 0 on each call, so a side that no
        ' team fills compares as 0.
        Dim WinTeam As Short, LossTeam As Short, WinWinsS As Short, WinWinsB As Short
        ' Playoffdate is a stage code from 1 to 4, not a date. Every Rd branch below assigns it,
        ' so it never stays at its default 0. Only Rd 1 can yield 4, only Rd 1 or 2 can yield 3,
        ' and any other Rd yields at most 2.
        Dim Playoffdate As Short
        ' PickGame is set to a New clsSchedule before each game's fields are filled, so each Add
        ' receives a freshly created instance, and the one created at this declaration is replaced
        ' before first use.
        Dim PickGame As New clsSchedule

        ' Playoffdate picks the next stage from Cgd; no branch schedules anything when it is 1.
        ' For Rd 1, the limits 328 and 340 equal the last dates of the series scheduled on 318 to
        ' 328 and 330 to 340. Example: Rd 1 with Cgd 320 gives Playoffdate 2.
        If Rd = 1 Then
            ' Each limit is inclusive. Cgd 316 still gives stage 1, and anything above 316 up to
            ' 328 gives 2. Example: Rd 1 with Cgd 335 is past 328 but within 340, so Playoffdate
            ' becomes 3.
            If Cgd <= 316 Then
                Playoffdate = 1
            ElseIf Cgd <= 328 Then
                Playoffdate = 2
            ElseIf Cgd <= 340 Then
                Playoffdate = 3
            ElseIf Cgd > 340 Then
                ' This last test is always true once reached, because every Cgd of 340 or less was
                ' taken by an earlier branch, so Rd 1 always ends with a stage set.
                Playoffdate = 4
            End If
        ElseIf Rd = 2 Then
            ' Rd 2 reaches stage 2 only for Cgd above 306 and up to 308. Anything later is stage
            ' 3, which only the "7-7-7", "7-7-7-7" and "1-1-3" branches act on.
            If Cgd <= 306 Then
                Playoffdate = 1
            ElseIf Cgd <= 308 Then
                Playoffdate = 2
            ElseIf Cgd > 308 Then
                Playoffdate = 3
            End If
        Else
            ' Every Rd other than 1 and 2 lands here, including Rd 3 and above as used by "3-5",
            ' and even Rd 0 or below. Example: Rd 3 with Cgd 342 gives Playoffdate 2, the only
            ' stage the "3-5" branch schedules.
            If Cgd <= 339 Then
                Playoffdate = 1
            ElseIf Cgd > 339 Then
                ' With no stage 3 or 4 on this path, the third and fourth stages of "7-7-7" and
                ' "7-7-7-7" can only come from Rd 1 or Rd 2.
                Playoffdate = 2
            End If
        End If


        ' Each scheduling branch zeros these again before it searches. A search that finds no team
        ' leaves 0 in place, and that 0 is then written into Home or Visitor as it stands.
        LossTeam = 0
        WinTeam = 0

        ' PlayoffType picks the elimination rule and the pairing. Rd only picks the Cgd limits and which
        ' teams' counts are cleared.
        If PlayoffType = "7-7" Then

            ' This runs on every call for this format, whatever the stage, so elimination flags
            ' are updated even when Playoffdate is 1 and no games are added.
            For I = 1 To League.NumTeams
                ' Four losses end a best-of-seven series. PlayoffSeed > 0 leaves non-playoff teams
                ' untouched. The counts come from the round just played and are cleared at the end
                ' of this method, so an earlier loser stays out only through its StillInPlayoffs
                ' flag.
                If TeamList.Item(I).PlayoffLosses = 4 And TeamList.Item(I).PlayoffSeed > 0 Then
                    ' The flag only moves one way: nothing in this method sets StillInPlayoffs
                    ' back to True, so a team flagged here is skipped by every later
                    ' StillInPlayoffs search.
                    TeamList.Item(I).StillInPlayoffs = False
                End If
            Next I

            ' In "7-7" only stage 2 adds games. With Rd 1 that means Cgd above 316 up to 328, and
            ' stages 3 and 4 fall through with no games added.
            If Playoffdate = 2 Then
                LossTeam = 0
                WinTeam = 0
                ' Keeps the last conference-1 team still in, so exactly one must remain. LossTeam
                ' starts as the conference-1 champion.
                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 1 And TeamList.Item(I).StillInPlayoffs = True Then
                        ' WinWinsS is taken from the same TeamList entry as LossTeam, so the
                        ' comparison below always uses the Wins of the team that was kept, not of
                        ' an earlier match.
                        WinWinsS = TeamList.Item(I).Wins
                        LossTeam = TeamList.Item(I).TeamID
                    End If
                Next I

                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 2 And TeamList.Item(I).StillInPlayoffs = True Then
                        ' This mirrors the conference-1 search, and WinWinsB stays paired with
                        ' WinTeam. If no conference-2 team is still in, both stay 0 and no swap
                        ' can happen below.
                        WinWinsB = TeamList.Item(I).Wins
                        WinTeam = TeamList.Item(I).TeamID
                    End If
                Next I

                ' If both teams have equal Wins, the conference-1 team keeps home court.
                If WinWinsB > WinWinsS Then
                    ' The exchange goes through temp so neither ID is lost. Example: conference 1
                    ' with 50 Wins against conference 2 with 55 swaps the pair, so conference 2
                    ' hosts games 1 and 2. At 55 against 55 the swap is skipped.
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                ' Finals use 2-3-2: LossTeam hosts games 1, 2, 6 and 7 on 318, 319, 326 and 328.
                ' Each game takes the next League.TotalGames as its GameNo, so the counter is
                ' raised before it is read and game numbers continue from the existing schedule.
                PickGame = New clsSchedule
                PickGame.GameDate = 318
                League.TotalGames = League.TotalGames + 1
                ' Example: if League.TotalGames is 1230 on entry, these seven games get GameNo
                ' 1231 to 1237, and TotalGames is left at 1237 for whatever schedules next.
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ' ScheduleList is indexed by GameDate, so each game goes into the list for its
                ' day.
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 319
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                ' Games 3, 4 and 5 switch Home and Visitor, so the team without home court plays
                ' three in a row at home on 321, 322 and 324.
                PickGame = New clsSchedule
                PickGame.GameDate = 321
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 322
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 324
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 326
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                ' Games 6 and 7 go back to LossTeam. All seven games are added now even though
                ' four losses can end a series sooner, and nothing in this method removes games
                ' that are not needed.
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 328
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)
            End If
        ElseIf PlayoffType = "7-7-7" Then
            ' This is the same four-loss elimination as "7-7", checked over all League.NumTeams
            ' entries before the stage is acted on.
            For I = 1 To League.NumTeams
                If TeamList.Item(I).PlayoffLosses = 4 And TeamList.Item(I).PlayoffSeed > 0 Then
                    TeamList.Item(I).StillInPlayoffs = False
                End If
            Next I

            ' In "7-7-7", stage 2 holds the two conference finals on shared dates, and stage 3 the
            ' final between their winners. Example: Rd 1 with Cgd 320 schedules the conference
            ' finals, and with Cgd 335 the final.
            If Playoffdate = 2 Then
                LossTeam = 0
                WinTeam = 0
                ' K = 0 doubles as the marker for "no survivor seen yet" in the test below. That
                ' works because the elimination loop only acts on teams with PlayoffSeed above 0.
                K = 0
                J = 0
                ' K ends as the best (lowest) remaining seed in conference 1 and J as the other
                ' one. This holds only when exactly two conference-1 teams are still in. Example:
                ' survivors seeded 3, then 1. The first pass gives K = 3, J = 0; the second sees 1
                ' < 3 and gives J = 3, K = 1.
                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 1 And TeamList.Item(I).StillInPlayoffs = True Then
                        ' The first survivor gets in through K = 0, since a positive seed is never
                        ' below 0. Each later survivor moves into K only if its seed is lower, and
                        ' the old K then drops to J.
                        If TeamList.Item(I).PlayoffSeed < K Or K = 0 Then
                            J = K
                            K = TeamList.Item(I).PlayoffSeed
                        Else
                            ' A survivor seeded worse than K overwrites J directly, so with a
                            ' third survivor J would simply hold the last one met in TeamList
                            ' order.
                            J = TeamList.Item(I).PlayoffSeed
                        End If
                    End If
                Next I

                ' This lookup does not check StillInPlayoffs. It relies on each seed being unique
                ' within a conference and on K and J both being nonzero.
                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 1 Then
                        If TeamList.Item(I).PlayoffSeed = K Then
                            ' Matching on seed alone means a team already flagged out that shares
                            ' K's or J's number in conference 1 would also match. Unique seeds per
                            ' conference keep the right team.
                            LossTeam = TeamList.Item(I).TeamID
                        ElseIf TeamList.Item(I).PlayoffSeed = J Then
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    End If
                Next I

                ' TeamID is used as the TeamList index. A tie in Wins leaves the better seed (K)
                ' at home.
                If TeamList.Item(WinTeam).Wins > TeamList.Item(LossTeam).Wins Then
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                ' Conference finals use 2-2-1-1-1: LossTeam hosts on 318, 319, 324 and 328. Both
                ' conferences play on the same dates.
                PickGame = New clsSchedule
                ' Conference 1 takes its game numbers first. Example: TotalGames 1230 on entry
                ' gives conference 1 GameNo 1231 to 1237 and conference 2 GameNo 1238 to 1244, so
                ' on each date the conference-1 game has the lower number.
                PickGame.GameDate = 318
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 319
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 321
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                ' Games 3 and 4 on 321 and 322 are at WinTeam's home. Unlike the final's 2-3-2,
                ' hosting then alternates game by game.
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 322
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 324
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 326
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 328
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                ' Game 7 on 328 gives LossTeam its fourth home date, the same count as in the
                ' 2-3-2 layout, but with game 5 at home instead of game 6.
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                ' K and J must be cleared again; otherwise conference-1 seeds would still be held
                ' when the conference-2 search runs.
                LossTeam = 0
                WinTeam = 0
                K = 0
                J = 0
                ' Same two-survivor seed search for conference 2, with the same rule that exactly
                ' two teams remain.
                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 2 And TeamList.Item(I).StillInPlayoffs = True Then
                        If TeamList.Item(I).PlayoffSeed < K Or K = 0 Then
                            J = K
                            K = TeamList.Item(I).PlayoffSeed
                        Else
                            J = TeamList.Item(I).PlayoffSeed
                        End If
                    End If
                Next I

                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 2 Then
                        If TeamList.Item(I).PlayoffSeed = K Then
                            LossTeam = TeamList.Item(I).TeamID
                        ElseIf TeamList.Item(I).PlayoffSeed = J Then
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    End If
                Next I

                ' This is the same rule as in conference 1: only strictly more Wins moves the
                ' worse seed to home court.
                If TeamList.Item(WinTeam).Wins > TeamList.Item(LossTeam).Wins Then
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                ' These seven games share the dates 318 to 328 with conference 1's series, so each
                ' of those ScheduleList days gains two entries in this branch.
                PickGame = New clsSchedule
                PickGame.GameDate = 318
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 319
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 321
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 322
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 324
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 326
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 328
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

            ElseIf Playoffdate = 3 Then
                ' Stage 3 in "7-7-7" arises only from Rd 1 with Cgd above 328 up to 340, or from
                ' Rd 2 with Cgd above 308. The conference-final losers were flagged out at the top
                ' of this same call, so only the two champions remain.
                LossTeam = 0
                WinTeam = 0

                ' Final between the two conference champions, scheduled 330 to 340 in 2-3-2.
                ' Exactly one team per conference must still be in, and a tie in Wins keeps the
                ' conference-1 team at home.
                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 1 And TeamList.Item(I).StillInPlayoffs = True Then
                        WinWinsS = TeamList.Item(I).Wins
                        LossTeam = TeamList.Item(I).TeamID
                    End If
                Next I

                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 2 And TeamList.Item(I).StillInPlayoffs = True Then
                        WinWinsB = TeamList.Item(I).Wins
                        WinTeam = TeamList.Item(I).TeamID
                    End If
                Next I

                ' Example: a conference-1 champion with 48 Wins against a conference-2 champion
                ' with 52 are swapped, so conference 2 hosts 330, 331, 338 and 340.
                If WinWinsB > WinWinsS Then
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                PickGame = New clsSchedule
                PickGame.GameDate = 330
                ' Example: TotalGames 1244 on entry gives the final GameNo 1245 to 1251.
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 331
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                ' Games 3, 4 and 5 on 333, 334 and 336 are at WinTeam's home, giving it three of
                ' the seven dates against LossTeam's four.
                PickGame.GameDate = 333
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 334
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 336
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 338
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 340
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)
            End If
        ElseIf PlayoffType = "7-7-7-7" Then
            ' "7-7-7-7" uses three scheduling stages after its opening series. Stage 2 pairs the
            ' winners of the first series, stage 3 holds the conference finals and stage 4 the
            ' final, and the same four-loss check runs first at each of them.
            For I = 1 To League.NumTeams
                If TeamList.Item(I).PlayoffLosses = 4 And TeamList.Item(I).PlayoffSeed > 0 Then
                    TeamList.Item(I).StillInPlayoffs = False
                End If
            Next I

            ' Stage 2 adds four series, two per conference, all on 318 to 328. That is 28 games,
            ' so League.TotalGames rises by 28 in this branch.
            If Playoffdate = 2 Then
                LossTeam = 0
                WinTeam = 0
                ' Pairs the winner of the 1-8 series (PlayoffWins = 4) with the winner of the 4-5
                ' series in conference 1. Both series must be decided before this runs. TeamList
                ' is indexed by TeamID below, so each TeamID must equal the team's position in
                ' TeamList.
                For I = 1 To League.NumTeams
                    ' Seeds 1 and 8 both write LossTeam, and seeds 4 and 5 both write WinTeam.
                    ' Only the entry with PlayoffWins = 4 writes, so the winner of each series
                    ' fills its side and the beaten team is skipped.
                    If TeamList.Item(I).PlayoffSeed = 1 And TeamList.Item(I).ConferenceID = 1 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            LossTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 8 And TeamList.Item(I).ConferenceID = 1 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            LossTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 4 And TeamList.Item(I).ConferenceID = 1 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 5 And TeamList.Item(I).ConferenceID = 1 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then

                            ' The ElseIf chain tests seed and conference together, so each
                            ' TeamList entry can fill at most one side in a single pass.
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    End If
                Next I

                ' Home court is set in two steps. This swap moves the better seed (lower number)
                ' into LossTeam. The next If moves the team with more regular-season Wins there.
                ' So Wins decide, and a tie in Wins goes to the better seed. Example: seed 4 with
                ' 50 wins against seed 8 with 52 wins. After this swap LossTeam is seed 4; then 52
                ' > 50 swaps them, and seed 8 hosts.
                If TeamList.Item(WinTeam).PlayoffSeed < TeamList.Item(LossTeam).PlayoffSeed Then
                    temp = WinTeam
                    WinTeam = LossTeam
                    LossTeam = temp
                End If

                If TeamList.Item(WinTeam).Wins > TeamList.Item(LossTeam).Wins Then
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                PickGame = New clsSchedule
                PickGame.GameDate = 318
                League.TotalGames = League.TotalGames + 1
                ' Example: TotalGames 1230 on entry numbers conference 1's 1-8/4-5 series 1231 to
                ' 1237 and its 2-7/3-6 series 1238 to 1244, then conference 2's two series 1245 to
                ' 1251 and 1252 to 1258.
                PickGame.GameNo = League.TotalGames
                ' LossTeam is the team with home court. It hosts games 1, 2, 5 and 7 on 318, 319,
                ' 324 and 328 (2-2-1-1-1).
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 319
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 321
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 322
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 324
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 326
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 328
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                'make last 2 game
                LossTeam = 0
                ' WinTeam and LossTeam must be cleared here. The search only writes a team when it
                ' finds a winner, so otherwise the previous pair would carry over.
                WinTeam = 0
                ' Same pairing for the winners of the 2-7 and 3-6 series in conference 1.
                For I = 1 To League.NumTeams
                    If TeamList.Item(I).PlayoffSeed = 2 And TeamList.Item(I).ConferenceID = 1 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            ' Seeds 2 and 7 fill LossTeam and seeds 3 and 6 fill WinTeam, so the
                            ' 2-7 winner starts as host and the swaps below settle the final
                            ' order.
                            LossTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 7 And TeamList.Item(I).ConferenceID = 1 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            LossTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 3 And TeamList.Item(I).ConferenceID = 1 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 6 And TeamList.Item(I).ConferenceID = 1 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    End If
                Next I

                ' Example: seed 7 beats seed 2 and seed 3 beats seed 6. Since 3 < 7, seed 3 moves
                ' into LossTeam, and seed 7 moves back to host only if it has more Wins.
                If TeamList.Item(WinTeam).PlayoffSeed < TeamList.Item(LossTeam).PlayoffSeed Then
                    temp = WinTeam
                    WinTeam = LossTeam
                    LossTeam = temp
                End If

                If TeamList.Item(WinTeam).Wins > TeamList.Item(LossTeam).Wins Then
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                PickGame = New clsSchedule
                PickGame.GameDate = 318
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 319
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 321
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 322
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 324
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 326
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 328
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                'next team
                LossTeam = 0
                WinTeam = 0
                ' Same pairing for the 1-8 and 4-5 winners of conference 2.
                For I = 1 To League.NumTeams
                    If TeamList.Item(I).PlayoffSeed = 1 And TeamList.Item(I).ConferenceID = 2 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            LossTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 8 And TeamList.Item(I).ConferenceID = 2 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            LossTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 4 And TeamList.Item(I).ConferenceID = 2 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 5 And TeamList.Item(I).ConferenceID = 2 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    End If
                Next I

                ' Because the seed swap always runs before the Wins swap, the final order does not
                ' depend on which side of the search a team started on: more Wins hosts, and on
                ' equal Wins the lower seed does.
                If TeamList.Item(WinTeam).PlayoffSeed < TeamList.Item(LossTeam).PlayoffSeed Then
                    temp = WinTeam
                    WinTeam = LossTeam
                    LossTeam = temp
                End If

                If TeamList.Item(WinTeam).Wins > TeamList.Item(LossTeam).Wins Then
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                PickGame = New clsSchedule
                PickGame.GameDate = 318
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                ' Conference 2's first series takes the next seven GameNo values after both
                ' conference-1 series, on the same seven dates.
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 319
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 321
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 322
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 324
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 326
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 328
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                'next last team
                LossTeam = 0
                WinTeam = 0
                ' Same pairing for the 2-7 and 3-6 winners of conference 2.
                For I = 1 To League.NumTeams
                    If TeamList.Item(I).PlayoffSeed = 2 And TeamList.Item(I).ConferenceID = 2 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            LossTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 7 And TeamList.Item(I).ConferenceID = 2 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            LossTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 3 And TeamList.Item(I).ConferenceID = 2 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 6 And TeamList.Item(I).ConferenceID = 2 Then
                        If TeamList.Item(I).PlayoffWins = 4 Then
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    End If
                Next I

                ' Seeds 2 and 7 sit on the LossTeam side here too. A 2-seed winner stays host
                ' through this check, which only swaps when the 7 seed advanced against a 3 or 6.
                If TeamList.Item(WinTeam).PlayoffSeed < TeamList.Item(LossTeam).PlayoffSeed Then
                    temp = WinTeam
                    WinTeam = LossTeam
                    LossTeam = temp
                End If

                If TeamList.Item(WinTeam).Wins > TeamList.Item(LossTeam).Wins Then
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                PickGame = New clsSchedule
                PickGame.GameDate = 318
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 319
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 321
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 322
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 324
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 326
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 328
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

            ElseIf Playoffdate = 3 Then
                ' Here stage 3 holds the conference finals, not the final, since "7-7-7-7" has one
                ' more stage than "7-7-7". The search relies on the second-round losers having
                ' been flagged out by the loop at the top of this call.
                LossTeam = 0
                WinTeam = 0
                K = 0
                J = 0
                ' Same seed search as the "7-7-7" conference finals: exactly two conference-1
                ' teams must remain, with K the better seed.
                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 1 And TeamList.Item(I).StillInPlayoffs = True Then
                        If TeamList.Item(I).PlayoffSeed < K Or K = 0 Then
                            J = K
                            K = TeamList.Item(I).PlayoffSeed
                        Else
                            J = TeamList.Item(I).PlayoffSeed
                        End If
                    End If
                Next I

                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 1 Then
                        If TeamList.Item(I).PlayoffSeed = K Then
                            LossTeam = TeamList.Item(I).TeamID
                        ElseIf TeamList.Item(I).PlayoffSeed = J Then
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    End If
                Next I

                ' No seed swap is needed here, unlike stage 2, because the search has already put
                ' the better seed K in LossTeam. Only strictly more Wins changes the host.
                If TeamList.Item(WinTeam).Wins > TeamList.Item(LossTeam).Wins Then
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                ' Conference finals here run 330 to 340 in a 2-2-1-1-1 pattern: LossTeam hosts on
                ' 330, 331, 336 and 340.
                PickGame = New clsSchedule
                PickGame.GameDate = 330
                League.TotalGames = League.TotalGames + 1
                ' Example: TotalGames 1258 on entry gives conference 1 GameNo 1259 to 1265, and
                ' conference 2 then takes 1266 to 1272 on the same dates.
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 331
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 333
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 334
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 336
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 338
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 340
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                LossTeam = 0
                WinTeam = 0
                K = 0
                J = 0
                ' Same seed search for conference 2.
                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 2 And TeamList.Item(I).StillInPlayoffs = True Then
                        If TeamList.Item(I).PlayoffSeed < K Or K = 0 Then
                            J = K
                            K = TeamList.Item(I).PlayoffSeed
                        Else
                            J = TeamList.Item(I).PlayoffSeed
                        End If
                    End If
                Next I

                ' This is the same seed-only lookup for conference 2. It needs K and J to be
                ' nonzero and unique among conference-2 seeds so that each side gets the right
                ' TeamID.
                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 2 Then
                        If TeamList.Item(I).PlayoffSeed = K Then
                            LossTeam = TeamList.Item(I).TeamID
                        ElseIf TeamList.Item(I).PlayoffSeed = J Then
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    End If
                Next I

                If TeamList.Item(WinTeam).Wins > TeamList.Item(LossTeam).Wins Then
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                PickGame = New clsSchedule
                PickGame.GameDate = 330
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 331
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 333
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 334
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 336
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 338
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 340
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

            ElseIf Playoffdate = 4 Then

                ' Stage 4 comes only from Rd 1 with Cgd above 340, so this final is reached only
                ' through Rd 1, after the conference-final losers were flagged out at the top of
                ' the call.
                LossTeam = 0
                WinTeam = 0

                ' Final scheduled 342 to 352 in 2-3-2, with the same one-survivor-per-conference
                ' rule and the same tie rule.
                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 1 And TeamList.Item(I).StillInPlayoffs = True Then
                        WinWinsS = TeamList.Item(I).Wins
                        LossTeam = TeamList.Item(I).TeamID
                    End If
                Next I

                For I = 1 To League.NumTeams
                    If TeamList.Item(I).ConferenceID = 2 And TeamList.Item(I).StillInPlayoffs = True Then
                        WinWinsB = TeamList.Item(I).Wins
                        WinTeam = TeamList.Item(I).TeamID
                    End If
                Next I

                ' Example: 60 Wins for conference 1 against 60 for conference 2 is not strictly
                ' greater, so conference 1 keeps 342, 343, 350 and 352.
                If WinWinsB > WinWinsS Then
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                PickGame = New clsSchedule
                PickGame.GameDate = 342
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 343
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 345
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                ' Games 3, 4 and 5 on 345, 346 and 348 are at WinTeam's home, in the same 2-3-2
                ' layout as the "7-7" and "7-7-7" finals, shifted to later dates.
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 346
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 348
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 350
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 352
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)
            End If
        ElseIf PlayoffType = "1-1-3" Then
            ' The range is fixed at 33 to 48 rather than League.NumTeams, so this branch reads and
            ' changes only those sixteen positions, and TeamList must hold at least 48 entries.
            For I = 33 To 48
                ' A single loss eliminates a team in the "1-1-3" group.
                If TeamList.Item(I).PlayoffLosses = 1 And TeamList.Item(I).PlayoffSeed > 0 Then
                    TeamList.Item(I).StillInPlayoffs = False
                End If
            Next I

            ' Stage 2 here adds no games and leaves League.TotalGames unchanged. It only completes
            ' games already on day 308 by writing in the winners of the single-game round.
            If Playoffdate = 2 Then
                WinTeam = 0
                ' In the "1-1-3" group one win decides a game, so PlayoffWins = 1 marks the winner
                ' of the 4-versus-5 game. Only teams 33 to 48 are searched.
                For I = 33 To 48
                    ' There is no ConferenceID filter. Within positions 33 to 48, each of the
                    ' seeds 3, 4, 5 and 6 must appear once, or a later match would overwrite
                    ' WinTeam.
                    If TeamList.Item(I).PlayoffSeed = 4 Then
                        If TeamList.Item(I).PlayoffWins = 1 Then

                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 5 Then
                        If TeamList.Item(I).PlayoffWins = 1 Then

                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    End If
                Next I
                ' Expects games already placed on day 308 with Visitor 0 as the open slot. If no 4
                ' or 5 seed has a win, WinTeam stays 0 and the slot is left open.
                For I = 1 To ScheduleList(308).Count
                    If ScheduleList(308).Item(I).Visitor = 0 And ScheduleList(308).Item(I).Home > 32 Then
                        ScheduleList(308).Item(I).Visitor = WinTeam
                        I = ScheduleList(308).Count
                    End If
                Next I

                ' WinTeam is zeroed again, so a missing 3/6 winner writes 0 into the open slot
                ' instead of repeating the 4/5 winner.
                WinTeam = 0
                For I = 33 To 48
                    If TeamList.Item(I).PlayoffSeed = 3 Then
                        If TeamList.Item(I).PlayoffWins = 1 Then

                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    ElseIf TeamList.Item(I).PlayoffSeed = 6 Then
                        If TeamList.Item(I).PlayoffWins = 1 Then

                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    End If
                Next I
                ' This loop has no early exit, so the 3/6 winner fills every game on day 308 that
                ' is still open with a Home above 32, not just the first one.
                For I = 1 To ScheduleList(308).Count
                    If ScheduleList(308).Item(I).Visitor = 0 And ScheduleList(308).Item(I).Home > 32 Then
                        ScheduleList(308).Item(I).Visitor = WinTeam
                    End If
                Next I
            ElseIf Playoffdate = 3 Then

                ' Stage 3 is a best-of-three between the two teams still in among positions 33 to
                ' 48, chosen after this call has flagged out the single-game losers.
                LossTeam = 0
                WinTeam = 0

                ' The first remaining team becomes LossTeam and any later one overwrites WinTeam,
                ' so exactly two teams in 33 to 48 must remain. On equal Wins, the lower-numbered
                ' team hosts.
                For I = 33 To 48
                    If TeamList.Item(I).StillInPlayoffs = True Then
                        ' LossTeam = 0 is the test for the first survivor. Once it is set, every
                        ' later survivor goes to WinTeam, and the last one met overwrites any
                        ' before it.
                        If LossTeam = 0 Then
                            WinWinsS = TeamList.Item(I).Wins
                            LossTeam = TeamList.Item(I).TeamID
                        Else
                            WinWinsB = TeamList.Item(I).Wins
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    End If
                Next I

                ' Example: the first survivor has 40 Wins and the second 44. The swap gives the
                ' second team games 1 and 3 on 311 and 315.
                If WinWinsB > WinWinsS Then
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                ' Best of three: LossTeam hosts games 1 and 3 on 311 and 315.
                PickGame = New clsSchedule
                PickGame.GameDate = 311
                ' TotalGames rises by three here. Game 3 on 315 is added even though the series
                ' can be decided in two games, and nothing in this method removes it.
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 313
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 315
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)
            End If
        ElseIf PlayoffType = "3-5" Then
            ' Each Rd from 3 up covers its own block of eight teams: Rd 3 gives 49 to 56 and Rd 4
            ' gives 57 to 64. Two losses eliminate a team here.
            For I = 49 + (Rd - 3) * 8 To 48 + (Rd - 2) * 8
                ' In this format a team is flagged out at two losses, and only within the block
                ' for this Rd. Teams in other blocks keep their flags and counts.
                If TeamList.Item(I).PlayoffLosses = 2 And TeamList.Item(I).PlayoffSeed > 0 Then
                    TeamList.Item(I).StillInPlayoffs = False
                End If
            Next I

            ' For Rd 3 and above, stage 2 needs Cgd above 339. With Cgd 339 or less, this branch
            ' only flags eliminations and the reset below still runs.
            If Playoffdate = 2 Then
                LossTeam = 0
                WinTeam = 0

                ' Same two-survivor pick within the Rd's eight-team block, but DivWins decides
                ' home court. On equal DivWins, the lower-numbered team hosts.
                For I = 49 + (Rd - 3) * 8 To 48 + (Rd - 2) * 8
                    ' As in "1-1-3", the first survivor fills LossTeam and any later one fills
                    ' WinTeam, so exactly two teams in the block must still be in.
                    If TeamList.Item(I).StillInPlayoffs = True Then
                        If LossTeam = 0 Then
                            WinWinsS = TeamList.Item(I).DivWins
                            LossTeam = TeamList.Item(I).TeamID
                        Else
                            WinWinsB = TeamList.Item(I).DivWins
                            WinTeam = TeamList.Item(I).TeamID
                        End If
                    End If
                Next I

                ' Example: survivors at positions 50 and 54 with DivWins 10 and 12. The swap puts
                ' position 54 in LossTeam, so it hosts 342, 343 and 349.
                If WinWinsB > WinWinsS Then
                    temp = LossTeam
                    LossTeam = WinTeam
                    WinTeam = temp
                End If

                ' Best of five: LossTeam hosts games 1, 2 and 5 on 342, 343 and 349.
                PickGame = New clsSchedule
                PickGame.GameDate = 342
                League.TotalGames = League.TotalGames + 1
                ' Example: Rd 4 with TotalGames 1300 gives GameNo 1301 to 1305. The dates are
                ' fixed, so every call that reaches this branch adds its series to the same days
                ' 342 to 349.
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 343
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 346
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 347
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                ' Games 3 and 4 on 346 and 347 are WinTeam's only home dates, and LossTeam hosts
                ' the deciding game 5.
                PickGame.Home = WinTeam
                PickGame.Visitor = LossTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)

                PickGame = New clsSchedule
                PickGame.GameDate = 349
                League.TotalGames = League.TotalGames + 1
                PickGame.GameNo = League.TotalGames
                PickGame.Home = LossTeam
                PickGame.Visitor = WinTeam
                ScheduleList(PickGame.GameDate).Add(PickGame)
            End If

        End If

        ' The reset runs last because the pairing above reads PlayoffWins from the round just
        ' finished. It also runs when Playoffdate is 1 and nothing was scheduled. Rd 1 clears
        ' every team, Rd 2 clears only teams 33 to 48, and Rd 3 and above clear only their
        ' eight-team block.
        If Rd = 1 Then
            ' Rd 1 clears all League.NumTeams teams, including positions 33 to 48 and the
            ' eight-team blocks, so any counts kept there are zeroed too.
            For I = 1 To League.NumTeams
                TeamList.Item(I).PlayoffWins = 0
                TeamList.Item(I).PlayoffLosses = 0
            Next I
        ElseIf Rd = 2 Then
            For I = 33 To 48
                ' Rd 2 clears only positions 33 to 48, the same range the "1-1-3" branch uses, and
                ' leaves the counts of every other team as they were.
                TeamList.Item(I).PlayoffWins = 0
                TeamList.Item(I).PlayoffLosses = 0
            Next I
        ElseIf Rd >= 3 Then
            ' Example: Rd 4 clears positions 57 to 64 only, using the same block formula as the
            ' "3-5" branch, so the other eight-team blocks are not touched.
            For I = 49 + (Rd - 3) * 8 To 48 + (Rd - 2) * 8
                TeamList.Item(I).PlayoffWins = 0
                TeamList.Item(I).PlayoffLosses = 0
            Next I
        End If

    End Sub

End Class
