' Picks the rosters for an all-star weekend from the league's players and records each pick as a
' row in the Awards table of saves\working.pbb. Initialize opens that database exclusively and
' fills six class arrays one slot at a time, each slot by a scan of PlayerList with the matching
' CurrentStatsList entry, setting a flag on each chosen player. Later slots depend on earlier
' ones, since each pick skips players already stored in the same array. The arrays are then copied
' into SummerTeamList entries 33 to 36 and coaches are assigned from the teams with the most wins.
' The database is closed in a Finally block, and only after that does CRosterSummerSetup
' initialize the summer teams.
Imports System.Runtime.InteropServices

Public Class CAllStarSetup
    ''' <summary>
    ''' Open only while Initialize runs: OpenDatabase sets it before the Try, and the Finally block
    ''' closes and releases it.
    ''' </summary>
    Private dbAllStarSave As DAO.Database
    ''' <summary>
    ''' Recordset on the Awards table; every pick in Initialize appends one row to it through AddNew
    ''' and Update.
    ''' </summary>
    Private rsAllStarAwards As DAO.Recordset
    ''' <summary>
    ''' Slots 1 to 5 hold one starter for positions 1 to 5, slots 6 to 10 one reserve for the same
    ''' positions in order, and slots 11 and 12 two reserves of any position. Values are PlayerIDs,
    ''' 0 meaning empty. The bound (12) gives indices 0 to 12, and slot 0 is never written.
    ''' </summary>
    Private iRookieGamePicks(12) As Short
    ''' <summary>
    ''' Same slot layout as iRookieGamePicks, filled from players whose GetExperience(1) is 1;
    ''' copied into summer team 36.
    ''' </summary>
    Private iSophomoreGamePicks(12) As Short
    ''' <summary>
    ''' Conference 1 all-star roster in the same 1 to 12 slot layout, drawn from players on teams
    ''' whose ConferenceID is 1; copied into summer team 33.
    ''' </summary>
    Private iConf1AllStars(12) As Short
    ''' <summary>
    ''' Conference 2 counterpart of iConf1AllStars; copied into summer team 34.
    ''' </summary>
    Private iConf2AllStars(12) As Short
    ''' <summary>
    ''' iThreePointField holds the eight three-point entrants and iDunkField the four dunk entrants.
    ''' </summary>
    Private iThreePointField(8) As Short
    ''' <summary>
    ''' The bound (4) gives indices 0 to 4; only slots 1 to 4 are filled.
    ''' </summary>
    Private iDunkField(4) As Short
    ''' <summary>
    ''' Runs every selection in a fixed order: rookie and sophomore games (20 or more teams only),
    ''' dunk field, three-point field, then conference 1 and conference 2 all-stars. Each slot is a
    ''' linear scan over all of PlayerList that keeps the strictly highest score, so on a tie the
    ''' player with the lowest PlayerList index wins. It reads PlayerList, CurrentStatsList,
    ''' TeamList and League, and writes player flags, Awards rows, summer team rosters and summer
    ''' team coaches.
    ''' </summary>
    Public Sub Initialize()
        ' Several of these change roles: tempShort is the slot counter and later a win count,
        ' CurrentTeam indexes PlayerList and later holds a win count, BestInConf holds a PlayerID
        ' and later a TeamID, and lCurrConf walks TeamList indices.
        Dim k, tempShort, CurrentTeam, BestInConf, lCurrConf, lTempBestTeam As Short
        Dim MinMinutes As Short
        Dim BestRating As Double
        ' DNP stays True while the player under test is not in any earlier slot of the array being
        ' filled, so True means still eligible.
        Dim DunkActive, FG3Active, DNP As Boolean
        ' lTempBestConf holds the best rating found so far in the all-star scans; BestValue does
        ' the same in the rookie and sophomore scans.
        Dim CurrentRating, BestValue, lTempBestConf As Integer
        ' Created here but used only after the Try block, once working.pbb has been closed.
        Dim RosterSetup As New CRosterSummerSetup

        ' Teams 33 to 36 of SummerTeamList are the four squads that receive the conference 1,
        ' conference 2, rookie and sophomore picks near the end of this method.
        For k = 1 To 12
            SummerTeamList(33).SetCurrentPlayers(0, tempShort)
            SummerTeamList(34).SetCurrentPlayers(0, tempShort)
            SummerTeamList(35).SetCurrentPlayers(0, tempShort)
            SummerTeamList(36).SetCurrentPlayers(0, tempShort)
        Next k

        ' Raises DAO's per-file lock limit before the open; all the AddNew and Update calls below
        ' run against this one open file.
        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        ' The file is opened exclusive and writable, so no other open of working.pbb can succeed
        ' until dbAllStarSave is closed at the end.
        dbAllStarSave = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & "working.pbb", True, False)
        ' Cleared before the Try so the Finally block can tell whether OpenRecordset succeeded.
        rsAllStarAwards = Nothing
        Try
        ' If this throws, the Finally block skips the recordset and still closes the database.
        rsAllStarAwards = dbAllStarSave.OpenRecordset("Awards")

        ' The rookie and sophomore games, and the reset of all six pick arrays, happen only with
        ' 20 or more teams. With fewer teams the arrays keep what they held, which is all zero on
        ' a new instance. iRookieGamePicks and iSophomoreGamePicks are still copied into teams 35 and 36 below.
        If League.NumTeams >= 20 Then
            For k = 1 To 12
                iRookieGamePicks(k) = 0 'rookie game
                iSophomoreGamePicks(k) = 0 'sophomore game
                iConf1AllStars(k) = 0 'conf 1 all-star
                iConf2AllStars(k) = 0 'conf 2 all-star
            Next k
            For k = 1 To 8
                iThreePointField(k) = 0
            Next k
            For k = 1 To 4
                iDunkField(k) = 0
            Next k

            ' Starter slots 1 to 5, one per position. A player qualifies with GetExperience(1) of
            ' 0, a TeamID from 1 to League.NumTeams and TimeInjured of 0.
            For tempShort = 1 To 5
                BestInConf = 0
                ' Starting at -1 lets a rating of 0 win the slot; a negative rating can never be
                ' chosen.
                BestValue = -1
                For CurrentTeam = 1 To PlayerList.Count
                    If PlayerList(CurrentTeam).GetExperience(1) = 0 And PlayerList(CurrentTeam).Position = tempShort And PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams And PlayerList(CurrentTeam).TimeInjured = 0 Then
                        ' Rating is points, assists, rebounds, blocks and steals per game minus
                        ' turnovers per game, times 82, rounded by CInt. Example: 18 + 4 + 6 + 1 +
                        ' 1 - 3 = 27, and 27 * 82 = 2214. CInt rounds halves to even, so 2214.5
                        ' would also give 2214.
                        CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                        ' Strictly greater, so among equal ratings the player earliest in
                        ' PlayerList keeps the slot.
                        If CurrentRating > BestValue Then
                            BestValue = CurrentRating
                            ' The stored PlayerID is used below as the PlayerList index. This
                            ' finds the same player again only when each PlayerID equals its place
                            ' in PlayerList. If no one passes the filter, the fallback below
                            ' drops the team range test, as it does for the reserves.
                            BestInConf = PlayerList(CurrentTeam).PlayerID
                        End If
                    End If
                Next CurrentTeam
                ' BestValue is not reset here; after a first pass that found no one it is still
                ' -1.
                If BestInConf = 0 Then
                    For CurrentTeam = 1 To PlayerList.Count
                        If PlayerList(CurrentTeam).GetExperience(1) = 0 And PlayerList(CurrentTeam).Position = tempShort And PlayerList(CurrentTeam).TimeInjured = 0 Then
                            CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                            If CurrentRating > BestValue Then
                                BestValue = CurrentRating
                                BestInConf = PlayerList(CurrentTeam).PlayerID
                            End If
                        End If
                    Next CurrentTeam
                End If
                ' Stored before the reserve loops run, because their exclusion checks read slots 1
                ' to tempShort - 1.
                iRookieGamePicks(tempShort) = BestInConf
                ' The two flags are set as a pair, so a starter never keeps the reserve flag from
                ' this game.
                PlayerList(BestInConf).RookieStarter = True
                PlayerList(BestInConf).RookieReserve = False
                ' Each pick appends one Awards row with the player's UniqueID, full name, the
                ' season and the award text.
                rsAllStarAwards.AddNew()
                ' The PlayerID column receives UniqueID, not the PlayerID value stored in the pick
                ' arrays.
                rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
                rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
                rsAllStarAwards.Fields("Season").Value = League.SeasonID
                rsAllStarAwards.Fields("AwardName").Value = "Rookie Game Starter"
                rsAllStarAwards.Update()
            Next tempShort

            ' Reserve slots 6 to 10 map to position tempShort - 5, so slot 6 is position 1 and
            ' slot 10 is position 5.
            For tempShort = 6 To 10
                BestInConf = 0
                BestValue = -1
                For CurrentTeam = 1 To PlayerList.Count
                    If PlayerList(CurrentTeam).GetExperience(1) = 0 And PlayerList(CurrentTeam).Position = tempShort - 5 And PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams And PlayerList(CurrentTeam).TimeInjured = 0 Then
                        DNP = True
                        ' Checks slots 1 to tempShort - 1. For slot 8 that is slots 1 to 7: the
                        ' five starters and the reserves already chosen for positions 1 and 2.
                        For k = 1 To tempShort - 1
                            If PlayerList(CurrentTeam).PlayerID = iRookieGamePicks(k) Then DNP = False
                        Next k
                        If DNP Then
                            CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                            If CurrentRating > BestValue Then
                                BestValue = CurrentRating
                                BestInConf = PlayerList(CurrentTeam).PlayerID
                            End If
                        End If
                    End If
                Next CurrentTeam
                ' Same fallback as for the starters, still skipping players already stored in
                ' iRookieGamePicks.
                If BestInConf = 0 Then
                    For CurrentTeam = 1 To PlayerList.Count
                        If PlayerList(CurrentTeam).GetExperience(1) = 0 And PlayerList(CurrentTeam).Position = tempShort - 5 And PlayerList(CurrentTeam).TimeInjured = 0 Then
                            DNP = True
                            For k = 1 To tempShort - 1
                                If PlayerList(CurrentTeam).PlayerID = iRookieGamePicks(k) Then DNP = False
                            Next k
                            If DNP Then
                                CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                                If CurrentRating > BestValue Then
                                    BestValue = CurrentRating
                                    BestInConf = PlayerList(CurrentTeam).PlayerID
                                End If
                            End If
                        End If
                    Next CurrentTeam
                End If
                iRookieGamePicks(tempShort) = BestInConf
                ' Reserve flag True with starter False; since earlier picks are excluded, no
                ' rookie starter reaches this line.
                PlayerList(BestInConf).RookieStarter = False
                PlayerList(BestInConf).RookieReserve = True
                rsAllStarAwards.AddNew()
                rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
                rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
                rsAllStarAwards.Fields("Season").Value = League.SeasonID
                rsAllStarAwards.Fields("AwardName").Value = "Rookie Game Reserve"
                rsAllStarAwards.Update()
            Next tempShort

            ' Slots 11 and 12 drop the position filter, so the two best remaining rookies of any
            ' position are taken. These slots have only the pass with the team range test.
            For tempShort = 11 To 12
                BestInConf = 0
                BestValue = -1
                For CurrentTeam = 1 To PlayerList.Count
                    If PlayerList(CurrentTeam).GetExperience(1) = 0 And PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams And PlayerList(CurrentTeam).TimeInjured = 0 Then
                        DNP = True
                        ' Slot 11 checks slots 1 to 10 and slot 12 checks slots 1 to 11, so slot
                        ' 11's pick cannot be taken again for slot 12.
                        For k = 1 To tempShort - 1
                            If PlayerList(CurrentTeam).PlayerID = iRookieGamePicks(k) Then DNP = False
                        Next k
                        If DNP Then
                            CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                            If CurrentRating > BestValue Then
                                BestValue = CurrentRating
                                BestInConf = PlayerList(CurrentTeam).PlayerID
                            End If
                        End If
                    End If
                Next CurrentTeam
                iRookieGamePicks(tempShort) = BestInConf
                PlayerList(BestInConf).RookieStarter = False
                PlayerList(BestInConf).RookieReserve = True
                rsAllStarAwards.AddNew()
                rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
                rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
                rsAllStarAwards.Fields("Season").Value = League.SeasonID
                rsAllStarAwards.Fields("AwardName").Value = "Rookie Game Reserve"
                rsAllStarAwards.Update()
            Next tempShort

            ' The sophomore game uses the same three-stage pick, with GetExperience(1) of 1 and
            ' results stored in iSophomoreGamePicks.
            For tempShort = 1 To 5
                BestInConf = 0
                BestValue = -1
                For CurrentTeam = 1 To PlayerList.Count
                    If PlayerList(CurrentTeam).GetExperience(1) = 1 And PlayerList(CurrentTeam).Position = tempShort And PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams And PlayerList(CurrentTeam).TimeInjured = 0 Then
                        CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                        If CurrentRating > BestValue Then
                            BestValue = CurrentRating
                            BestInConf = PlayerList(CurrentTeam).PlayerID
                        End If
                    End If
                Next CurrentTeam
                If BestInConf = 0 Then
                    For CurrentTeam = 1 To PlayerList.Count
                        If PlayerList(CurrentTeam).GetExperience(1) = 1 And PlayerList(CurrentTeam).Position = tempShort And PlayerList(CurrentTeam).TimeInjured = 0 Then
                            CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                            If CurrentRating > BestValue Then
                                BestValue = CurrentRating
                                BestInConf = PlayerList(CurrentTeam).PlayerID
                            End If
                        End If
                    Next CurrentTeam
                End If
                iSophomoreGamePicks(tempShort) = BestInConf
                ' Sets the sophomore flags only; any rookie flags on the player are left as they
                ' are.
                PlayerList(BestInConf).SophStarter = True
                PlayerList(BestInConf).SophReserve = False
                rsAllStarAwards.AddNew()
                rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
                rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
                rsAllStarAwards.Fields("Season").Value = League.SeasonID
                rsAllStarAwards.Fields("AwardName").Value = "Sophomore Game Starter"
                rsAllStarAwards.Update()
            Next tempShort

            For tempShort = 6 To 10
                BestInConf = 0
                BestValue = -1
                For CurrentTeam = 1 To PlayerList.Count
                    If PlayerList(CurrentTeam).GetExperience(1) = 1 And PlayerList(CurrentTeam).Position = tempShort - 5 And PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams And PlayerList(CurrentTeam).TimeInjured = 0 Then
                        DNP = True
                        For k = 1 To tempShort - 1
                            ' Exclusion reads iSophomoreGamePicks, never iRookieGamePicks, so the
                            ' two games are filled independently.
                            If PlayerList(CurrentTeam).PlayerID = iSophomoreGamePicks(k) Then DNP = False
                        Next k
                        If DNP Then
                            CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                            If CurrentRating > BestValue Then
                                BestValue = CurrentRating
                                BestInConf = PlayerList(CurrentTeam).PlayerID
                            End If
                        End If
                    End If
                Next CurrentTeam
                If BestInConf = 0 Then
                    For CurrentTeam = 1 To PlayerList.Count
                        If PlayerList(CurrentTeam).GetExperience(1) = 1 And PlayerList(CurrentTeam).Position = tempShort - 5 And PlayerList(CurrentTeam).TimeInjured = 0 Then
                            DNP = True
                            For k = 1 To tempShort - 1
                                If PlayerList(CurrentTeam).PlayerID = iSophomoreGamePicks(k) Then DNP = False
                            Next k
                            If DNP Then
                                CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                                If CurrentRating > BestValue Then
                                    BestValue = CurrentRating
                                    BestInConf = PlayerList(CurrentTeam).PlayerID
                                End If
                            End If
                        End If
                    Next CurrentTeam
                End If
                iSophomoreGamePicks(tempShort) = BestInConf
                PlayerList(BestInConf).SophStarter = False
                PlayerList(BestInConf).SophReserve = True
                rsAllStarAwards.AddNew()
                rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
                rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
                rsAllStarAwards.Fields("Season").Value = League.SeasonID
                rsAllStarAwards.Fields("AwardName").Value = "Sophomore Game Reserve"
                rsAllStarAwards.Update()
            Next tempShort

            For tempShort = 11 To 12
                BestInConf = 0
                BestValue = -1
                For CurrentTeam = 1 To PlayerList.Count
                    ' As with the rookies, these two any-position slots have no fallback pass.
                    If PlayerList(CurrentTeam).GetExperience(1) = 1 And PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams And PlayerList(CurrentTeam).TimeInjured = 0 Then
                        DNP = True
                        For k = 1 To tempShort - 1
                            If PlayerList(CurrentTeam).PlayerID = iSophomoreGamePicks(k) Then DNP = False
                        Next k
                        If DNP Then
                            CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                            If CurrentRating > BestValue Then
                                BestValue = CurrentRating
                                BestInConf = PlayerList(CurrentTeam).PlayerID
                            End If
                        End If
                    End If
                Next CurrentTeam
                iSophomoreGamePicks(tempShort) = BestInConf
                PlayerList(BestInConf).SophStarter = False
                PlayerList(BestInConf).SophReserve = True
                rsAllStarAwards.AddNew()
                rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
                rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
                rsAllStarAwards.Fields("Season").Value = League.SeasonID
                rsAllStarAwards.Fields("AwardName").Value = "Sophomore Game Reserve"
                rsAllStarAwards.Update()
            Next tempShort
        End If

        'SLAM DUNK
        For tempShort = 1 To 4
            ' Dunk entrants: four picks, made at any league size. A player qualifies with
            ' GetPrefDunk(1) above 0, GetExperience(1) of 4 or less, no injury, a TeamID in range
            ' and a Position below 4, that is positions 1 to 3.
            BestInConf = 0
            ' The score here is GetPrefDunk(1) itself, held in the Double BestRating, not the stat
            ' rating used by the other selections.
            BestRating = -1
            For CurrentTeam = 1 To PlayerList.Count
                If PlayerList(CurrentTeam).GetPrefDunk(1) > 0 And PlayerList(CurrentTeam).GetExperience(1) <= 4 And PlayerList(CurrentTeam).TimeInjured = 0 And PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams And PlayerList(CurrentTeam).Position < 4 Then
                    DunkActive = True
                    ' All four iDunkField slots are checked. Slots not yet filled hold 0 from the reset,
                    ' or whatever was there before when the reset above was skipped.
                    For k = 1 To 4
                        If PlayerList(CurrentTeam).PlayerID = iDunkField(k) Then DunkActive = False
                    Next k
                    If DunkActive Then
                        ' Strictly greater, so the first player in PlayerList with the top
                        ' GetPrefDunk(1) takes each slot.
                        If PlayerList(CurrentTeam).GetPrefDunk(1) > BestRating Then
                            BestInConf = PlayerList(CurrentTeam).PlayerID
                            BestRating = PlayerList(CurrentTeam).GetPrefDunk(1)
                        End If
                    End If
                End If
            Next CurrentTeam
            ' Stored at once so the next slot's check of iDunkField skips this player.
            iDunkField(tempShort) = BestInConf
            ' DunkContestant is set to True here; no line in this method sets it back to False.
            PlayerList(BestInConf).DunkContestant = True
            rsAllStarAwards.AddNew()
            rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
            rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
            rsAllStarAwards.Fields("Season").Value = League.SeasonID
            rsAllStarAwards.Fields("AwardName").Value = "Slam Dunk Contest Participant"
            rsAllStarAwards.Update()
        Next tempShort

        'ALL-STAR FG3M LEADERS
        If League.NumTeams >= 20 Then MinMinutes = 45 Else MinMinutes = 10
        ' MinMinutes is compared with FG3PM, not with minutes: a player needs at least 45 with 20
        ' or more teams, or at least 10 otherwise. Eight slots are filled with no position or
        ' experience filter.
        For tempShort = 1 To 8
            BestInConf = 0
            ' Starting at 0 means a FG3PPct of 0 never wins; only a positive percentage can fill a
            ' slot.
            BestRating = 0
            For CurrentTeam = 1 To PlayerList.Count
                If CurrentStatsList(CurrentTeam).FG3PM >= MinMinutes And PlayerList(CurrentTeam).TimeInjured = 0 And PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams Then
                    FG3Active = True
                    ' All eight iThreePointField slots are checked, filled or not, in the same way as the dunk
                    ' field.
                    For k = 1 To 8
                        If PlayerList(CurrentTeam).PlayerID = iThreePointField(k) Then FG3Active = False
                    Next k
                    If FG3Active Then
                        ' Ranked by FG3PPct alone once the FG3PM threshold is met, so a player
                        ' just over the threshold with the higher FG3PPct beats one with far more
                        ' FG3PM.
                        If CurrentStatsList(CurrentTeam).FG3PPct > BestRating Then
                            BestInConf = PlayerList(CurrentTeam).PlayerID
                            BestRating = CurrentStatsList(CurrentTeam).FG3PPct
                        End If
                    End If
                End If
            Next CurrentTeam
            iThreePointField(tempShort) = BestInConf
            ' Only ThreeContestant is set to True; no line in this method clears it.
            PlayerList(BestInConf).ThreeContestant = True
            rsAllStarAwards.AddNew()
            rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
            rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
            rsAllStarAwards.Fields("Season").Value = League.SeasonID
            rsAllStarAwards.Fields("AwardName").Value = "Long Distance Shootout Participant"
            rsAllStarAwards.Update()
        Next tempShort

        'ALL-STAR GAME STARTERS / CONF 1
        For tempShort = 1 To 5
            ' Conference 1 starters: one per position 1 to 5, with no experience filter, so
            ' rookies and sophomores compete here too.
            BestInConf = 0
            ' Starts at 0, unlike the -1 of the rookie and sophomore scans, so only a positive
            ' rating can fill an all-star slot.
            lTempBestConf = 0
            For CurrentTeam = 1 To PlayerList.Count
                If PlayerList(CurrentTeam).Position = tempShort And (PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams) And PlayerList(CurrentTeam).TimeInjured = 0 Then
                    ' TeamList is indexed by the player's TeamID here; this nested test runs only
                    ' after the range test above has kept TeamID between 1 and League.NumTeams.
                    If TeamList(PlayerList(CurrentTeam).TeamID).ConferenceID = 1 Then
                        CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                        If CurrentRating > lTempBestConf Then
                            lTempBestConf = CurrentRating
                            BestInConf = PlayerList(CurrentTeam).PlayerID
                        End If
                    End If
                End If
            Next CurrentTeam
            iConf1AllStars(tempShort) = BestInConf
            ' AllStarStarter True and AllStarReserve False as a pair, as in the rookie and
            ' sophomore games.
            PlayerList(BestInConf).AllStarStarter = True
            PlayerList(BestInConf).AllStarReserve = False
            rsAllStarAwards.AddNew()
            rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
            rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
            rsAllStarAwards.Fields("Season").Value = League.SeasonID
            rsAllStarAwards.Fields("AwardName").Value = "All-Star Game Starter"
            rsAllStarAwards.Update()
        Next tempShort

        For tempShort = 1 To 5
            ' Conference 1 reserves by position: position tempShort, excluding everyone already in
            ' iConf1AllStars slots 1 to 4 + tempShort.
            BestInConf = 0
            lTempBestConf = 0
            For CurrentTeam = 1 To PlayerList.Count
                If PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams And PlayerList(CurrentTeam).TimeInjured = 0 And PlayerList(CurrentTeam).Position = tempShort Then
                    If TeamList(PlayerList(CurrentTeam).TeamID).ConferenceID = 1 Then
                        DNP = True
                        ' This excludes the five starters and the earlier reserves. For position 3
                        ' it checks iConf1AllStars(1) to iConf1AllStars(7) and stores the pick in iConf1AllStars(8).
                        For k = 1 To 4 + tempShort
                            If PlayerList(CurrentTeam).PlayerID = iConf1AllStars(k) Then DNP = False
                        Next k
                        If DNP Then
                            CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                            If CurrentRating > lTempBestConf Then
                                lTempBestConf = CurrentRating
                                BestInConf = PlayerList(CurrentTeam).PlayerID
                            End If
                        End If
                    End If
                End If
            Next CurrentTeam
            ' The reserve for position tempShort goes to slot 5 + tempShort, so position 1 lands
            ' in slot 6 and position 5 in slot 10.
            iConf1AllStars(5 + tempShort) = BestInConf
            PlayerList(BestInConf).AllStarStarter = False
            PlayerList(BestInConf).AllStarReserve = True
            rsAllStarAwards.AddNew()
            rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
            rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
            rsAllStarAwards.Fields("Season").Value = League.SeasonID
            rsAllStarAwards.Fields("AwardName").Value = "All-Star Game Reserve"
            rsAllStarAwards.Update()
        Next tempShort

        For tempShort = 11 To 12
            ' Slots 11 and 12 take the best remaining conference 1 players of any position,
            ' excluding slots 1 to tempShort - 1.
            BestInConf = 0
            lTempBestConf = 0
            For CurrentTeam = 1 To PlayerList.Count
                If PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams And PlayerList(CurrentTeam).TimeInjured = 0 Then
                    If TeamList(PlayerList(CurrentTeam).TeamID).ConferenceID = 1 Then
                        DNP = True
                        For k = 1 To tempShort - 1
                            If PlayerList(CurrentTeam).PlayerID = iConf1AllStars(k) Then DNP = False
                        Next k
                        If DNP Then
                            CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                            If CurrentRating > lTempBestConf Then
                                lTempBestConf = CurrentRating
                                BestInConf = PlayerList(CurrentTeam).PlayerID
                            End If
                        End If
                    End If
                End If
            Next CurrentTeam
            ' Stored before slot 12 runs, so its check of slots 1 to 11 sees this pick.
            iConf1AllStars(tempShort) = BestInConf
            PlayerList(BestInConf).AllStarStarter = False
            PlayerList(BestInConf).AllStarReserve = True
            rsAllStarAwards.AddNew()
            rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
            rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
            rsAllStarAwards.Fields("Season").Value = League.SeasonID
            rsAllStarAwards.Fields("AwardName").Value = "All-Star Game Reserve"
            rsAllStarAwards.Update()
        Next tempShort

        'ALL-STAR GAME STARTERS / CONF 2
        For tempShort = 1 To 5
            ' Conference 2 mirrors the conference 1 picks into iConf2AllStars. Picks in one conference never
            ' check the other. No all-star pick checks the rookie, sophomore or contest arrays, so
            ' one player can hold several honours.
            BestInConf = 0
            lTempBestConf = 0
            For CurrentTeam = 1 To PlayerList.Count
                If PlayerList(CurrentTeam).Position = tempShort And (PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams) And PlayerList(CurrentTeam).TimeInjured = 0 Then
                    If TeamList(PlayerList(CurrentTeam).TeamID).ConferenceID = 2 Then
                        CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                        If CurrentRating > lTempBestConf Then
                            lTempBestConf = CurrentRating
                            BestInConf = PlayerList(CurrentTeam).PlayerID
                        End If
                    End If
                End If
            Next CurrentTeam
            ' Conference 2 starters land in slots 1 to 5 of iConf2AllStars, the same layout as
            ' conference 1.
            iConf2AllStars(tempShort) = BestInConf
            PlayerList(BestInConf).AllStarStarter = True
            PlayerList(BestInConf).AllStarReserve = False
            rsAllStarAwards.AddNew()
            rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
            rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
            rsAllStarAwards.Fields("Season").Value = League.SeasonID
            rsAllStarAwards.Fields("AwardName").Value = "All-Star Game Starter"
            rsAllStarAwards.Update()
        Next tempShort


        For tempShort = 1 To 5
            BestInConf = 0
            lTempBestConf = 0
            For CurrentTeam = 1 To PlayerList.Count
                If PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams And PlayerList(CurrentTeam).TimeInjured = 0 And PlayerList(CurrentTeam).Position = tempShort Then
                    If TeamList(PlayerList(CurrentTeam).TeamID).ConferenceID = 2 Then
                        DNP = True
                        For k = 1 To 4 + tempShort
                            If PlayerList(CurrentTeam).PlayerID = iConf2AllStars(k) Then DNP = False
                        Next k
                        If DNP Then
                            CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                            If CurrentRating > lTempBestConf Then
                                lTempBestConf = CurrentRating
                                BestInConf = PlayerList(CurrentTeam).PlayerID
                            End If
                        End If
                    End If
                End If
            Next CurrentTeam
            ' Same slot mapping as conference 1: the reserve for position tempShort goes to slot 5
            ' + tempShort.
            iConf2AllStars(5 + tempShort) = BestInConf
            PlayerList(BestInConf).AllStarStarter = False
            PlayerList(BestInConf).AllStarReserve = True
            rsAllStarAwards.AddNew()
            rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
            rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
            rsAllStarAwards.Fields("Season").Value = League.SeasonID
            rsAllStarAwards.Fields("AwardName").Value = "All-Star Game Reserve"
            rsAllStarAwards.Update()
        Next tempShort

        For tempShort = 11 To 12
            BestInConf = 0
            lTempBestConf = 0
            For CurrentTeam = 1 To PlayerList.Count
                If PlayerList(CurrentTeam).TeamID > 0 And PlayerList(CurrentTeam).TeamID <= League.NumTeams And PlayerList(CurrentTeam).TimeInjured = 0 Then
                    If TeamList(PlayerList(CurrentTeam).TeamID).ConferenceID = 2 Then
                        DNP = True
                        For k = 1 To tempShort - 1
                            If PlayerList(CurrentTeam).PlayerID = iConf2AllStars(k) Then DNP = False
                        Next k
                        If DNP Then
                            CurrentRating = CInt((CurrentStatsList(CurrentTeam).PPG + CurrentStatsList(CurrentTeam).APG + CurrentStatsList(CurrentTeam).RPG + CurrentStatsList(CurrentTeam).BPG + CurrentStatsList(CurrentTeam).SPG - CurrentStatsList(CurrentTeam).TOPG) * 82)
                            If CurrentRating > lTempBestConf Then
                                lTempBestConf = CurrentRating
                                BestInConf = PlayerList(CurrentTeam).PlayerID
                            End If
                        End If
                    End If
                End If
            Next CurrentTeam
            ' Slots 11 and 12 of conference 2 exclude only earlier iConf2AllStars slots.
            iConf2AllStars(tempShort) = BestInConf
            PlayerList(BestInConf).AllStarStarter = False
            PlayerList(BestInConf).AllStarReserve = True
            rsAllStarAwards.AddNew()
            rsAllStarAwards.Fields("PlayerID").Value = PlayerList(BestInConf).UniqueID
            rsAllStarAwards.Fields("PlayerName").Value = PlayerList(BestInConf).GetFirstName & " " & PlayerList(BestInConf).GetLastName
            rsAllStarAwards.Fields("Season").Value = League.SeasonID
            rsAllStarAwards.Fields("AwardName").Value = "All-Star Game Reserve"
            rsAllStarAwards.Update()
        Next tempShort

        ' Slot k of each array becomes player slot k and depth chart slot k of its summer team:
        ' iConf1AllStars to 33, iConf2AllStars to 34, iRookieGamePicks to 35 and
        ' iSophomoreGamePicks to 36. An empty slot passes 0.
        For k = 1 To 12
            SummerTeamList(33).SetCurrentPlayers(iConf1AllStars(k), k)
            SummerTeamList(34).SetCurrentPlayers(iConf2AllStars(k), k)
            SummerTeamList(35).SetCurrentPlayers(iRookieGamePicks(k), k)
            SummerTeamList(36).SetCurrentPlayers(iSophomoreGamePicks(k), k)

            SummerTeamList(33).SetDepthChart(iConf1AllStars(k), k)
            SummerTeamList(34).SetDepthChart(iConf2AllStars(k), k)
            SummerTeamList(35).SetDepthChart(iRookieGamePicks(k), k)
            SummerTeamList(36).SetDepthChart(iSophomoreGamePicks(k), k)
        Next k
        ' NumPlayers is set to 12 for all four teams, whatever the arrays hold.
        SummerTeamList(33).NumPlayers = 12
        SummerTeamList(34).NumPlayers = 12
        SummerTeamList(35).NumPlayers = 12
        SummerTeamList(36).NumPlayers = 12

        ' For conference k (1, then 2), finds the team with the most Wins among TeamList 1 to
        ' League.NumTeams and, separately, among TeamList 33 to 44.
        For k = 1 To 2
            ' tempShort and CurrentTeam are reused as the best win counts so far. Starting at 0, a
            ' team needs at least 1 win to be chosen, and ties keep the lower index.
            tempShort = 0
            CurrentTeam = 0
            BestInConf = 0
            lTempBestTeam = 0
            For lCurrConf = 1 To League.NumTeams
                If TeamList(lCurrConf).ConferenceID = k Then
                    If TeamList(lCurrConf).Wins > tempShort Then
                        tempShort = TeamList(lCurrConf).Wins
                        ' BestInConf now holds a TeamID, which is then used as a TeamList index
                        ' for the coach lookup.
                        BestInConf = TeamList(lCurrConf).TeamID
                    End If
                End If
            Next lCurrConf
            ' The second scan keeps its own best win count in CurrentTeam and its team in
            ' lTempBestTeam.
            For lCurrConf = 33 To 44
                If TeamList(lCurrConf).ConferenceID = k Then
                    If TeamList(lCurrConf).Wins > CurrentTeam Then
                        CurrentTeam = TeamList(lCurrConf).Wins
                        lTempBestTeam = TeamList(lCurrConf).TeamID
                    End If
                End If
            Next lCurrConf
            ' The coach of the top team in 1 to League.NumTeams goes to summer team 32 + k (33 or
            ' 34), and the coach of the top team in 33 to 44 goes to 34 + k (35 or 36). Example: k
            ' = 2 sets teams 34 and 36. Both use coach slot 1.
            SummerTeamList(32 + k).SetCoachID(TeamList(BestInConf).GetCoachID(1), 1)
            SummerTeamList(32 + k + 2).SetCoachID(TeamList(lTempBestTeam).GetCoachID(1), 1)
        Next k

        Finally
            ' Skipped when OpenRecordset did not succeed, because the reference is then still
            ' Nothing.
            If rsAllStarAwards IsNot Nothing Then
                rsAllStarAwards.Close()
                ' ReleaseComObject drops the .NET wrapper's reference to the DAO object at once,
                ' rather than waiting for garbage collection.
                Marshal.ReleaseComObject(rsAllStarAwards)
            End If

            ' Closed on success and on failure inside the Try; OpenDatabase ran before the Try, so
            ' this runs only after the open succeeded.
            dbAllStarSave.Close()
            Marshal.ReleaseComObject(dbAllStarSave)
        End Try

        With RosterSetup
            ' Runs after the Finally block, so working.pbb is already closed. Teams 33 and 34 are
            ' always set up, and every call passes False.
            .Initialize(33, False)
            .Initialize(34, False)
            'the summer team depth charts are not a requirement, because enter the simulate process
            'the computer will arrive at the best summer team automatically. The 20 -> teams is a requirement
            'because the game will boot automatically in the simulate process when players have no
            'teams available in the summer MODGLOBAL.
            If League.NumTeams >= 20 Then
                .Initialize(35, False)
                .Initialize(36, False)
            End If
        End With
    End Sub
End Class
