' Computes weekly and monthly player awards and refreshes per-player form and rookie projections
' from the shared league lists. SetPOY first stamps draft ranks late in the season, rebuilds
' rookie per-game projections and Credits from ratings, and moves each player's Rhythm by
' comparing the week's per-game score to season averages. It then scans each team group for the
' best weekly per-game score, records a clsAward in AwardList, calls MakeAwardStory and zeroes the
' group's week counters. SetROY does the same over MonthScore and MonthG, but names a rookie of
' the month first, because its later group loop zeroes those counters.
Option Strict Off
Option Explicit On
Partial Public Class frmDaySchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Indexed from 1 to League.NumTeams in SetPOY, right after LoadTeamRankedByLosses; each entry
    ''' is used as a TeamList key.
    ''' </summary>
    Private ReadOnly Property astrPOYList() As String()
        Get
            Return BA0AA
        End Get
    End Property

    Private Sub SetPOY()
        Dim teamstats As Double
        Dim playerstats As Double
        Dim statscale As Double
        Dim WeekScore As Integer
        Dim WeekG As Short
        Dim statmod As Double
        Dim tempstat As Double
        Dim foulstat As Double
        Dim lngposition As Short
        Dim rankadjust As Double
        Dim winadjust As Double
        Dim tempval As Integer
        Dim TSLR As Double
        Dim tempnum As Integer
        Dim injadjust As Short
        Dim defbonus As Short
        Dim defaward As Short
        Dim startfor As Short
        Dim endfor As Short
        Dim lngCount As Short
        Dim lngConfCount As Short
        Dim tempaward As New clsAward
        Dim tempseason As Short
        Dim tempadjust As Double
        Dim tempstr As String

        tempseason = League.SeasonID

        ' From game date 193 on, each team's DraftRank is set to its position in astrPOYList, so
        ' the first entry gets rank 1.
        If League.GameDate >= 193 Then
            LoadTeamRankedByLosses()

            For lngCount = 1 To League.NumTeams
                TeamList.Item(astrPOYList(lngCount)).DraftRank = lngCount
            Next
        End If

        ' When outside rookies are off, every domestic (Country = 1) and foreign rookie gets fresh
        ' projections. When they are on, only rookies with Country > 1 are recomputed, and the
        ' others keep whatever PPG, APG, RPG, BPG and SPG they already had.
        If League.UseOutsideRookies = False Then
            For lngCount = 1 To RookieList.Count
                If RookieList.Item(lngCount).Experience > 0 And RookieList.Item(lngCount).Country = 1 Then
                    If CollegeList.Item(RookieList.Item(lngCount).GetCollege) Is Nothing = False Then
                        If CollegeList.Item(RookieList.Item(lngCount).GetCollege).Prestige >= 70 Then
                            ' tempval is Int(Rnd()*20)-5, so it falls in -5..14 and gives a
                            ' multiplier of 0.95 to 1.14. Each stat maps rating 20..90 linearly
                            ' onto 0..cap. For example, GetScoring(1)=55 gives (35/70)*39 = 19.5
                            ' PPG, and tempval=10 raises that to 21.45. A rating below 20 yields a
                            ' negative projection.
                            tempval = CInt(Int(Rnd() * 20)) - 5
                            RookieList.Item(lngCount).PPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetScoring(1) - 20) / 70) * 39)
                            RookieList.Item(lngCount).APG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetPassing(1) - 20) / 70) * 14.3)
                            RookieList.Item(lngCount).RPG = (1 + (tempval / 100)) * ((((RookieList.Item(lngCount).GetDReb(1) - 20) / 70) * 14.3) + (((RookieList.Item(lngCount).GetOReb(1) - 20) / 70) * 5.85))
                            RookieList.Item(lngCount).BPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetBlock(1) - 20) / 70) * 4.55)
                            RookieList.Item(lngCount).SPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetSteal(1) - 20) / 70) * 3.25)
                        Else
                            ' For a college below prestige 70, this uses the same formulas and
                            ' scaling as the high-prestige branch.
                            tempval = CInt(Int(Rnd() * 20)) - 5
                            RookieList.Item(lngCount).PPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetScoring(1) - 20) / 70) * 39)
                            RookieList.Item(lngCount).APG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetPassing(1) - 20) / 70) * 14.3)
                            RookieList.Item(lngCount).RPG = (1 + (tempval / 100)) * ((((RookieList.Item(lngCount).GetDReb(1) - 20) / 70) * 14.3) + (((RookieList.Item(lngCount).GetOReb(1) - 20) / 70) * 5.85))
                            RookieList.Item(lngCount).BPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetBlock(1) - 20) / 70) * 4.55)
                            RookieList.Item(lngCount).SPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetSteal(1) - 20) / 70) * 3.25)
                        End If
                    Else
                        ' This runs when GetCollege has no CollegeList entry, and it again applies
                        ' the single-rating formulas.
                        tempval = CInt(Int(Rnd() * 20)) - 5
                        RookieList.Item(lngCount).PPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetScoring(1) - 20) / 70) * 39)
                        RookieList.Item(lngCount).APG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetPassing(1) - 20) / 70) * 14.3)
                        RookieList.Item(lngCount).RPG = (1 + (tempval / 100)) * ((((RookieList.Item(lngCount).GetDReb(1) - 20) / 70) * 14.3) + (((RookieList.Item(lngCount).GetOReb(1) - 20) / 70) * 5.85))
                        RookieList.Item(lngCount).BPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetBlock(1) - 20) / 70) * 4.55)
                        RookieList.Item(lngCount).SPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetSteal(1) - 20) / 70) * 3.25)
                    End If
                ElseIf RookieList.Item(lngCount).Experience = 0 And RookieList.Item(lngCount).Country = 1 Then
                    ' A domestic rookie with no experience averages two terms: one from the rating
                    ' index 2 (offset 30) and one from index 1 (offset 20) with a larger cap. For
                    ' example, GetScoring(2)=65 and GetScoring(1)=55 give ((35/70)*12 +
                    ' (35/70)*80)/2 = (6+40)/2 = 23 before the random multiplier.
                    tempval = CInt(Int(Rnd() * 20)) - 5
                    RookieList.Item(lngCount).PPG = (1 + (tempval / 100)) * ((((((RookieList.Item(lngCount).GetScoring(2) - 30) / 70) * 12) + ((((RookieList.Item(lngCount).GetScoring(1) - 20) / 70) * 80))) / 2))
                    RookieList.Item(lngCount).APG = (1 + (tempval / 100)) * ((((((RookieList.Item(lngCount).GetPassing(2) - 30) / 70) * 5.5)) + ((((RookieList.Item(lngCount).GetPassing(1) - 20) / 70) * 33))) / 2)
                    RookieList.Item(lngCount).RPG = (1 + (tempval / 100)) * ((((((((RookieList.Item(lngCount).GetDReb(2) - 30) / 70) * 5.5)) + ((((RookieList.Item(lngCount).GetDReb(1) - 20) / 70) * 33)) + ((((RookieList.Item(lngCount).GetOReb(2) - 30) / 70) * 2.25)) + ((((RookieList.Item(lngCount).GetOReb(1) - 20) / 70) * 13.5))) / 2)))
                    RookieList.Item(lngCount).BPG = (1 + (tempval / 100)) * ((((((RookieList.Item(lngCount).GetBlock(2) - 30) / 70) * 1.75)) + ((((RookieList.Item(lngCount).GetBlock(1) - 20) / 70) * 10.5))) / 2)
                    RookieList.Item(lngCount).SPG = (1 + (tempval / 100)) * ((((((RookieList.Item(lngCount).GetSteal(2) - 30) / 70) * 1.25)) + ((((RookieList.Item(lngCount).GetSteal(1) - 20) / 70) * 7.5))) / 2)
                ElseIf RookieList.Item(lngCount).Country > 1 Then
                    ' Foreign rookies (Country > 1) use the same single-rating formulas as
                    ' experienced domestic rookies.
                    tempval = CInt(Int(Rnd() * 20)) - 5
                    RookieList.Item(lngCount).PPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetScoring(1) - 20) / 70) * 39)
                    RookieList.Item(lngCount).APG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetPassing(1) - 20) / 70) * 14.3)
                    RookieList.Item(lngCount).RPG = (1 + (tempval / 100)) * ((((RookieList.Item(lngCount).GetDReb(1) - 20) / 70) * 14.3) + (((RookieList.Item(lngCount).GetOReb(1) - 20) / 70) * 5.85))
                    RookieList.Item(lngCount).BPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetBlock(1) - 20) / 70) * 4.55)
                    RookieList.Item(lngCount).SPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetSteal(1) - 20) / 70) * 3.25)
                End If
            Next lngCount
        Else
            For lngCount = 1 To RookieList.Count
                If RookieList.Item(lngCount).Country > 1 Then
                    tempval = CInt(Int(Rnd() * 20)) - 5
                    RookieList.Item(lngCount).PPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetScoring(1) - 20) / 70) * 39)
                    RookieList.Item(lngCount).APG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetPassing(1) - 20) / 70) * 14.3)
                    RookieList.Item(lngCount).RPG = (1 + (tempval / 100)) * ((((RookieList.Item(lngCount).GetDReb(1) - 20) / 70) * 14.3) + (((RookieList.Item(lngCount).GetOReb(1) - 20) / 70) * 5.85))
                    RookieList.Item(lngCount).BPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetBlock(1) - 20) / 70) * 4.55)
                    RookieList.Item(lngCount).SPG = (1 + (tempval / 100)) * (((RookieList.Item(lngCount).GetSteal(1) - 20) / 70) * 3.25)
                End If
            Next lngCount
        End If

        ' Every rookie gets a new Credits value, whatever UseOutsideRookies is set to.
        For lngCount = 1 To RookieList.Count

            With RookieList.Item(lngCount)

                .LastRank = .Rank

                    tempnum = 0

                    ' injadjust is a random percentage in -10..9 that later scales the whole
                    ' Credits total.
                    injadjust = CShort(Int(Rnd() * 20) - 10)

                    teamstats = (((.GetScoring(2) - 20) / 4))

                    ' playerstats weights each field-goal rating (as a fraction) by the matching
                    ' shot preference. Drive preference is split evenly between the inside and
                    ' jumper terms.
                    playerstats = (.GetFGD(1) / 100) * .GetPrefDunk(1) + _
                     (.GetFGI(1) / 100) * (.GetPrefPost(1) + (.GetPrefDrive(1) / 2)) + _
                     (.GetFGJ(1) / 100) * (.GetPrefJumper(1) + (.GetPrefDrive(1) / 2)) + _
                     (.GetFG3(1) / 100) * .GetPrefPerim(1)

                    ' These five terms turn the index-2 scoring, passing, rebounding, block and
                    ' steal ratings into positive contributions, each on a 30..100 scale mapped to
                    ' 0..cap.
                    statscale = (((.GetScoring(2) - 30) / 70) * 30)
                    rankadjust = ((((.GetPassing(2) - 30) / 70) * 11))
                    winadjust = ((((.GetOReb(2) - 30) / 70) * 4.5 + ((.GetDReb(2) - 30) / 70) * 11))
                    tempadjust = (((.GetBlock(2) - 30) / 70) * 3.5)
                    TSLR = (((.GetSteal(2) - 30) / 70) * 2.5)

                    ' Math.Max keeps the handling factor at least 1/70*4.5, so the division never
                    ' hits zero. For example, passing 65 gives rankadjust 5.5, and handling 65
                    ' gives a divisor of (36/70)*4.5 ≈ 2.314, so statmod ≈ 2.377.
                    statmod = rankadjust / (((Math.Max(.GetHandling(2), 30) - 29) / 70) * 4.5)

                    ' The free-throw penalty grows with missed-FT share, scoring and foul drawing.
                    ' For example, FT 80, Scoring(2) 70 and DrawFoul 50 give 0.2*(3+11) = 2.8.
                    foulstat = (100 - .GetFT(1)) / 100 * ((.GetScoring(2) - 20) * 0.06 + (.GetDrawFoul(1) * 0.22))

                    ' The shooting penalty scales the scoring term teamstats by the share of shots
                    ' playerstats says are missed.
                    tempstat = ((100 - playerstats) / 100) * teamstats

                    ' A defender rating of 85 or more adds a flat 150 to Credits after the 82
                    ' multiplier.
                    If .GetDefender(2) >= 85 Then
                        defbonus = 150
                    Else
                        defbonus = 0
                    End If

                    ' The net per-game value is multiplied by 82 and truncated. For example, a net
                    ' of 5.0 gives 410, plus 150 defbonus makes 560, and an injadjust of -10 then
                    ' yields Int(504) = 504.
                    tempnum = Int((statscale + rankadjust + winadjust + TSLR + tempadjust - statmod - foulstat - tempstat) * 82) + defbonus

                    tempnum = Int((tempnum * (1 + (injadjust / 100))))

                    ' Credits is floored at 1, so a negative or zero total never reaches the
                    ' rookie.
                    If tempnum <= 0 Then
                        tempnum = 1
                    End If

                    .Credits = tempnum

                End With

            Next lngCount

            ' Rhythm moves only when the player has a positive WeekScore over at least two games
            ' this week. Otherwise only the clamp and media roll below apply.
            For lngCount = 1 To PlayerList.Count
                WeekScore = PlayerList.Item(lngCount).WeekScore
                WeekG = PlayerList.Item(lngCount).WeekG
                '': See if the player is a DLeaguer
                If PlayerList.Item(lngCount).TeamID > League.NumTeams And PlayerList.Item(lngCount).TeamID <= 48 Or PlayerList.Item(lngCount).TeamID <= League.NumTeams And PlayerList.Item(lngCount).Inactive Then
                    If WeekScore > 0 And WeekG >= 2 Then
                        WeekScore = Int(WeekScore / WeekG)

                        ' The season benchmark is Int(2*PPG + APG + RPG + 2*SPG + 2*BPG). For
                        ' example, 20/5/6/1/1 gives 55, so with the 0.65 and 1.35 bands a weekly
                        ' average under 35.75 counts as cold and above 74.25 as hot.
                        tempval = Int((DLeagueStatsList.Item(PlayerList.Item(lngCount).PlayerID).PPG * 2) + DLeagueStatsList.Item(PlayerList.Item(lngCount).PlayerID).APG + DLeagueStatsList.Item(PlayerList.Item(lngCount).PlayerID).RPG + (DLeagueStatsList.Item(PlayerList.Item(lngCount).PlayerID).SPG * 2) + (DLeagueStatsList.Item(PlayerList.Item(lngCount).PlayerID).BPG * 2))

                        '' Player not playing to form - Hot streak over
                        If WeekScore < tempval * 0.65 Then
                            If PlayerList.Item(lngCount).Rhythm < 0 Then
                                PlayerList.Item(lngCount).Rhythm = PlayerList.Item(lngCount).Rhythm - 1
                            ElseIf PlayerList.Item(lngCount).Rhythm > 0 Then
                                PlayerList.Item(lngCount).Rhythm = 0
                            Else
                                PlayerList.Item(lngCount).Rhythm = -1
                            End If

                            '' Playing above form - building a hot streak
                        ElseIf WeekScore > tempval * 1.35 Then
                            If PlayerList.Item(lngCount).Rhythm < 0 Then
                                PlayerList.Item(lngCount).Rhythm = 0
                            ElseIf PlayerList.Item(lngCount).Rhythm > 0 Then
                                PlayerList.Item(lngCount).Rhythm = PlayerList.Item(lngCount).Rhythm + 1
                            Else
                                PlayerList.Item(lngCount).Rhythm = 1
                            End If
                            '' Normal Game - Reccovering Toward Normal
                        Else
                            ' An in-band week steps Rhythm one unit back toward 0 from either
                            ' side.
                            If PlayerList.Item(lngCount).Rhythm < 0 Then
                                PlayerList.Item(lngCount).Rhythm = PlayerList.Item(lngCount).Rhythm + 1
                            ElseIf PlayerList.Item(lngCount).Rhythm > 0 Then
                                PlayerList.Item(lngCount).Rhythm = PlayerList.Item(lngCount).Rhythm - 1
                            Else
                                PlayerList.Item(lngCount).Rhythm = 0
                            End If
                        End If
                    End If

                Else
                    ' Players on league teams are judged on CurrentStatsList with tighter 0.7 and
                    ' 1.3 bands. With the 55 benchmark, cold is below 38.5 and hot is above 71.5.
                    If WeekScore > 0 And WeekG >= 2 Then
                        WeekScore = Int(WeekScore / WeekG)

                        tempval = Int((CurrentStatsList.Item(PlayerList.Item(lngCount).PlayerID).PPG * 2) + CurrentStatsList.Item(PlayerList.Item(lngCount).PlayerID).APG + CurrentStatsList.Item(PlayerList.Item(lngCount).PlayerID).RPG + (CurrentStatsList.Item(PlayerList.Item(lngCount).PlayerID).SPG * 2) + (CurrentStatsList.Item(PlayerList.Item(lngCount).PlayerID).BPG * 2))

                        '' Player not playing to form - Hot streak over
                        If WeekScore < tempval * 0.7 Then
                            If PlayerList.Item(lngCount).Rhythm < 0 Then
                                PlayerList.Item(lngCount).Rhythm = PlayerList.Item(lngCount).Rhythm - 1
                            ElseIf PlayerList.Item(lngCount).Rhythm > 0 Then
                                PlayerList.Item(lngCount).Rhythm = 0
                            Else
                                PlayerList.Item(lngCount).Rhythm = -1
                            End If

                            '' Playing above form - building a hot streak
                        ElseIf WeekScore > tempval * 1.3 Then
                            If PlayerList.Item(lngCount).Rhythm < 0 Then
                                PlayerList.Item(lngCount).Rhythm = 0
                            ElseIf PlayerList.Item(lngCount).Rhythm > 0 Then
                                PlayerList.Item(lngCount).Rhythm = PlayerList.Item(lngCount).Rhythm + 1
                            Else
                                PlayerList.Item(lngCount).Rhythm = 1
                            End If
                            '' Normal Game - Reccovering Toward Normal
                        Else
                            If PlayerList.Item(lngCount).Rhythm < 0 Then
                                PlayerList.Item(lngCount).Rhythm = PlayerList.Item(lngCount).Rhythm + 1
                            ElseIf PlayerList.Item(lngCount).Rhythm > 0 Then
                                PlayerList.Item(lngCount).Rhythm = PlayerList.Item(lngCount).Rhythm - 1
                            Else
                                PlayerList.Item(lngCount).Rhythm = 0
                            End If
                        End If

                    End If
                End If

            ' Rhythm is clamped only at -3. The positive side has no cap here.
            If PlayerList.Item(lngCount).Rhythm <= -3 Then
                PlayerList.Item(lngCount).Rhythm = -3

            End If

            ' injadjust is reused as a 1..100 roll. A player at -3 gets GenMedia type 5 with 80%
            ' odds, and one at 4 or more gets type 4 with 50% odds.
            If PlayerList.Item(lngCount).Rhythm <= -3 Then
                injadjust = CShort(Int(Rnd() * 100) + 1)
                If injadjust <= 80 Then
                    GenMedia(PlayerList.Item(lngCount).PlayerID, 5)
                End If
            ElseIf PlayerList.Item(lngCount).Rhythm >= 4 Then
                injadjust = CShort(Int(Rnd() * 100) + 1)
                If injadjust <= 50 Then
                    GenMedia(PlayerList.Item(lngCount).PlayerID, 4)
                End If
            End If

            Next lngCount
        ' For loop bounds are evaluated once on entry. Reassigning endfor inside the loop changes
        ' only the team range and not the count of groups, which stays at 11, or 2 when foreign
        ' leagues are ignored.
        If League.IgnoreForeign = False Then
            endfor = 11
        Else
            endfor = 2
        End If

        For lngConfCount = 1 To endfor

            ' Group 1 is league teams 1..NumTeams and group 2 is teams 33..48. Group 3 and above
            ' span eight teams from (n-1)*8+49, for example group 3 is 65..72 and group 11 is
            ' 129..136.
            If lngConfCount = 1 Then
                startfor = 1
                endfor = League.NumTeams
            ElseIf lngConfCount = 2 Then
                startfor = 33
                endfor = 48
            Else
                startfor = (lngConfCount - 1) * 8 + 49
                endfor = startfor + 7
            End If

            tempval = 0
            defaward = 0

            For lngCount = 1 To PlayerList.Count

                If PlayerList.Item(lngCount).TeamID >= startfor And PlayerList.Item(lngCount).TeamID <= endfor Then
                    WeekScore = PlayerList.Item(lngCount).WeekScore
                    WeekG = PlayerList.Item(lngCount).WeekG

                    ' With no games, a raw positive WeekScore is compared as is. Otherwise the
                    ' weekly per-game average is used.
                    If WeekScore > 0 And WeekG > 0 Then
                        WeekScore = Int(WeekScore / WeekG)
                    End If

                    ' The comparison is strict and starts from 0. Ties go to the earlier player in
                    ' PlayerList order, and if nobody averages above 0 the group gets no award.
                    If WeekScore > tempval Then
                        defaward = PlayerList.Item(lngCount).PlayerID
                        tempval = WeekScore
                    End If

                    ' Week counters are cleared only for players inside the current group's range,
                    ' after they have been read.
                    PlayerList.Item(lngCount).WeekG = 0
                    PlayerList.Item(lngCount).WeekScore = 0

                End If
            Next lngCount


            ' The winner's PlayerID is used directly as the PlayerList index for the award.
            lngposition = defaward

            If lngposition > 0 Then

                ' Group 2 winners get an award entry but their PlayerOfWeek tally does not
                ' increase.
                If lngConfCount <> 2 Then
                    PlayerList.Item(lngposition).PlayerOfWeek = PlayerList.Item(lngposition).PlayerOfWeek + 1
                End If

                tempaward = New clsAward()
                ' Groups 1 and 2 take their title from GetSaveName, and the others from
                ' GetConfName.
                If lngConfCount <= 2 Then
                    tempstr = League.GetSaveName(lngConfCount) & " " & "Player of the Week"
                Else
                    tempstr = League.GetConfName(lngConfCount) & " " & "Player of the Week"
                End If
                tempaward.SetAward(tempstr)
                tempaward.Season = League.SeasonID
                ' Month and Week both record the current GameDate.
                tempaward.Month = League.GameDate
                tempaward.Week = League.GameDate
                tempaward.SetPlayerName(PlayerList.Item(lngposition).GetFirstName & " " & PlayerList.Item(lngposition).GetLastName)
                tempaward.SetTeamName(TeamList.Item(PlayerList.Item(lngposition).TeamID).GetCityName & " " & TeamList.Item(PlayerList.Item(lngposition).TeamID).GetTeamName)
                tempaward.PlayerID = lngposition
                AwardList.Add(tempaward)

                    ' The story is generated after the award is added to AwardList, using the
                    ' winner's team and ID.
                    MakeAwardStory(tempstr, PlayerList.Item(lngposition).TeamID, lngposition)

            End If

        Next lngConfCount

    End Sub

    Private Sub SetROY()
        Dim WeekScore As Integer
        Dim WeekG As Short
        Dim lngposition As Short
        Dim bestplayer As Short
        Dim endfor As Short
        Dim defaward As Integer
        Dim startfor As Short
        Dim lngCount As Short
        Dim lngConfCount As Short
        Dim tempaward As New clsAward
        Dim RookieGen As New CRookieGen
        Dim tempstr As String

        ' InitDDSCB runs only when the path is set to something other than "none", a single space
        ' or empty.
        If League.GetDDSCBPath = "none" Or League.GetDDSCBPath = " " Or League.GetDDSCBPath = "" Then
        Else
            RookieGen.InitDDSCB()
        End If

        defaward = 0
        For lngCount = 1 To PlayerList.Count

            ' Rookie of the month considers only players with zero experience on teams 1..32.
            If PlayerList.Item(lngCount).GetExperience(1) = 0 And PlayerList.Item(lngCount).TeamID > 0 And PlayerList.Item(lngCount).TeamID <= 32 Then
                ' This pass reads MonthScore and MonthG before the group loop below zeroes them,
                ' so it must stay ahead of that loop.
                WeekScore = PlayerList.Item(lngCount).MonthScore
                WeekG = PlayerList.Item(lngCount).MonthG

                If WeekScore > 0 And WeekG > 0 Then
                    WeekScore = Int(WeekScore / WeekG)
                End If

                ' The strict comparison from 0 keeps the earliest top rookie on a tie, and leaves
                ' bestplayer 0 (no award) when no rookie scores above 0.
                If WeekScore > defaward Then
                    bestplayer = PlayerList.Item(lngCount).PlayerID
                    defaward = WeekScore
                End If
            End If
        Next lngCount

        lngposition = bestplayer

        If lngposition > 0 Then
            ' RookieOfMonth counts the award on the player record in addition to the AwardList
            ' entry.
            PlayerList.Item(lngposition).RookieOfMonth = PlayerList.Item(lngposition).RookieOfMonth + 1
            tempaward = New clsAward()
            ' The rookie award always takes its title from GetSaveName(1).
            tempstr = League.GetSaveName(1) & " " & "Rookie of the Month"
            tempaward.SetAward(tempstr)
            tempaward.Season = League.SeasonID
            tempaward.Month = League.GameDate
            tempaward.Week = League.GameDate
            tempaward.SetPlayerName(PlayerList.Item(lngposition).GetFirstName & " " & PlayerList.Item(lngposition).GetLastName)
            tempaward.SetTeamName(TeamList.Item(PlayerList.Item(lngposition).TeamID).GetCityName & " " & TeamList.Item(PlayerList.Item(lngposition).TeamID).GetTeamName)
            tempaward.PlayerID = lngposition
            AwardList.Add(tempaward)
                MakeAwardStory(tempstr, PlayerList.Item(lngposition).TeamID, lngposition)
        End If

        If League.IgnoreForeign = False Then
            endfor = 11
        Else
            endfor = 2
        End If

        ' As in SetPOY, the loop count is fixed on entry at 11 or 2 groups, even though endfor is
        ' reassigned for each group's team range.
        For lngConfCount = 1 To endfor

            If lngConfCount = 1 Then
                startfor = 1
                endfor = League.NumTeams
            ElseIf lngConfCount = 2 Then
                startfor = 33
                endfor = 48
            Else
                startfor = (lngConfCount - 1) * 8 + 49
                endfor = startfor + 7
            End If

            ' The running best and its score reset for each group, so every group gets its own
            ' winner.
            defaward = 0
            bestplayer = 0

            For lngCount = 1 To PlayerList.Count

                If PlayerList.Item(lngCount).TeamID >= startfor And PlayerList.Item(lngCount).TeamID <= endfor Then
                    WeekScore = PlayerList.Item(lngCount).MonthScore
                    WeekG = PlayerList.Item(lngCount).MonthG

                    ' Per-game averaging applies only when MonthG is positive. A raw positive
                    ' total is compared otherwise.
                    If WeekScore > 0 And WeekG > 0 Then
                        WeekScore = Int(WeekScore / WeekG)
                    End If

                    If WeekScore > defaward Then
                        bestplayer = PlayerList.Item(lngCount).PlayerID
                        defaward = WeekScore
                    End If

                    ' Monthly counters are zeroed only for players inside this group's team range.
                    PlayerList.Item(lngCount).MonthG = 0
                    PlayerList.Item(lngCount).MonthScore = 0
                End If
            Next lngCount

            lngposition = bestplayer

            If lngposition > 0 Then

                ' Group 2 winners are recorded in AwardList without increasing PlayerOfMonth.
                If lngConfCount <> 2 Then
                    PlayerList.Item(lngposition).PlayerOfMonth = PlayerList.Item(lngposition).PlayerOfMonth + 1
                End If

                tempaward = New clsAward()
                If lngConfCount <= 2 Then
                    ' Groups 1 and 2 use GetSaveName for the title, and the others use
                    ' GetConfName.
                    tempstr = League.GetSaveName(lngConfCount) & " " & "Player of the Month"
                Else
                    tempstr = League.GetConfName(lngConfCount) & " " & "Player of the Month"
                End If
                tempaward.SetAward(tempstr)
                tempaward.Season = League.SeasonID
                tempaward.Month = League.GameDate
                tempaward.Week = League.GameDate
                tempaward.SetPlayerName(PlayerList.Item(lngposition).GetFirstName & " " & PlayerList.Item(lngposition).GetLastName)
                tempaward.SetTeamName(TeamList.Item(PlayerList.Item(lngposition).TeamID).GetCityName & " " & TeamList.Item(PlayerList.Item(lngposition).TeamID).GetTeamName)
                tempaward.PlayerID = lngposition
                AwardList.Add(tempaward)

                    ' The award story is made after the award is stored, using the winner's team
                    ' and ID.
                    MakeAwardStory(tempstr, PlayerList.Item(lngposition).TeamID, lngposition)
            End If
        Next lngConfCount
    End Sub

End Class
