' Records single-game highs for every rostered player of both teams into team and league record
' lists, plays in-game sound effects, and exposes parts of the game status to callers.
' RecordHighGameStats walks both sides' roster slots and derives each stat and shooting percentage
' from the game log. Whenever a value beats slot 30 of the matching team or league list, it calls
' SetHighRec. SetHighRec finds where the value ranks, fills slot 0 of that list with the player,
' teams, value and season, and then hands the slot to CascadeRecords. SetSoundFile maps event
' names to wave files and calls itself to chain crowd and player sounds, while the private
' properties are read-only aliases for the engine's on-court, roster, stats and status fields.
Imports TORMETIX.modGlobal
Partial Public Class CGameEngine
    ''' <summary>
    ''' Alias for m_OnCourt, indexed by side and slot; SetSoundFile reads the ball carrier's name
    ''' from it.
    ''' </summary>
    Private ReadOnly Property Players As g_UPlayerBox(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    ''' <summary>
    ''' Alias for m_Roster. RecordHighGameStats takes each PlayerID from it at the same side and
    ''' slot as the stats in Results, so the two arrays must stay aligned slot for slot.
    ''' </summary>
    Private ReadOnly Property Ratings As g_UPlayerBox(,)
        Get
            Return m_Roster
        End Get
    End Property
    Private ReadOnly Property GameInfo As g_UGameStatus
        Get
            Return m_GameStatus
        End Get
    End Property
    ''' <summary>
    ''' Alias for m_RosterStats, the per-game stat lines that are read when records are checked.
    ''' </summary>
    Private ReadOnly Property Results As g_UPlayerGameLog(,)
        Get
            Return m_RosterStats
        End Get
    End Property
    ''' <summary>
    ''' For sides 0 and 1 and roster slots 1 to 12 (slot 0 is never visited), compares each counting
    ''' stat and three shooting percentages against slot 30 of the team's own list and of the league
    ''' list, and calls SetHighRec for each one it beats. The team check and the league check are
    ''' independent, so one value can set both records.
    ''' </summary>
    Private Sub RecordHighGameStats()
        Dim GlobalLeagueid As Short

        Dim iLoopResult As Short
        Dim iLoopRating As Short
        Dim tmpValue As Double
        ' HomeID picks the league list: 1-32 gives 1, 33-48 gives 2, and 49-120 gives 3. Above
        ' 120, GlobalLeagueid is left at 0, so key "0" is looked up. Both teams in the game use
        ' the league list chosen by the home ID.
        If HomeID <= 32 Then
            GlobalLeagueid = 1
        ElseIf HomeID <= 48 Then
            GlobalLeagueid = 2
        ElseIf HomeID <= 120 Then
            GlobalLeagueid = 3
        End If
        For iLoopResult = 0 To 1
            For iLoopRating = 1 To 12
                tmpValue = Results(iLoopResult, iLoopRating).FGM
                ' Slot 30 is the entry a new value has to beat to get onto the list. The test is
                ' strictly greater, so a value that ties slot 30 does nothing.
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("FGM") Then
                    SetHighRec("FGM", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                ' The conference ID is passed as the team argument, but SetHighRec's league branch
                ' ignores that argument and takes the team from PlayerList instead.
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("FGM") Then
                    SetHighRec("FGM", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                tmpValue = Results(iLoopResult, iLoopRating).FGA
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("FGA") Then
                    SetHighRec("FGA", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("FGA") Then
                    SetHighRec("FGA", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                tmpValue = Results(iLoopResult, iLoopRating).FTM
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("FTM") Then
                    SetHighRec("FTM", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("FTM") Then
                    SetHighRec("FTM", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                tmpValue = Results(iLoopResult, iLoopRating).FTA
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("FTA") Then
                    SetHighRec("FTA", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("FTA") Then
                    SetHighRec("FTA", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                ' FGM3 and FGA3 are stored under the keys "3PM" and "3PA"; the key strings passed
                ' here must match the record list's field names exactly.
                tmpValue = Results(iLoopResult, iLoopRating).FGM3
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("3PM") Then
                    SetHighRec("3PM", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("3PM") Then
                    SetHighRec("3PM", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                tmpValue = Results(iLoopResult, iLoopRating).FGA3
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("3PA") Then
                    SetHighRec("3PA", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("3PA") Then
                    SetHighRec("3PA", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                ' FG% needs more than 10 attempts; otherwise the value is forced to 0, which
                ' cannot beat a stored value of 0 or more. For example, 8 of 12 gives 0.667 and is
                ' checked, while 7 of 10 gives 0 because 10 is not above 10. The guard also keeps
                ' the division away from zero attempts.
                If Results(iLoopResult, iLoopRating).FGA > 10 Then
                    tmpValue = Results(iLoopResult, iLoopRating).FGM / Results(iLoopResult, iLoopRating).FGA
                Else
                    tmpValue = 0
                End If
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("FG%") Then
                    SetHighRec("FG%", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("FG%") Then
                    SetHighRec("FG%", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                ' FT% needs more than 5 attempts, so 5 of 6 gives 0.833 while 5 of 5 gives 0.
                If Results(iLoopResult, iLoopRating).FTA > 5 Then
                    tmpValue = Results(iLoopResult, iLoopRating).FTM / Results(iLoopResult, iLoopRating).FTA
                Else
                    tmpValue = 0
                End If
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("FT%") Then
                    SetHighRec("FT%", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("FT%") Then
                    SetHighRec("FT%", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                ' Three-point percentage follows the same rule with at least 6 attempts, so 4 of 6
                ' gives 0.667 and 3 of 5 gives 0.
                If Results(iLoopResult, iLoopRating).FGA3 > 5 Then
                    tmpValue = Results(iLoopResult, iLoopRating).FGM3 / Results(iLoopResult, iLoopRating).FGA3
                Else
                    tmpValue = 0
                End If
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("3P%") Then
                    SetHighRec("3P%", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("3P%") Then
                    SetHighRec("3P%", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                tmpValue = Results(iLoopResult, iLoopRating).Points
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("Points") Then
                    SetHighRec("Points", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("Points") Then
                    SetHighRec("Points", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                tmpValue = Results(iLoopResult, iLoopRating).Assists
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("Assists") Then
                    SetHighRec("Assists", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("Assists") Then
                    SetHighRec("Assists", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                ' Rebounds have no single field, so the record value is defensive plus offensive,
                ' for example 7 + 4 = 11.
                tmpValue = Results(iLoopResult, iLoopRating).DRebs + Results(iLoopResult, iLoopRating).ORebs
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("Rebounds") Then
                    SetHighRec("Rebounds", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("Rebounds") Then
                    SetHighRec("Rebounds", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                tmpValue = Results(iLoopResult, iLoopRating).Steals
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("Steals") Then
                    SetHighRec("Steals", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("Steals") Then
                    SetHighRec("Steals", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If
                tmpValue = Results(iLoopResult, iLoopRating).Blocks
                If tmpValue > TeamGameRecordList(CStr(Teams(iLoopResult).TeamID))(30).GetRecordValue("Blocks") Then
                    SetHighRec("Blocks", Ratings(iLoopResult, iLoopRating).PlayerID, Teams(iLoopResult).TeamID, tmpValue, "game", "team")
                End If
                If tmpValue > LeagueGameRecordList(CStr(GlobalLeagueid))(30).GetRecordValue("Blocks") Then
                    SetHighRec("Blocks", Ratings(iLoopResult, iLoopRating).PlayerID, _
                    TeamList(Teams(iLoopResult).TeamID).ConferenceID, tmpValue, "game", "league")
                End If

            Next
        Next
    End Sub
    ''' <summary>
    ''' Inserts one new high into a team list (keyed by TmId) or a league list (keyed by the
    ''' home-derived league number). field names the stat and ARecordlevel is "team" or "league".
    ''' Only ARecordtype "game" is handled; any other type or level leaves the lists untouched. The
    ''' method scans slots 1 to 30 for the first entry whose value is below newvalue, writes the new
    ''' entry into slot 0, and then calls CascadeRecords with that slot.
    ''' </summary>
    Private Sub SetHighRec(ByRef field As String, ByRef PlayerId As Short, ByRef TmId As Short, ByRef newvalue As Double, ByRef ARecordtype As String, ByRef ARecordlevel As String)
        Dim tmpValue As Double
        Dim kCount As Short
        Dim lCount As Short
        Dim ThePlayer As clsPlayer
        Dim OppID As Short
        Dim HomID As Short
        Dim GlobalLeagueid As Short

        ' Same HomeID-to-league mapping as in RecordHighGameStats, so both methods resolve the
        ' same list key.
        If HomeID <= 32 Then
            GlobalLeagueid = 1
        ElseIf HomeID <= 48 Then
            GlobalLeagueid = 2
        ElseIf HomeID <= 120 Then
            GlobalLeagueid = 3
        End If


        tmpValue = newvalue
        If ARecordlevel = "team" Then
            If ARecordtype = "game" Then
                lCount = 0
                ' Example: if slots 1-3 hold 40, 38 and 35 and newvalue is 36, slot 3 is the first
                ' one below it, so lCount is 3. If no slot is lower, lCount stays 0 and
                ' CascadeRecords is skipped, although slot 0 is still overwritten.
                For kCount = 1 To 30
                    If TeamGameRecordList(CStr(TmId)).Item(kCount).GetRecordValue(field) < tmpValue Then
                        lCount = kCount
                        Exit For
                    End If
                Next
                'find opponent
                If Teams(0).TeamID = TmId Then
                    ' When TmId is Teams(0), the opponent is Teams(1); otherwise it is Teams(0).
                    ' The home value is taken as Teams(0)'s ID on both paths.
                    OppID = Teams(1).TeamID
                    HomID = Teams(0).TeamID
                Else
                    OppID = Teams(0).TeamID
                    HomID = Teams(0).TeamID
                End If

                ' PlayerList is keyed by the player ID as a string. The player's first and last
                ' names go into slot 0 along with home, opponent, team, value and season.
                ThePlayer = PlayerList.Item(CStr(PlayerId))
                TeamGameRecordList(CStr(TmId)).Item(0).SetRecordFirstName(field, ThePlayer.GetFirstName)
                TeamGameRecordList(CStr(TmId)).Item(0).SetRecordLastName(field, ThePlayer.GetLastName)
                TeamGameRecordList(CStr(TmId)).Item(0).SetRecordHome(field, HomID)
                TeamGameRecordList(CStr(TmId)).Item(0).SetRecordOpp(field, OppID)
                TeamGameRecordList(CStr(TmId)).Item(0).SetRecordTeam(field, TmId)
                TeamGameRecordList(CStr(TmId)).Item(0).SetRecordValue(field, newvalue)
                ThePlayer = Nothing
                TeamGameRecordList(CStr(TmId)).Item(0).SetRecordYear(field, League.SeasonID)
                ' CascadeRecords receives the field and target slot only after every slot-0 setter
                ' above has run.
                If lCount > 0 Then
                    TeamGameRecordList(CStr(TmId)).CascadeRecords(field, lCount)
                End If
            End If
        ElseIf ARecordlevel = "league" Then
            If ARecordtype = "game" Then
                lCount = 0
                For kCount = 1 To 30
                    ' League lists are ranked the same way as team lists, using the first slot
                    ' from 1 to 30 whose value is below the new one.
                    If LeagueGameRecordList(CStr(GlobalLeagueid)).Item(kCount).GetRecordValue(field) < tmpValue Then
                        lCount = kCount
                        Exit For
                    End If
                Next
                'find opponent
                If Teams(0).TeamID = PlayerList.Item(CStr(PlayerId)).TeamID Then
                    ' The side is resolved from the player's own TeamID in PlayerList rather than
                    ' from TmId, because the league caller fills TmId with a conference ID.
                    OppID = Teams(1).TeamID
                    HomID = Teams(0).TeamID
                Else
                    OppID = Teams(0).TeamID
                    HomID = Teams(0).TeamID
                End If

                ThePlayer = PlayerList.Item(CStr(PlayerId))
                LeagueGameRecordList(CStr(GlobalLeagueid)).Item(0).SetRecordFirstName(field, ThePlayer.GetFirstName)
                LeagueGameRecordList(CStr(GlobalLeagueid)).Item(0).SetRecordLastName(field, ThePlayer.GetLastName)
                LeagueGameRecordList(CStr(GlobalLeagueid)).Item(0).SetRecordHome(field, HomID)
                LeagueGameRecordList(CStr(GlobalLeagueid)).Item(0).SetRecordOpp(field, OppID)
                ' The team recorded for a league high is the player's TeamID as held in PlayerList
                ' at the time of the call.
                LeagueGameRecordList(CStr(GlobalLeagueid)).Item(0).SetRecordTeam(field, PlayerList.Item(CStr(PlayerId)).TeamID)
                LeagueGameRecordList(CStr(GlobalLeagueid)).Item(0).SetRecordValue(field, newvalue)
                ThePlayer = Nothing
                LeagueGameRecordList(CStr(GlobalLeagueid)).Item(0).SetRecordYear(field, League.SeasonID)
                If lCount > 0 Then
                    LeagueGameRecordList(CStr(GlobalLeagueid)).CascadeRecords(field, lCount)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Plays the wave file for an event name only when g_iSound is 1; names not listed do nothing.
    ''' Dunk, layup and make call this method again for "cheer" and then "homeplayer" when side 0
    ''' has possession, so those sounds follow the shot sound. The first argument to
    ''' PlayInGameNonLoopSound is True only for horn and whistle.
    ''' </summary>
    Private Sub SetSoundFile(ByRef SFile As String)
        If g_iSound = 1 Then
            Dim RndFile As Short
            If SFile = "buzzer" Then
                PlayInGameNonLoopSound(False, "\audio\ingame\buzzer.wav")
            ElseIf SFile = "horn" Then
                PlayInGameNonLoopSound(True, "\audio\ingame\horn.wav")
            ElseIf SFile = "whistle" Then
                PlayInGameNonLoopSound(True, "\audio\ingame\whistle.wav")
            ElseIf SFile = "dunk" Then
                PlayInGameNonLoopSound(False, "\audio\ingame\dunk.wav")
                If GameInfo.Possession = 0 Then
                    SetSoundFile("cheer")
                    SetSoundFile("homeplayer")
                End If
            ElseIf SFile = "layup" Then
                ' Layups reuse the dunk sound file.
                PlayInGameNonLoopSound(False, "\audio\ingame\dunk.wav")
                If GameInfo.Possession = 0 Then
                    SetSoundFile("cheer")
                    SetSoundFile("homeplayer")
                End If
            ElseIf SFile = "make" Then
                PlayInGameNonLoopSound(False, "\audio\ingame\made1.wav")
                If GameInfo.Possession = 0 Then
                    SetSoundFile("cheer")
                    SetSoundFile("homeplayer")
                End If
            ElseIf SFile = "miss" Then
                PlayInGameNonLoopSound(False, "\audio\ingame\miss1.wav")
            ElseIf SFile = "ftmake" Then
                PlayInGameNonLoopSound(False, "\audio\ingame\ftmade.wav")
            ElseIf SFile = "ftmiss" Then
                PlayInGameNonLoopSound(False, "\audio\ingame\ftmiss.wav")
            ElseIf SFile = "cheer" Then
                PlayInGameNonLoopSound(False, "\audio\ingame\cheers1.wav")
            ElseIf SFile = "boo" Then
                PlayInGameNonLoopSound(False, "\audio\ingame\boos1.wav")
            ElseIf SFile = "ohh" Then
                PlayInGameNonLoopSound(False, "\audio\ingame\ohh.wav")
            ElseIf SFile = "chant" Then
                ' Chants are skipped during playback. Int(Rnd()*10)+1 yields 1 to 10, so only
                ' values 1-2 lead on, giving a 20% chance of any chant. A second draw from 1 to 5
                ' picks chant1 for 1-2, chant2 for 3-4, and on 5 either the home team's chant or
                ' defense.wav.
                If PlayGame.Playback = False Then
                    RndFile = CShort(Int(Rnd() * 10) + 1)
                    If RndFile <= 2 Then
                        RndFile = CShort(Int(Rnd() * 5) + 1)
                        If RndFile = 1 Then
                            PlayInGameNonLoopSound(False, "\audio\ingame\chant1.wav")
                        ElseIf RndFile = 2 Then
                            PlayInGameNonLoopSound(False, "\audio\ingame\chant1.wav")
                        ElseIf RndFile = 3 Then
                            PlayInGameNonLoopSound(False, "\audio\ingame\chant2.wav")
                        ElseIf RndFile = 4 Then
                            PlayInGameNonLoopSound(False, "\audio\ingame\chant2.wav")
                        ElseIf RndFile = 5 Then
                            ' With side 0 in possession, the team-specific file named from
                            ' Teams(0)'s abbreviation is played if it exists under the application
                            ' folder; otherwise chant1 plays. With the other side in possession,
                            ' defense.wav plays. The existence check uses the full application
                            ' path, while the play call gets the relative path.
                            If GameInfo.Possession = 0 Then
                                If fileExists((My.Application.Info.DirectoryPath & "/audio/ingame/team" & TeamList(Teams(0).TeamID).GetTeamAbbrev & "chant" & ".wav")) Then
                                    PlayInGameNonLoopSound(False, "/audio/ingame/team" & TeamList(Teams(0).TeamID).GetTeamAbbrev & "chant" & ".wav")
                                Else
                                    PlayInGameNonLoopSound(False, "\audio\ingame\chant1.wav")
                                End If
                            Else
                                PlayInGameNonLoopSound(False, "\audio\ingame\defense.wav")
                            End If
                        End If
                    End If
                End If
            ElseIf SFile = "homeplayer" Then
                ' Looks for a file named from the ball carrier's lowercased first and last names
                ' joined by an underscore, so First Last maps to first_last.wav. If that file is
                ' absent under the application folder, nothing plays.
                If fileExists(My.Application.Info.DirectoryPath & "/audio/ingame/" & LCase(Players(GameInfo.Possession, GameInfo.PlayerWithBall).FirstName) & "_" & LCase(Players(GameInfo.Possession, GameInfo.PlayerWithBall).LastName) & ".wav") = True Then
                    PlayInGameNonLoopSound(False, "/audio/ingame/" & LCase(Players(GameInfo.Possession, GameInfo.PlayerWithBall).FirstName) & "_" & LCase(Players(GameInfo.Possession, GameInfo.PlayerWithBall).LastName) & ".wav")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' These public properties pass values from GameInfo through unchanged, except IsDeadball,
    ''' which also touches the game screen.
    ''' </summary>
    Public ReadOnly Property IsEndOfGame() As Boolean
        Get

            IsEndOfGame = GameInfo.IsEndOfGame
        End Get
    End Property
    Public ReadOnly Property IsStartOfGame() As Boolean
        Get

            IsStartOfGame = GameInfo.IsStartOfGame
        End Get
    End Property
    ''' <summary>
    ''' Besides returning the flag, the getter enables the play button on a dead ball, plus each
    ''' timeout button whose side's control flag is 1. It only ever enables these buttons, so
    ''' reading the property changes frmGameScreen.
    ''' </summary>
    Public ReadOnly Property IsDeadball() As Boolean
        Get
            IsDeadball = GameInfo.IsDeadball
            If GameInfo.IsDeadball = True Then
                frmGameScreen.butPlay.Enabled = True
                If HomeControl = 1 Then
                    frmGameScreen.butTimeout0.Enabled = True
                End If
                If VisitorControl = 1 Then
                    frmGameScreen.butTimeout1.Enabled = True
                End If
            End If
        End Get
    End Property
    Public ReadOnly Property Minutes() As Short
        Get
            Minutes = GameInfo.Minutes
        End Get
    End Property
    Public ReadOnly Property Quarter() As Short
        Get
            Quarter = GameInfo.Quarter
        End Get
    End Property
    ''' <summary>
    ''' Timeout counts are returned as stored in GameInfo; nothing in these getters changes them.
    ''' </summary>
    Public ReadOnly Property HomeTimeOuts() As Short
        Get
            HomeTimeOuts = GameInfo.HomeTimeOuts

        End Get
    End Property
    Public ReadOnly Property AwayTimeOuts() As Short
        Get
            AwayTimeOuts = GameInfo.AwayTimeOuts

        End Get
    End Property

End Class
