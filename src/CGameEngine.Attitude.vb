Imports System.Runtime.InteropServices

Partial Public Class CGameEngine
    Private ReadOnly Property TeamsInGame As g_UTeamGameInfo()
        Get
            Return m_Teams
        End Get
    End Property
    Private ReadOnly Property SlotPlayers As g_UPlayerBox(,)
        Get
            Return m_Roster
        End Get
    End Property
    Private ReadOnly Property EndOfGameStatus As g_UGameStatus
        Get
            Return m_GameStatus
        End Get
    End Property
    Private ReadOnly Property SlotBoxScores As g_UPlayerGameLog(,)
        Get
            Return m_RosterStats
        End Get
    End Property
    ''' <summary>
    ''' Runs after a game over both rosters (x = 0 home, x = 1 away, slots 1 to 12). Only players
    ''' with Credits &gt;= 930 get playing-time and result changes. All 24 players are then clamped
    ''' in the second loop.
    ''' </summary>
    Private Sub ProcessAttitude()
        Dim MinReq, RandHappy As Short
        Dim RoomWon As Short
        Dim db As DAO.Database
        Dim rs As DAO.Recordset
        Dim CleanText As Boolean

        Dim x, y As Short

        For x = 0 To 1
            For y = 1 To 12

                'quick reads
                With PlayerList(SlotPlayers(x, y).PlayerID)
                    'get the minutes the players needed to play
                    'majors
                    If .Credits >= 930 Then
                        ' MinReq is in seconds, set by the PlayingTime the player expects. For
                        ' example, PlayingTime 85 gives 1800 seconds (30 minutes) and PlayingTime
                        ' 15 gives 0.
                        If .PlayingTime >= 80 Then
                            MinReq = 1800
                        ElseIf .PlayingTime >= 60 And .PlayingTime < 80 Then
                            MinReq = 900
                        ElseIf .PlayingTime >= 40 And .PlayingTime < 60 Then
                            MinReq = 600
                        ElseIf .PlayingTime >= 20 And .PlayingTime < 40 Then
                            MinReq = 180
                        Else
                            MinReq = 0
                        End If

                        ' An injured player needs no minutes, so he can never count as short of
                        ' time and never sets CleanText.
                        If .InjuryID > 0 Then
                            MinReq = 0
                        ' Halving truncates. For example, 1800 becomes 900 and 180 becomes 90.
                        ElseIf .Age <= 25 Then
                            'young guys want 50% the minutes
                            MinReq = Int(MinReq * 0.5)
                        End If

                        RoomWon = 0
                        CleanText = False

                        ' CleanText is set only when this player's team lost outright and he
                        ' played under MinReq. A tied score never sets it.
                        If x = 0 Then
                            'home team

                            'first check if the team won to exclude them from a buggy possibility
                            If EndOfGameStatus.ScoreHome < EndOfGameStatus.ScoreAway Then
                                'team lost, was his playing time short?
                                If SlotBoxScores(x, y).SecondsPlayed < MinReq Then
                                    'bad for the room
                                    CleanText = True
                                End If
                            End If
                        Else
                            'away team
                            If EndOfGameStatus.ScoreAway < EndOfGameStatus.ScoreHome Then
                                'team lost, was his playing time short?
                                If SlotBoxScores(x, y).SecondsPlayed < MinReq Then
                                    'bad for the room
                                    CleanText = True
                                End If
                            End If
                        End If
                        If CleanText = True Then
                            'chances to announce the whole room your loyalty
                            RandHappy = CShort(Int(Rnd() * 100) + 1)
                            ' The chance is Int((100 - Personality) / 4) percent against a roll of
                            ' 1 to 100. For example, Personality 20 gives 20, about a 20% chance.
                            If RandHappy <= Int((100 - PlayerList(SlotPlayers(x, y).PlayerID).Personality) / 4) Then
                                'might be, for my game i'll keep it -1/4, a loyal guy probably wont cry around... but depends
                                'lets make the app and log it
                                GenMedia(SlotPlayers(x, y).PlayerID, 7)
                            End If

                            ' Runs only when this player is not the one held in slot 1 of the
                            ' team's sub matrix for his position. That slot holder is the other
                            ' party below.
                            If SlotPlayers(x, y).PlayerID <> TeamList(TeamsInGame(x).TeamID).GetSubMatrix(SlotPlayers(x, y).Position, 1) Then
                                'now follows the dirty text, if the player is coached, don't bother doing it here ! 
                                If .Destiny = PlayerList(TeamList(TeamsInGame(x).TeamID).GetSubMatrix(SlotPlayers(x, y).Position, 1)).Destiny Then
                                    'both guys of same destiny stick together in crime, first the guy that lost the spot - getting madder
                                    .AttitudeT = Int(.AttitudeT * 0.97) - 3
                                    'now the guy that got the spot unjustly - dont share the rage, myabe even do a private talk, to give back
                                    'the position.
                                    PlayerList(TeamList(TeamsInGame(x).TeamID).GetSubMatrix(SlotPlayers(x, y).Position, 1)).AttitudeT = Int(PlayerList(TeamList(TeamsInGame(x).TeamID).GetSubMatrix(SlotPlayers(x, y).Position, 1)).AttitudeT * 0.97)
                                    ' Emails are written only for human-owned teams. The save file
                                    ' is the GM's if the GM is human, otherwise coach 1's, named
                                    ' FirstName_LastName.coa under saves.
                                    If TeamList(TeamsInGame(x).TeamID).HumanOwned = True Then
                                        'take care that the player doesnt handle it himself AND his team is human owned, then you get an email
                                        Dim DBadress As String = ""
                                        If NonPlayerList(TeamList(TeamsInGame(x).TeamID).GMID).IsHuman = True Then
                                            DBadress = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList(TeamList(TeamsInGame(x).TeamID).GMID).GetFirstName() & "_" & NonPlayerList(TeamList(TeamsInGame(x).TeamID).GMID).GetLastName() & ".coa"
                                        ElseIf NonPlayerList(TeamList(TeamsInGame(x).TeamID).GetCoachID(1)).IsHuman = True Then
                                            DBadress = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList(TeamList(TeamsInGame(x).TeamID).GetCoachID(1)).GetFirstName() & "_" & NonPlayerList(TeamList(TeamsInGame(x).TeamID).GetCoachID(1)).GetLastName() & ".coa"
                                        End If

                                        ' Option 62 is DAO's dbMaxLocksPerFile. It is raised to
                                        ' 15000 before the save file is opened.
                                        DAODBEngine_definst.SetOption(62, 15000)
                                        ' The second argument opens the file exclusively and the
                                        ' third leaves it writable, so this call throws if the
                                        ' file is held open elsewhere.
                                        db = DAODBEngine_definst.OpenDatabase(DBadress, True, False, ";pwd=<db-password>")
                                        rs = db.OpenRecordset("Emails")

                                        'when finished call the update method to write the data into the table
                                        'don't forget to close everything again
                                        rs.AddNew()
                                        ' The sender is always coach 2, whichever person owns the
                                        ' save file.
                                        rs.Fields("From").Value = "Coach " & NonPlayerList(TeamList(TeamsInGame(x).TeamID).GetCoachID(2)).GetLastName()
                                        rs.Fields("Subject").Value = "Post Game Incident Report"
                                        rs.Fields("Message").Value = "I think you need to know about something that happened after you left the locker room. Apparently " & .GetFirstName() & " " & .GetLastName() & " started yelling at " & PlayerList(TeamList(TeamsInGame(x).TeamID).GetSubMatrix(SlotPlayers(x, y).Position, 1)).GetFirstName() & " " & PlayerList(TeamList(TeamsInGame(x).TeamID).GetSubMatrix(SlotPlayers(x, y).Position, 1)).GetLastName() & ". He accused him of costing us this game and claimed he could do a far better job if given the chance. I'll leave it up to you to handle this one but be careful, this probably won't be the only instance like this."
                                        rs.Fields("Day").Value = League.GameDate
                                        rs.Fields("UserID").Value = TeamList(TeamsInGame(x).TeamID).GMID
                                        ' The mail is flagged as unread and needing action. Both
                                        ' incident mails share Type "incident3".
                                        rs.Fields("ActionNeeded").Value = 1
                                        rs.Fields("ActionTaken").Value = 0
                                        rs.Fields("Read").Value = 0
                                        rs.Fields("Player").Value = 0
                                        rs.Fields("TeamID").Value = NonPlayerList(TeamList(TeamsInGame(x).TeamID).GMID).TeamID
                                        rs.Fields("Type").Value = "incident3"
                                        rs.Update()
                                        rs.Close()
                                        ' Releasing the COM references right after Close lets the
                                        ' next open of the same file proceed without waiting on
                                        ' the garbage collector.
                                        Marshal.ReleaseComObject(rs)
                                        db.Close()
                                        Marshal.ReleaseComObject(db)
                                    End If
                                Else
                                    'now the room chemistry plays a part, if guys dont like each other, they wont take shit, if they like each other
                                    'a loose table talk won't break the bond unless depraved players are involved. One thing you can see clearly,
                                    'with the low personality of the guy stirring the point he has no idea of damaging the room. but since alot
                                    'of guys downright hate this conflict, it will be punished hard.
                                    Dim PerSum As Short
                                    ' SpeakOut is 1 to 200 and fires only above PerSum + 100. For
                                    ' example, PerSum 60 needs 161 or more, a 20% chance. A PerSum
                                    ' of 100 or more never fires.
                                    Dim SpeakOut As Short
                                    'adds the personality of both players
                                    PerSum = .Personality + PlayerList(TeamList(TeamsInGame(x).TeamID).GetSubMatrix(SlotPlayers(x, y).Position, 1)).Personality
                                    'the spit rolls
                                    SpeakOut = CShort(Int(Rnd() * 200) + 1)
                                    'lets see if he says what he thinks (rages up)
                                    If SpeakOut > PerSum + 100 Then
                                        'we got a live one ;-)
                                        .AttitudeT = Int(.AttitudeT * 0.97)
                                        ' Same email path as above: human-owned team only, GM file
                                        ' first, then coach 1.
                                        If TeamList(TeamsInGame(x).TeamID).HumanOwned = True Then
                                            'take care that the player doesnt handle it himself AND his team is human owned, then you get an email
                                            Dim DBadress As String = ""
                                            If NonPlayerList(TeamList(TeamsInGame(x).TeamID).GMID).IsHuman = True Then
                                                DBadress = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList(TeamList(TeamsInGame(x).TeamID).GMID).GetFirstName() & "_" & NonPlayerList(TeamList(TeamsInGame(x).TeamID).GMID).GetLastName() & ".coa"
                                            ElseIf NonPlayerList(TeamList(TeamsInGame(x).TeamID).GetCoachID(1)).IsHuman = True Then
                                                DBadress = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList(TeamList(TeamsInGame(x).TeamID).GetCoachID(1)).GetFirstName() & "_" & NonPlayerList(TeamList(TeamsInGame(x).TeamID).GetCoachID(1)).GetLastName() & ".coa"
                                            End If

                                            ' Same lock limit and exclusive writable open as the
                                            ' first incident mail.
                                            DAODBEngine_definst.SetOption(62, 15000)
                                            db = DAODBEngine_definst.OpenDatabase(DBadress, True, False, ";pwd=<db-password>")
                                            rs = db.OpenRecordset("Emails")

                                            'when finished call the update method to write the data into the table
                                            'don't forget to close everything again
                                            rs.AddNew()
                                            rs.Fields("From").Value = "Coach " & NonPlayerList(TeamList(TeamsInGame(x).TeamID).GetCoachID(2)).GetLastName()
                                            rs.Fields("Subject").Value = "Post Game Incident Report"
                                            rs.Fields("Message").Value = "I think you need to know about something that happened after you left the locker room. A couple of the guys came to me and said that " & .GetFirstName() & " " & .GetLastName() & " was mouthing off about " & PlayerList(TeamList(TeamsInGame(x).TeamID).GetSubMatrix(SlotPlayers(x, y).Position, 1)).GetFirstName() & " " & PlayerList(TeamList(TeamsInGame(x).TeamID).GetSubMatrix(SlotPlayers(x, y).Position, 1)).GetLastName() & ". He was saying the usual stuff about how you don't like him and we would be so much better if you played him instead. I'll leave it up to you to handle this one but be careful, this probably won't be the only instance like this."
                                            rs.Fields("Day").Value = League.GameDate
                                            rs.Fields("UserID").Value = TeamList(TeamsInGame(x).TeamID).GMID
                                            rs.Fields("ActionNeeded").Value = 1
                                            rs.Fields("ActionTaken").Value = 0
                                            rs.Fields("Read").Value = 0
                                            rs.Fields("Player").Value = 0
                                            rs.Fields("TeamID").Value = NonPlayerList(TeamList(TeamsInGame(x).TeamID).GMID).TeamID
                                            rs.Fields("Type").Value = "incident3"
                                            rs.Update()
                                            rs.Close()
                                            Marshal.ReleaseComObject(rs)
                                            db.Close()
                                            Marshal.ReleaseComObject(db)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        'now the actual task, define the attitude change by room status
                        RoomWon = 0
                        ' Injured players keep RoomWon at 0, so their AttitudeC does not move from
                        ' the result.
                        If .InjuryID = 0 Then
                            'for healthy players
                            If x = 0 Then
                                'home team
                                If EndOfGameStatus.ScoreHome > EndOfGameStatus.ScoreAway Then
                                    'home won
                                    If SlotBoxScores(x, y).SecondsPlayed >= MinReq And .AttitudeC < 100 Then
                                        ' Gives +1 or +2. It needs enough minutes and AttitudeC
                                        ' under 100.
                                        RoomWon = CShort(Int(Rnd() * 2) + 1)
                                    ElseIf SlotBoxScores(x, y).SecondsPlayed < MinReq Then
                                        ' Gives -1 or 0 for a short-minutes player on a winning
                                        ' team.
                                        RoomWon = CShort(Int(Rnd() * 2) - 1)
                                    End If
                                Else
                                    'home lost
                                    If SlotBoxScores(x, y).SecondsPlayed < MinReq And .AttitudeC > 0 Then
                                        ' Gives -2 or -1. This branch also covers a tie, because
                                        ' only a higher home score counts as a win.
                                        RoomWon = CShort(Int(Rnd() * 2) - 2)
                                    ElseIf SlotBoxScores(x, y).SecondsPlayed >= MinReq And .AttitudeC > 0 Then
                                        ' Gives -1 or 0 even with enough minutes when the team did
                                        ' not win.
                                        RoomWon = CShort(Int(Rnd() * 2) - 1)
                                    End If
                                End If
                            Else
                                'away team
                                If EndOfGameStatus.ScoreAway > EndOfGameStatus.ScoreHome Then
                                    'away won
                                    If SlotBoxScores(x, y).SecondsPlayed >= MinReq And .AttitudeC < 100 Then
                                        ' Same values as the home branch: +1 or +2.
                                        RoomWon = CShort(Int(Rnd() * 2) + 1)
                                    ElseIf SlotBoxScores(x, y).SecondsPlayed < MinReq Then
                                        ' Gives -1 or 0.
                                        RoomWon = CShort(Int(Rnd() * 2) - 1)
                                    End If
                                Else
                                    'away lost
                                    If SlotBoxScores(x, y).SecondsPlayed < MinReq And .AttitudeC > 0 Then
                                        ' Gives -2 or -1. A tie counts as a loss here too.
                                        RoomWon = CShort(Int(Rnd() * 2) - 2)
                                    ElseIf SlotBoxScores(x, y).SecondsPlayed >= MinReq And .AttitudeC > 0 Then
                                        ' Gives -1 or 0.
                                        RoomWon = CShort(Int(Rnd() * 2) - 1)
                                    End If
                                End If
                            End If
                        End If

                        'we make it bad for the room. 
                        RandHappy = CShort(Int(Rnd() * 100) + 1)
                        ' A loss is applied only when RandHappy passes a tiered threshold by
                        ' Personality. Zero or positive changes always apply.
                        If RoomWon < 0 Then
                            If .Personality >= 80 And RandHappy >= 70 Then
                                .AttitudeC = .AttitudeC + RoomWon
                            ElseIf .Personality >= 60 And RandHappy >= 60 Then
                                .AttitudeC = .AttitudeC + RoomWon
                            ElseIf .Personality >= 40 And RandHappy >= 45 Then
                                .AttitudeC = .AttitudeC + RoomWon
                            ElseIf .Personality >= 20 And RandHappy >= 30 Then
                                .AttitudeC = .AttitudeC + RoomWon
                            ElseIf .Personality >= 0 And RandHappy >= 20 Then
                                .AttitudeC = .AttitudeC + RoomWon
                            End If

                        Else
                            'is alright, we like every good situation
                            .AttitudeC = .AttitudeC + RoomWon
                        End If

                    End If
                End With
            Next
        Next

        ' This clamp runs for all 24 players, including those skipped above. Values above 100
        ' become 100, and 0 or less become 1. Low-credit players get a higher floor instead.
        For x = 0 To 1
            For y = 1 To 12
                'make sure we dont exceed the limits
                If PlayerList(SlotPlayers(x, y).PlayerID).AttitudeT > 100 Then
                    PlayerList(SlotPlayers(x, y).PlayerID).AttitudeT = 100
                ElseIf PlayerList(SlotPlayers(x, y).PlayerID).AttitudeT <= 0 Then
                    ' For example, AttitudeT -2 becomes 1. With Credits <= 1230 and AttitudeT 10,
                    ' the next branch raises it to 25.
                    PlayerList(SlotPlayers(x, y).PlayerID).AttitudeT = 1
                ElseIf PlayerList(SlotPlayers(x, y).PlayerID).AttitudeT <= 25 And PlayerList(SlotPlayers(x, y).PlayerID).Credits <= 1230 Then
                    'be a bit kind with the utility players
                    PlayerList(SlotPlayers(x, y).PlayerID).AttitudeT = 25
                End If
                If PlayerList(SlotPlayers(x, y).PlayerID).AttitudeC > 100 Then
                    PlayerList(SlotPlayers(x, y).PlayerID).AttitudeC = 100
                ElseIf PlayerList(SlotPlayers(x, y).PlayerID).AttitudeC <= 0 Then
                    ' AttitudeC uses a floor of 30 for Credits <= 1230.
                    PlayerList(SlotPlayers(x, y).PlayerID).AttitudeC = 1
                ElseIf PlayerList(SlotPlayers(x, y).PlayerID).AttitudeC <= 30 And PlayerList(SlotPlayers(x, y).PlayerID).Credits <= 1230 Then
                    'be a bit kind with the utility players
                    PlayerList(SlotPlayers(x, y).PlayerID).AttitudeC = 30
                End If
                ' AttitudeO uses the lower Credits limit of 930. A player floored to 25 can never
                ' reach the AttitudeO <= 20 check below, so that media event only hits players
                ' with Credits above 930.
                If PlayerList(SlotPlayers(x, y).PlayerID).AttitudeO > 100 Then
                    PlayerList(SlotPlayers(x, y).PlayerID).AttitudeO = 100
                ElseIf PlayerList(SlotPlayers(x, y).PlayerID).AttitudeO <= 0 Then
                    PlayerList(SlotPlayers(x, y).PlayerID).AttitudeO = 1
                ElseIf PlayerList(SlotPlayers(x, y).PlayerID).AttitudeO <= 25 And PlayerList(SlotPlayers(x, y).PlayerID).Credits <= 930 Then
                    'be a bit kind with the utility players
                    PlayerList(SlotPlayers(x, y).PlayerID).AttitudeO = 25
                End If
                'check for the money hungry and worthless guys to change clubs.
                If PlayerList(SlotPlayers(x, y).PlayerID).AttitudeO <= 20 Then
                    'lets make the guy unhappy
                    GenMedia(SlotPlayers(x, y).PlayerID, 1)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Adds one Champions row for the current season to the league save working.pbb. The league
    ''' comes from HomeID, not from the team arguments. Both arguments are only read.
    ''' </summary>
    Private Sub SaveChampion(ByRef WinningTeam As Short, ByRef LosingTeam As Short)
        Dim db As DAO.Database
        Dim rs As DAO.Recordset

        DAODBEngine_definst.SetOption(62, 15000)
        ' Opened exclusively and writable with no password, so this fails if the league save is
        ' held open elsewhere.
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)

        rs = db.OpenRecordset("Champions")

        'when finished call the update method to write the data into the table
        'don't forget to close everything again
        rs.AddNew()
        rs.Fields("SeasonID").Value = League.SeasonID
        ' HomeID 32 or less is league 1, 33 to 48 is league 2, and anything higher is league 3.
        If HomeID <= 32 Then
            rs.Fields("LeagueID").Value = 1
        ElseIf HomeID <= 48 Then
            rs.Fields("LeagueID").Value = 2
        Else
            rs.Fields("LeagueID").Value = 3
        End If

        rs.Fields("ChampID").Value = TeamList(WinningTeam).TeamID
        ' Only league 3 champions get the conference name appended, from GetEuroDivision(HomeID) -
        ' 9.
        If HomeID <= 48 Then
            'PBB, PBA
            rs.Fields("Champs").Value = TeamList(WinningTeam).GetCityName() & " " & TeamList(WinningTeam).GetTeamName()
        Else
            'Euro
            rs.Fields("Champs").Value = TeamList(WinningTeam).GetCityName() & " " & TeamList(WinningTeam).GetTeamName() & " (" & League.GetConfName(GetEuroDivision(HomeID) - 9) & ")"
        End If


        rs.Fields("Loser").Value = TeamList(LosingTeam).GetCityName() & " " & TeamList(LosingTeam).GetTeamName()
        ' ChampWins and LoserWins copy each team's PlayoffWins at the time of the call, so this
        ' must run before those counts are reset.
        rs.Fields("ChampWins").Value = TeamList(WinningTeam).PlayoffWins
        rs.Fields("LoserWins").Value = TeamList(LosingTeam).PlayoffWins

        rs.Update()
        rs.Close()
        Marshal.ReleaseComObject(rs)
        db.Close()
        Marshal.ReleaseComObject(db)

        ' Set only after the row is written and the file closed. It applies to the winning team's
        ' GM alone.
        NonPlayerList(TeamList(WinningTeam).GMID).FireRating = -10

    End Sub

End Class
