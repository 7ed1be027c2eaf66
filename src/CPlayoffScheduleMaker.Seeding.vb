' Turns an ordered list of playoff qualifiers into seeds, appearance counts and scheduled games
' for one round, all inside the single method PickSeeds. The caller must first fill the
' class-level Top6 and Bottom6 arrays with TeamList indices. The method reorders those arrays in
' place wherever a lower seed has more wins, so anything that reads them afterwards sees
' host-first order within each pair. Its results go into shared state: PlayoffSeed,
' StillInPlayoffs and TeamPlayoffs on TeamList entries, per-slot counts on NonPlayerList entries,
' the running League.TotalGames counter, and the per-date lists in ScheduleList. The work done
' depends first on round and then on PlayoffType. Every game is built by the same fixed sequence
' of steps.
Partial Public Class CPlayoffScheduleMaker
    ''' <summary>
    ''' Seeds the teams for one playoff round, credits each qualifier's coach and team with one
    ''' appearance, and adds the round's games to ScheduleList. Top6 and Bottom6 must already hold
    ''' TeamList indices for this round in seed order, best first. Round 1 uses both groups; round 2
    ''' and later use Top6 only. A round below 1 matches no branch and changes nothing.
    ''' </summary>
    Private Sub PickSeeds(ByVal round As Short)
        'Pick home/visitor crap and put in schedule
        Dim Teams As Short
        ' i is both the TeamList index in the clearing loops and the seed number in the seeding
        ' loops, so the team in slot i of Top6 or Bottom6 gets PlayoffSeed i directly, with no
        ' offset.
        Dim i As Short
        ' temp holds a TeamList index, not a win total, while two slots of Top6 or Bottom6 are
        ' exchanged. Every swap below uses it in the same three steps, so afterwards both slots
        ' still hold indices that were already in the array.
        Dim temp As Short
        ' game is pointed at a new clsSchedule before each game is filled in, so fields set for
        ' one game never carry into the next one added.
        Dim game As clsSchedule
        game = New clsSchedule

        ' Round 1 first clears the seed and playoff flag of every team from 1 to League.NumTeams.
        ' Teams that miss the cut are left with seed 0 and StillInPlayoffs False.
        If round = 1 Then
            'Set playoff numbers/variables :)
            Teams = League.NumTeams
            ' The loop covers TeamList indices 1 through League.NumTeams, so in a 12-team league
            ' it clears entries 1 to 12 before the seeding loops below flag only the qualifiers.
            For i = 1 To Teams
                TeamList.Item(i).PlayoffSeed = 0
                ' StillInPlayoffs is set False here even for teams that are about to qualify.
                ' Within this range, a team ends up True only if it sits in one of the slots the
                ' seeding loop below reaches.
                TeamList.Item(i).StillInPlayoffs = False
            Next i

            ' A 12-team league seeds two teams from each group, a 16-team league four, and any
            ' other size eight. Both groups number their seeds from 1, so two teams hold each seed
            ' number. Top6 and Bottom6 need at least that many entries.
            If Teams = 12 Then
                ' With 12 teams, i runs from 1 to 2, so four teams are flagged. Top6(1) and
                ' Bottom6(1) both get PlayoffSeed 1, and Top6(2) and Bottom6(2) both get
                ' PlayoffSeed 2.
                For i = 1 To 2
                    TeamList.Item(Top6(i)).PlayoffSeed = i
                    TeamList.Item(Top6(i)).StillInPlayoffs = True
                    TeamList.Item(Bottom6(i)).PlayoffSeed = i
                    TeamList.Item(Bottom6(i)).StillInPlayoffs = True
                Next i
            ElseIf Teams = 16 Then
                ' With 16 teams, i runs from 1 to 4, which flags eight teams in all: four from
                ' each group, seeded 1 to 4 in each.
                For i = 1 To 4
                    TeamList.Item(Top6(i)).PlayoffSeed = i
                    TeamList.Item(Top6(i)).StillInPlayoffs = True
                    TeamList.Item(Bottom6(i)).PlayoffSeed = i
                    TeamList.Item(Bottom6(i)).StillInPlayoffs = True
                Next i
            Else
                ' Any other NumTeams, for example 20, takes this branch and flags sixteen teams,
                ' seeded 1 to 8 in each group. Top6 and Bottom6 must then each hold eight valid
                ' TeamList indices.
                For i = 1 To 8
                    TeamList.Item(Top6(i)).PlayoffSeed = i
                    TeamList.Item(Top6(i)).StillInPlayoffs = True
                    TeamList.Item(Bottom6(i)).PlayoffSeed = i
                    TeamList.Item(Bottom6(i)).StillInPlayoffs = True
                Next i
            End If

            ' The format string sets how many teams are credited and scheduled: two per group for
            ' "7-7", four for "7-7-7", eight for "7-7-7-7". This is separate from the seed count
            ' above, which comes from the number of teams. If PlayoffType matches none of these
            ' three strings exactly, seeds and flags are set but nobody is credited and no games
            ' are added.
            If PlayoffType = "7-7" Then
                ' Each qualifier's coach, as returned by GetCoachID(1), gets one added to the
                ' playoff count for slot 1. The same slot number goes to GetPlayoffs and as the
                ' second argument of SetPlayoffs. Both must match, or the count read is not the
                ' count written.
                NonPlayerList.Item(TeamList.Item(Top6(1)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(1)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                ' The argument is evaluated before SetPlayoffs runs, so the stored value is the
                ' slot 1 count just read plus one. A coach whose count reads 3 is set to 4.
                NonPlayerList.Item(TeamList.Item(Top6(2)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(2)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                ' Bottom6 qualifiers are credited in slot 1 exactly as Top6 ones are. The group
                ' only decides which TeamList entry supplies the coach index through
                ' GetCoachID(1).
                NonPlayerList.Item(TeamList.Item(Bottom6(1)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(1)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(2)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(2)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)

                ' Team appearances are credited before the home-court swap below. The swap only
                ' reorders teams within these same slots, so each qualifier is credited once
                ' either way.
                TeamList.Item(Top6(1)).TeamPlayoffs = TeamList.Item(Top6(1)).TeamPlayoffs + 1
                TeamList.Item(Top6(2)).TeamPlayoffs = TeamList.Item(Top6(2)).TeamPlayoffs + 1
                ' Bottom6 qualifiers get the same single increment, so TeamPlayoffs alone does not
                ' show which group a team qualified from.
                TeamList.Item(Bottom6(1)).TeamPlayoffs = TeamList.Item(Bottom6(1)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(2)).TeamPlayoffs = TeamList.Item(Bottom6(2)).TeamPlayoffs + 1

                ' If the lower seed has more wins than the higher seed it meets, the two are
                ' swapped in Top6. The team with more wins then hosts games one, two, five and
                ' seven. The test is strict, so on equal wins the seed order stands. The swap
                ' happens in place, after PlayoffSeed was set. A swapped team keeps its original
                ' PlayoffSeed while its Top6 slot changes, and anything that reads Top6 later sees
                ' the new order.
                If TeamList.Item(Top6(2)).Wins > TeamList.Item(Top6(1)).Wins Then
                    ' Suppose Top6(1) is 5 with 48 wins and Top6(2) is 9 with 50 wins. Then temp
                    ' takes 9, Top6(2) becomes 5 and Top6(1) becomes 9, so team 9 hosts game one
                    ' while still carrying PlayoffSeed 2.
                    temp = Top6(2)
                    Top6(2) = Top6(1)
                    Top6(1) = temp
                End If

                game = New clsSchedule
                ' The series has seven games, on dates 306, 307, 309, 310, 312, 314 and 316.
                ' Top6(1) hosts games one, two, five and seven, and Top6(2) hosts three, four and
                ' six. All seven are added at once, and nothing here removes later games if a
                ' series is decided early.
                game.GameDate = 306   '18 - 1 = 17wk
                ' The counter is bumped before GameNo is read, so each game takes the next number
                ' and no two games share one. Every game below, byes included, repeats these two
                ' steps in this order.
                League.TotalGames = League.TotalGames + 1
                ' Suppose League.TotalGames is 100 on entry. The seven Top6 games take GameNo 101
                ' to 107 and the seven Bottom6 games take 108 to 114, which leaves the counter at
                ' 114 for whatever is scheduled next.
                game.GameNo = League.TotalGames
                ' Home and Visitor hold TeamList indices read from Top6 after the wins check. They
                ' name the teams now in slots 1 and 2, which may differ from the seed order set
                ' earlier.
                game.Home = Top6(1)
                game.Visitor = Top6(2)
                ' ScheduleList is indexed by date, so GameDate must be set before this Add. Games
                ' on the same date go in the order written here, which is also their GameNo order.
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                ' The second game keeps the same host as the first, so Top6(1) hosts on both 306
                ' and 307.
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(1)
                game.Visitor = Top6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' From the third game the roles flip and Top6(2) hosts the games on 309 and 310.
                game.Home = Top6(2)
                game.Visitor = Top6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(2)
                game.Visitor = Top6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                ' Home court returns to Top6(1) for the fifth game, on 312.
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(1)
                game.Visitor = Top6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' Top6(2) hosts the sixth game, on 314, which is its third and last home date in
                ' the series.
                game.Home = Top6(2)
                game.Visitor = Top6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The seventh game, on 316, goes back to Top6(1), giving it four home dates to
                ' three.
                game.Home = Top6(1)
                game.Visitor = Top6(2)
                ' Once this Add runs, the Top6 series fills seven consecutive GameNo values with
                ' no Bottom6 game between them.
                ScheduleList(game.GameDate).Add(game)

                ' The Bottom6 series is built the same way as the Top6 one but on its own. It has
                ' its own wins check and the same seven dates, so each of those dates holds one
                ' game from each group. Its checks run only after every Top6 game is added, so
                ' Bottom6 games always take the higher numbers.
                If TeamList.Item(Bottom6(2)).Wins > TeamList.Item(Bottom6(1)).Wins Then
                    ' This is the same three-step exchange as in Top6, reusing temp. The Top6 swap
                    ' no longer needs its value at this point.
                    temp = Bottom6(2)
                    Bottom6(2) = Bottom6(1)
                    Bottom6(1) = temp
                End If

                game = New clsSchedule
                ' ScheduleList(306) now receives its second entry after the Top6 game added
                ' earlier. Within that date the Top6 game comes first and has a GameNo seven
                ' lower.
                game.GameDate = 306
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(1)
                game.Visitor = Bottom6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' Bottom6(1) hosts the first two games, on 306 and 307, whichever team the check
                ' above left in that slot.
                game.Home = Bottom6(1)
                game.Visitor = Bottom6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' As in the Top6 series, the higher Bottom6 slot hosts the third and fourth games.
                game.Home = Bottom6(2)
                game.Visitor = Bottom6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(2)
                game.Visitor = Bottom6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(1)
                game.Visitor = Bottom6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(2)
                game.Visitor = Bottom6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' This last Bottom6 game brings the format to fourteen games, so League.TotalGames
                ' ends fourteen higher than on entry.
                game.Home = Bottom6(1)
                game.Visitor = Bottom6(2)
                ScheduleList(game.GameDate).Add(game)
            ElseIf PlayoffType = "7-7-7" Then
                ' The "7-7-7" format credits eight coaches, four from each group, still in slot 1.
                ' Round 1 credit therefore goes to the same slot whichever of the three formats is
                ' used.
                NonPlayerList.Item(TeamList.Item(Top6(1)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(1)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Top6(2)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(2)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Top6(3)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(3)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Top6(4)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(4)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(1)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(1)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(2)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(2)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(3)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(3)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(4)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(4)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)

                ' Eight TeamPlayoffs increments follow, one per qualifier, again made before any
                ' home-court swap.
                TeamList.Item(Top6(1)).TeamPlayoffs = TeamList.Item(Top6(1)).TeamPlayoffs + 1
                TeamList.Item(Top6(2)).TeamPlayoffs = TeamList.Item(Top6(2)).TeamPlayoffs + 1
                TeamList.Item(Top6(3)).TeamPlayoffs = TeamList.Item(Top6(3)).TeamPlayoffs + 1
                TeamList.Item(Top6(4)).TeamPlayoffs = TeamList.Item(Top6(4)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(1)).TeamPlayoffs = TeamList.Item(Bottom6(1)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(2)).TeamPlayoffs = TeamList.Item(Bottom6(2)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(3)).TeamPlayoffs = TeamList.Item(Bottom6(3)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(4)).TeamPlayoffs = TeamList.Item(Bottom6(4)).TeamPlayoffs + 1

                ' Seeds 1 and 4 play each other, and so do 2 and 3. Each pair is checked on its
                ' own. After both checks Top6(1) may hold the original fourth seed, and Top6(2)
                ' may hold the original third.
                If TeamList.Item(Top6(4)).Wins > TeamList.Item(Top6(1)).Wins Then
                    ' Suppose Top6 holds 3, 7, 11, 14 and team 14 has more wins than team 3. Slots
                    ' 1 and 4 exchange to give 14, 7, 11, 3, so team 14 hosts games one and two
                    ' against team 3.
                    temp = Top6(4)
                    Top6(4) = Top6(1)
                    Top6(1) = temp
                End If

                ' Continuing the example, if team 11 also has more wins than team 7, the array
                ' becomes 14, 11, 7, 3. The two checks never touch each other's slots, so their
                ' order does not matter.
                If TeamList.Item(Top6(3)).Wins > TeamList.Item(Top6(2)).Wins Then
                    temp = Top6(3)
                    Top6(3) = Top6(2)
                    Top6(2) = temp
                End If

                ' On each date the 1 v 4 game is added before the 2 v 3 game, so the 1 v 4 series
                ' takes the lower GameNo on every date. Per group that is 14 games over the seven
                ' dates.
                game = New clsSchedule
                game.GameDate = 306   '18 - 1 = 17wk
                League.TotalGames = League.TotalGames + 1
                ' Suppose League.TotalGames is N on entry. The 1 v 4 game on 306 gets N+1 and the
                ' 2 v 3 game gets N+2, and each later date adds two more. The Top6 games therefore
                ' use N+1 to N+14 and the Bottom6 games use N+15 to N+28.
                game.GameNo = League.TotalGames
                game.Home = Top6(1)
                game.Visitor = Top6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                ' The second game on the same date goes into the same ScheduleList(306) list,
                ' after the 1 v 4 game.
                game.GameDate = 306   '18 - 1 = 17wk
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(2)
                game.Visitor = Top6(3)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(1)
                game.Visitor = Top6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(2)
                game.Visitor = Top6(3)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' On 309 and 310 the higher slot of each pair hosts, so Top6(4) hosts Top6(1)
                ' here.
                game.Home = Top6(4)
                game.Visitor = Top6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' Top6(3) hosts Top6(2) on the same date, mirroring the other pair.
                game.Home = Top6(3)
                game.Visitor = Top6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(4)
                game.Visitor = Top6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(3)
                game.Visitor = Top6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' Home court goes back to the lower slots for the fifth games, on 312.
                game.Home = Top6(1)
                game.Visitor = Top6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(2)
                game.Visitor = Top6(3)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' On 314 the higher slots host again, for their third and last home game.
                game.Home = Top6(4)
                game.Visitor = Top6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(3)
                game.Visitor = Top6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The games on 316 are the seventh of each series and are hosted by Top6(1) and
                ' Top6(2).
                game.Home = Top6(1)
                game.Visitor = Top6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(2)
                game.Visitor = Top6(3)
                ScheduleList(game.GameDate).Add(game)

                ' This uses the same pairing and strict wins test as the top group, applied to
                ' Bottom6.
                If TeamList.Item(Bottom6(4)).Wins > TeamList.Item(Bottom6(1)).Wins Then
                    ' Suppose Bottom6 holds 2, 6, 10, 13 and only team 13 has more wins than team
                    ' 2. The array becomes 13, 6, 10, 2, and the 2 v 3 pair keeps its order.
                    temp = Bottom6(4)
                    Bottom6(4) = Bottom6(1)
                    Bottom6(1) = temp
                End If
                If TeamList.Item(Bottom6(3)).Wins > TeamList.Item(Bottom6(2)).Wins Then
                    temp = Bottom6(3)
                    Bottom6(3) = Bottom6(2)
                    Bottom6(2) = temp
                End If

                game = New clsSchedule
                game.GameDate = 306   '18 - 1 = 17wk
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The first Bottom6 game takes GameNo N+15. ScheduleList(306) ends with four
                ' entries in this order: Top6 1 v 4, Top6 2 v 3, Bottom6 1 v 4, Bottom6 2 v 3.
                game.Home = Bottom6(1)
                game.Visitor = Bottom6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 306   '18 - 1 = 17wk
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(2)
                game.Visitor = Bottom6(3)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(1)
                game.Visitor = Bottom6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(2)
                game.Visitor = Bottom6(3)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The Bottom6 games on 309 and 310 are hosted by slots 4 and 3, as in the Top6
                ' series.
                game.Home = Bottom6(4)
                game.Visitor = Bottom6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(3)
                game.Visitor = Bottom6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(4)
                game.Visitor = Bottom6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(3)
                game.Visitor = Bottom6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The fifth Bottom6 games, on 312, return to the lower slots as hosts.
                game.Home = Bottom6(1)
                game.Visitor = Bottom6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(2)
                game.Visitor = Bottom6(3)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The Bottom6 games on 314 are hosted by slots 4 and 3, each team's third home
                ' date.
                game.Home = Bottom6(4)
                game.Visitor = Bottom6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(3)
                game.Visitor = Bottom6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(1)
                game.Visitor = Bottom6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' This is the twenty-eighth and last game of the "7-7-7" format, and it takes
                ' GameNo N+28.
                game.Home = Bottom6(2)
                game.Visitor = Bottom6(3)
                ScheduleList(game.GameDate).Add(game)
            ElseIf PlayoffType = "7-7-7-7" Then
                ' The "7-7-7-7" format credits sixteen coaches in slot 1, covering slots 1 to 8 of
                ' each group. Both arrays must hold eight entries here.
                NonPlayerList.Item(TeamList.Item(Top6(1)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(1)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Top6(2)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(2)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Top6(3)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(3)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Top6(4)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(4)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Top6(5)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(5)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Top6(6)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(6)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Top6(7)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(7)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Top6(8)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(8)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(1)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(1)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(2)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(2)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(3)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(3)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(4)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(4)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(5)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(5)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(6)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(6)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(7)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(7)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)
                NonPlayerList.Item(TeamList.Item(Bottom6(8)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Bottom6(8)).GetCoachID(1)).GetPlayoffs(1) + 1, 1)

                ' Sixteen TeamPlayoffs increments follow, one per qualifier, all made before the
                ' swaps below.
                TeamList.Item(Top6(1)).TeamPlayoffs = TeamList.Item(Top6(1)).TeamPlayoffs + 1
                TeamList.Item(Top6(2)).TeamPlayoffs = TeamList.Item(Top6(2)).TeamPlayoffs + 1
                TeamList.Item(Top6(3)).TeamPlayoffs = TeamList.Item(Top6(3)).TeamPlayoffs + 1
                TeamList.Item(Top6(4)).TeamPlayoffs = TeamList.Item(Top6(4)).TeamPlayoffs + 1
                TeamList.Item(Top6(5)).TeamPlayoffs = TeamList.Item(Top6(5)).TeamPlayoffs + 1
                TeamList.Item(Top6(6)).TeamPlayoffs = TeamList.Item(Top6(6)).TeamPlayoffs + 1
                TeamList.Item(Top6(7)).TeamPlayoffs = TeamList.Item(Top6(7)).TeamPlayoffs + 1
                TeamList.Item(Top6(8)).TeamPlayoffs = TeamList.Item(Top6(8)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(1)).TeamPlayoffs = TeamList.Item(Bottom6(1)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(2)).TeamPlayoffs = TeamList.Item(Bottom6(2)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(3)).TeamPlayoffs = TeamList.Item(Bottom6(3)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(4)).TeamPlayoffs = TeamList.Item(Bottom6(4)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(5)).TeamPlayoffs = TeamList.Item(Bottom6(5)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(6)).TeamPlayoffs = TeamList.Item(Bottom6(6)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(7)).TeamPlayoffs = TeamList.Item(Bottom6(7)).TeamPlayoffs + 1
                TeamList.Item(Bottom6(8)).TeamPlayoffs = TeamList.Item(Bottom6(8)).TeamPlayoffs + 1

                ' Eight-team groups pair 1 v 8, 2 v 7, 3 v 6 and 4 v 5, and each pair gets its own
                ' wins check. The lower slot of each pair then hosts games one, two, five and
                ' seven.
                If TeamList.Item(Top6(8)).Wins > TeamList.Item(Top6(1)).Wins Then
                    ' Suppose Top6(8) holds a team with 52 wins and Top6(1) holds one with 51.
                    ' They exchange, and the former eighth seed hosts games one, two, five and
                    ' seven while keeping PlayoffSeed 8.
                    temp = Top6(8)
                    Top6(8) = Top6(1)
                    Top6(1) = temp
                End If
                ' Each check compares a pair whose slot numbers add up to nine, here 2 and 7. No
                ' two checks touch the same slot, so their order makes no difference.
                If TeamList.Item(Top6(7)).Wins > TeamList.Item(Top6(2)).Wins Then
                    temp = Top6(7)
                    Top6(7) = Top6(2)
                    Top6(2) = temp
                End If
                If TeamList.Item(Top6(6)).Wins > TeamList.Item(Top6(3)).Wins Then
                    temp = Top6(6)
                    Top6(6) = Top6(3)
                    Top6(3) = temp
                End If
                ' After this last check, the lower slot of every pair holds a team with at least
                ' as many wins as its opponent, because a swap happens only when the higher slot
                ' has strictly more.
                If TeamList.Item(Top6(5)).Wins > TeamList.Item(Top6(4)).Wins Then
                    temp = Top6(5)
                    Top6(5) = Top6(4)
                    Top6(4) = temp
                End If

                ' Each date gets four games, one per pair, from 1 v 8 down to 4 v 5. That is 28
                ' games per group and 56 for the round.
                game = New clsSchedule
                game.GameDate = 306   '18 - 1 = 17wk
                League.TotalGames = League.TotalGames + 1
                ' Suppose League.TotalGames is N on entry. A Top6 game for pair p (1 for 1 v 8, up
                ' to 4 for 4 v 5) on the k-th date (306 is 1, 316 is 7) gets GameNo N + 4(k - 1) +
                ' p. For example, 3 v 6 on 312, the fifth date, gets N + 16 + 3 = N + 19.
                game.GameNo = League.TotalGames
                game.Home = Top6(1)
                game.Visitor = Top6(8)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 306   '18 - 1 = 17wk
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(2)
                game.Visitor = Top6(7)
                ' The 2 v 7 game follows 1 v 8 on each date, so every date's list gets its four
                ' Top6 entries in pair order.
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 306   '18 - 1 = 17wk
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(3)
                game.Visitor = Top6(6)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 306   '18 - 1 = 17wk
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(4)
                game.Visitor = Top6(5)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The 307 games keep the same hosts as 306, so slots 1 to 4 host the first two
                ' games of every pair.
                game.Home = Top6(1)
                game.Visitor = Top6(8)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(2)
                game.Visitor = Top6(7)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(3)
                game.Visitor = Top6(6)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(4)
                game.Visitor = Top6(5)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' On 309 and 310 the higher slot of every pair hosts, so Top6(8) hosts Top6(1)
                ' here.
                game.Home = Top6(8)
                game.Visitor = Top6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(7)
                game.Visitor = Top6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(6)
                game.Visitor = Top6(3)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(5)
                game.Visitor = Top6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The 310 games repeat the 309 pattern, with the higher slots hosting, in the same
                ' pair order.
                game.Home = Top6(8)
                game.Visitor = Top6(1)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(7)
                game.Visitor = Top6(2)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(6)
                game.Visitor = Top6(3)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(5)
                game.Visitor = Top6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' Slots 1 to 4 host again for the fifth games, on 312.
                game.Home = Top6(1)
                game.Visitor = Top6(8)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(2)
                game.Visitor = Top6(7)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(3)
                game.Visitor = Top6(6)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(4)
                game.Visitor = Top6(5)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' On 314, slots 8, 7, 6 and 5 host for the last time.
                game.Home = Top6(8)
                game.Visitor = Top6(1)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(7)
                game.Visitor = Top6(2)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(6)
                game.Visitor = Top6(3)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(5)
                game.Visitor = Top6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The 316 games are the seventh of each Top6 series. After the last of these four,
                ' League.TotalGames stands at N + 28.
                game.Home = Top6(1)
                game.Visitor = Top6(8)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(2)
                game.Visitor = Top6(7)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(3)
                game.Visitor = Top6(6)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(4)
                game.Visitor = Top6(5)
                ScheduleList(game.GameDate).Add(game)

                ' The Bottom6 pairs are checked only after all 28 Top6 games are added, so the
                ' Bottom6 games number 29 to 56 within this round.
                If TeamList.Item(Bottom6(8)).Wins > TeamList.Item(Bottom6(1)).Wins Then
                    temp = Bottom6(8)
                    Bottom6(8) = Bottom6(1)
                    Bottom6(1) = temp
                End If
                If TeamList.Item(Bottom6(7)).Wins > TeamList.Item(Bottom6(2)).Wins Then
                    temp = Bottom6(7)
                    Bottom6(7) = Bottom6(2)
                    Bottom6(2) = temp
                End If
                If TeamList.Item(Bottom6(6)).Wins > TeamList.Item(Bottom6(3)).Wins Then
                    temp = Bottom6(6)
                    Bottom6(6) = Bottom6(3)
                    Bottom6(3) = temp
                End If
                If TeamList.Item(Bottom6(5)).Wins > TeamList.Item(Bottom6(4)).Wins Then
                    temp = Bottom6(5)
                    Bottom6(5) = Bottom6(4)
                    Bottom6(4) = temp
                End If

                game = New clsSchedule
                game.GameDate = 306   '18 - 1 = 17wk
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' Bottom6 games follow the same rule shifted by 28: pair p on the k-th date gets N
                ' + 28 + 4(k - 1) + p, so 1 v 8 on 306 takes N + 29.
                game.Home = Bottom6(1)
                game.Visitor = Bottom6(8)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 306   '18 - 1 = 17wk
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(2)
                game.Visitor = Bottom6(7)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 306   '18 - 1 = 17wk
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(3)
                game.Visitor = Bottom6(6)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 306   '18 - 1 = 17wk
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(4)
                game.Visitor = Bottom6(5)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(1)
                game.Visitor = Bottom6(8)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(2)
                game.Visitor = Bottom6(7)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(3)
                game.Visitor = Bottom6(6)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 307
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(4)
                game.Visitor = Bottom6(5)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The Bottom6 games on 309 mirror the Top6 ones, with slots 8, 7, 6 and 5 hosting.
                game.Home = Bottom6(8)
                game.Visitor = Bottom6(1)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(7)
                game.Visitor = Bottom6(2)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(6)
                game.Visitor = Bottom6(3)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 309
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(5)
                game.Visitor = Bottom6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(8)
                game.Visitor = Bottom6(1)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(7)
                game.Visitor = Bottom6(2)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(6)
                game.Visitor = Bottom6(3)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 310
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(5)
                game.Visitor = Bottom6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(1)
                game.Visitor = Bottom6(8)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(2)
                game.Visitor = Bottom6(7)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(3)
                game.Visitor = Bottom6(6)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 312
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(4)
                game.Visitor = Bottom6(5)
                ScheduleList(game.GameDate).Add(game)

                ' On 314 the higher Bottom6 slots host for their third and last time, as in the
                ' Top6 series.
                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(8)
                game.Visitor = Bottom6(1)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(7)
                game.Visitor = Bottom6(2)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(6)
                game.Visitor = Bottom6(3)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 314
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(5)
                game.Visitor = Bottom6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(1)
                game.Visitor = Bottom6(8)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(2)
                game.Visitor = Bottom6(7)
                ScheduleList(game.GameDate).Add(game)
                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(3)
                game.Visitor = Bottom6(6)
                ScheduleList(game.GameDate).Add(game)
                ' This 4 v 5 game on 316 is the last of the round. By the rule above it takes
                ' GameNo N + 28 + 24 + 4 = N + 56.
                game = New clsSchedule
                game.GameDate = 316
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Bottom6(4)
                game.Visitor = Bottom6(5)
                ScheduleList(game.GameDate).Add(game)
            End If
        ElseIf round = 2 Then
            Teams = 16
            ' Round 2 clears TeamList indices 33 to 48 only, whatever League.NumTeams is. Every
            ' other index keeps the PlayoffSeed and StillInPlayoffs it already had.
            For i = 33 To 48
                TeamList.Item(i).PlayoffSeed = 0
                TeamList.Item(i).StillInPlayoffs = False
            Next i
            ' Top6 must hold six teams in seed order; seed numbers 1 to 6 follow their slots.
            For i = 1 To 6
                ' This overwrites any PlayoffSeed the same team received in round 1, so a team's
                ' seed now follows its current Top6 slot alone.
                TeamList.Item(Top6(i)).PlayoffSeed = i
                TeamList.Item(Top6(i)).StillInPlayoffs = True
            Next i

            ' For "1-1-3", credit goes to slot 2 for all six teams, including the two with byes.
            ' Any other PlayoffType in round 2 leaves seeds 1 to 6 set but adds no games and no
            ' credit.
            If PlayoffType = "1-1-3" Then
                ' A coach whose slot 2 count reads 0 is set to 1. Slots 1 and 3 are neither read
                ' nor written in this branch.
                NonPlayerList.Item(TeamList.Item(Top6(1)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(1)).GetCoachID(1)).GetPlayoffs(2) + 1, 2)
                NonPlayerList.Item(TeamList.Item(Top6(2)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(2)).GetCoachID(1)).GetPlayoffs(2) + 1, 2)
                NonPlayerList.Item(TeamList.Item(Top6(3)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(3)).GetCoachID(1)).GetPlayoffs(2) + 1, 2)
                NonPlayerList.Item(TeamList.Item(Top6(4)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(4)).GetCoachID(1)).GetPlayoffs(2) + 1, 2)
                NonPlayerList.Item(TeamList.Item(Top6(5)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(5)).GetCoachID(1)).GetPlayoffs(2) + 1, 2)
                NonPlayerList.Item(TeamList.Item(Top6(6)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(6)).GetCoachID(1)).GetPlayoffs(2) + 1, 2)

                ' Six TeamPlayoffs increments are made before the 3 v 6 and 4 v 5 swaps, so each
                ' of the six teams is credited exactly once.
                TeamList.Item(Top6(1)).TeamPlayoffs = TeamList.Item(Top6(1)).TeamPlayoffs + 1
                TeamList.Item(Top6(2)).TeamPlayoffs = TeamList.Item(Top6(2)).TeamPlayoffs + 1
                TeamList.Item(Top6(3)).TeamPlayoffs = TeamList.Item(Top6(3)).TeamPlayoffs + 1
                TeamList.Item(Top6(4)).TeamPlayoffs = TeamList.Item(Top6(4)).TeamPlayoffs + 1
                TeamList.Item(Top6(5)).TeamPlayoffs = TeamList.Item(Top6(5)).TeamPlayoffs + 1
                TeamList.Item(Top6(6)).TeamPlayoffs = TeamList.Item(Top6(6)).TeamPlayoffs + 1

                ' Only the two pairs that play are checked, 3 v 6 and 4 v 5. Seeds 1 and 2 are
                ' never swapped.
                If TeamList.Item(Top6(6)).Wins > TeamList.Item(Top6(3)).Wins Then
                    ' Suppose Top6(6) has 45 wins and Top6(3) has 44. They exchange, and the
                    ' former sixth seed hosts the single game on 306 while keeping PlayoffSeed 6.
                    temp = Top6(6)
                    Top6(6) = Top6(3)
                    Top6(3) = temp
                End If

                ' The 4 v 5 check uses different slots from the 3 v 6 one, so the two checks could
                ' run in either order.
                If TeamList.Item(Top6(5)).Wins > TeamList.Item(Top6(4)).Wins Then
                    temp = Top6(5)
                    Top6(5) = Top6(4)
                    Top6(4) = temp
                End If

                ' Each pair in this round plays one game, on date 306. The team in the lower Top6
                ' slot is the host.
                game = New clsSchedule
                game.GameDate = 306
                League.TotalGames = League.TotalGames + 1
                ' Suppose League.TotalGames is N on entry. The 3 v 6 game takes N+1 and the 4 v 5
                ' game takes N+2.
                game.GameNo = League.TotalGames
                game.Home = Top6(3)
                ' After the check above, Top6(6) holds the team with no more wins than its host in
                ' Top6(3).
                game.Visitor = Top6(6)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 306
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(4)
                game.Visitor = Top6(5)
                ScheduleList(game.GameDate).Add(game)

                ' Byes go on date 308, after the single games on 306.
                game = New clsSchedule
                ' The byes take N+3 for Top6(1) and N+4 for Top6(2), leaving the counter four
                ' higher than on entry.
                game.GameDate = 308
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The bye entry names its team as Home, so the team in slot 1 appears in
                ' ScheduleList(308) even without an opponent.
                game.Home = Top6(1)
                ' Visitor 0 marks a bye, so seeds 1 and 2 each get an entry with no opponent. A
                ' bye still bumps League.TotalGames and takes a GameNo, so numbers run on without
                ' gaps across real games and byes.
                game.Visitor = 0       'bye
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 308
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' Top6(2) gets the second bye entry in the same ScheduleList(308) list, after the
                ' one for Top6(1).
                game.Home = Top6(2)
                game.Visitor = 0      'bye
                ScheduleList(game.GameDate).Add(game)
            End If

        ElseIf round >= 3 Then
            Teams = 8
            ' SeriesStart and SeriesEnd are declared inside this branch and are visible only
            ' within it.
            Dim SeriesStart As Short
            Dim SeriesEnd As Short
            ' Each round from 3 on clears its own block of eight TeamList indices, because
            ' SeriesEnd is always SeriesStart plus 7. Round 3 gives 49 to 56, round 4 gives 57 to
            ' 64, round 5 gives 65 to 72. Blocks from earlier rounds are not touched here.
            SeriesStart = ((round - 3) * 8) + 49
            ' For round 3 this is ((3 - 2) * 8) + 48 = 56, and for round 4 it is 64, matching
            ' SeriesStart values of 49 and 57.
            SeriesEnd = ((round - 2) * 8) + 48
            For i = SeriesStart To SeriesEnd
                TeamList.Item(i).PlayoffSeed = 0
                TeamList.Item(i).StillInPlayoffs = False
            Next i
            ' Seeds 1 to 4 come from Top6; Bottom6 is not read from round 2 on.
            For i = 1 To 4
                ' Four teams are flagged and seeded, so Top6 needs at least four valid TeamList
                ' indices here.
                TeamList.Item(Top6(i)).PlayoffSeed = i
                TeamList.Item(Top6(i)).StillInPlayoffs = True
            Next i

            ' Every round from 3 on credits slot 3. Rounds 4 and later therefore add to the same
            ' count as round 3.
            If PlayoffType = "3-5" Then
                ' A coach whose slot 3 count reads 2 is set to 3. If the same coach is reached
                ' again in round 4, the count goes to 4 in that same slot.
                NonPlayerList.Item(TeamList.Item(Top6(1)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(1)).GetCoachID(1)).GetPlayoffs(3) + 1, 3)
                NonPlayerList.Item(TeamList.Item(Top6(2)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(2)).GetCoachID(1)).GetPlayoffs(3) + 1, 3)
                NonPlayerList.Item(TeamList.Item(Top6(3)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(3)).GetCoachID(1)).GetPlayoffs(3) + 1, 3)
                NonPlayerList.Item(TeamList.Item(Top6(4)).GetCoachID(1)).SetPlayoffs(NonPlayerList.Item(TeamList.Item(Top6(4)).GetCoachID(1)).GetPlayoffs(3) + 1, 3)

                ' Four TeamPlayoffs increments are made, one per team, so a team seeded in both
                ' round 3 and round 4 gains two in total.
                TeamList.Item(Top6(1)).TeamPlayoffs = TeamList.Item(Top6(1)).TeamPlayoffs + 1
                TeamList.Item(Top6(2)).TeamPlayoffs = TeamList.Item(Top6(2)).TeamPlayoffs + 1
                TeamList.Item(Top6(3)).TeamPlayoffs = TeamList.Item(Top6(3)).TeamPlayoffs + 1
                TeamList.Item(Top6(4)).TeamPlayoffs = TeamList.Item(Top6(4)).TeamPlayoffs + 1

                ' Each pair plays three games, on 335, 337 and 339. Top6(1) and Top6(2) host the
                ' first and third games. There is no wins check in this round, so home court
                ' follows the order Top6 already has.
                game = New clsSchedule
                game.GameDate = 335
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' Suppose League.TotalGames is N on entry. The 1 v 4 game on 335 takes N+1 and the
                ' 2 v 3 game takes N+2, and the round ends with the counter at N+6.
                game.Home = Top6(1)
                game.Visitor = Top6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 335
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(2)
                game.Visitor = Top6(3)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 337
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The middle game, on 337, is hosted by the higher slot of each pair: Top6(4) here
                ' and Top6(3) in the next entry.
                game.Home = Top6(4)
                game.Visitor = Top6(1)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 337
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(3)
                game.Visitor = Top6(2)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 339
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                ' The third game, on 339, returns to Top6(1) as host, so the lower slot of each
                ' pair hosts two of the three games.
                game.Home = Top6(1)
                game.Visitor = Top6(4)
                ScheduleList(game.GameDate).Add(game)

                game = New clsSchedule
                game.GameDate = 339
                League.TotalGames = League.TotalGames + 1
                game.GameNo = League.TotalGames
                game.Home = Top6(2)
                game.Visitor = Top6(3)
                ScheduleList(game.GameDate).Add(game)
            End If
        End If
    End Sub

End Class
