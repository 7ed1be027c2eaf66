' Turns a player event into either an email for a human general manager or a generated news story
' with random effects on the player. The event code picks a story number, and a 45-day lookup in
' the MediaNews table stops the same story for the same player from repeating. A human GM gets an
' email in their own save file. Any other team gets a MediaNews row whose title and effects come
' from one or more rolls of 1 to 100. Each database is opened, written, closed and released within
' the one call.
Option Strict Off
Option Explicit On

Module modMedia

    ''' <summary>
    ''' iPlayer indexes PlayerList, and that player's TeamID picks the team. iType selects the
    ''' event, from 1 to 10. A free agent (TeamID 0) and an inactive player on a team numbered up to
    ''' League.NumTeams produce nothing.
    ''' </summary>
    Public Sub GenMedia(iPlayer As Short, iType As Short)
        Dim rstMedia As DAO.Recordset
        Dim WGMDB As DAO.Database
        Dim GMPath As String
        Dim i As Short
        Dim iNewsEvent As Short
        Dim iSeverity As Short
        Dim iOK As Boolean
        Dim iTeam As Short
        Dim iStory As Short

        ' Maps the event code to the StoryValue stored with each news row and used by the repeat
        ' check. An iType outside 1 to 10 leaves iNewsEvent at 0.
        If iType = 1 Then
            iNewsEvent = 16 'trade demand
        ElseIf iType = 2 Then
            iNewsEvent = 13 'shop
        ElseIf iType = 3 Then
            iNewsEvent = 6 'got traded
        ElseIf iType = 4 Then
            iNewsEvent = 8 'hot
        ElseIf iType = 5 Then
            iNewsEvent = 7 'cold
        ElseIf iType = 6 Then
            iNewsEvent = 15 'injury plays thru pain
        ElseIf iType = 7 Then
            iNewsEvent = 11 'dissent
        ElseIf iType = 8 Then
            iNewsEvent = 12 'contract extension request
        ElseIf iType = 9 Then
            iNewsEvent = 9 'wants FA
        ElseIf iType = 10 Then
            iNewsEvent = 14 'wants trade
        End If

        If PlayerList(iPlayer).TeamID <> 0 Then
            ' An inactive player leaves only when the team number is within League.NumTeams.
            ' Inactive players on higher-numbered teams still go on to the story logic.
            If PlayerList(iPlayer).TeamID <= League.NumTeams And PlayerList(iPlayer).Inactive = True Then Exit Sub
            iTeam = PlayerList(iPlayer).TeamID
            ' iOK starts True and only the repeat scan below can clear it.
            iOK = True
            ' The lock limit is set again before every OpenDatabase in this method. The True and
            ' False arguments open the file in exclusive mode with writes allowed.
            DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
            WGMDB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
            ' All of this player's news rows are read, whatever the story type, and filtered in
            ' the loop.
            rstMedia = WGMDB.OpenRecordset("SELECT * FROM MediaNews WHERE RefID = " & iPlayer)
            Do While rstMedia.EOF = False
                ' The row blocks the new story when it has the same StoryValue and is no more than
                ' 45 days old. Example: GameDate 100 and a row with Day 60 gives 40, so no story.
                ' A row dated in the future gives a negative difference and also blocks. The scan
                ' only reads MediaNews, which the email branch below never writes to.
                If rstMedia.Fields("StoryValue").Value = iNewsEvent And (League.GameDate - rstMedia.Fields("Day").Value) <= 45 Then
                    iOK = False
                End If
                rstMedia.MoveNext()
            Loop
            ' The recordset is closed and released before its database, so the file is free to be
            ' reopened by either branch below.
            rstMedia.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rstMedia)
            WGMDB.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(WGMDB)

            If iOK = True Then
                ' The email path needs the team to be human-owned and its GM to be flagged human.
                ' Either check failing routes the event to the news table instead.
                If TeamList(iTeam).HumanOwned = True And NonPlayerList(TeamList(iTeam).GMID).IsHuman = True Then
                    ' Each human GM has their own save file, named from the GM's first and last
                    ' names.
                    GMPath = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList(TeamList(iTeam).GMID).GetFirstName() & "_" & NonPlayerList(TeamList(iTeam).GMID).GetLastName() & ".coa"
                    DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                    WGMDB = DAODBEngine_definst.OpenDatabase(GMPath, True, False, ";pwd=PASSWORD_PLACEHOLDER")
                    rstMedia = WGMDB.OpenRecordset("Emails")
                    ' The sound only plays when the GM getting the email is the user currently
                    ' loaded.
                    If EmailSoundPlay = True And UserLoaded = NonPlayerList(TeamList(iTeam).GMID).NonPlayerID Then
                        PlayNonLoopSound(True, "\audio\interface\email.wav")
                    End If
                    ' The email is dated the day after the current game date. It is flagged as
                    ' needing action and as unread, and it carries the player and team so that a
                    ' reply can find them.
                    rstMedia.AddNew()
                    rstMedia.Fields("From").Value = TeamList(iTeam).GetCityName() & " News"
                    rstMedia.Fields("Day").Value = League.GameDate + 1
                    rstMedia.Fields("UserID").Value = NonPlayerList(TeamList(iTeam).GMID).NonPlayerID
                    rstMedia.Fields("ActionNeeded").Value = 1
                    rstMedia.Fields("ActionTaken").Value = 0
                    rstMedia.Fields("Read").Value = 0
                    rstMedia.Fields("Player").Value = iPlayer
                    rstMedia.Fields("TeamID").Value = iTeam
                    ' Only types 1, 4, 5, 7 and 10 fill Subject, Message and Type. The other codes
                    ' save the row with just the common fields above.
                    If iType = 1 Then
                        rstMedia.Fields("Subject").Value = PlayerList(iPlayer).GetFirstName() & " " & PlayerList(iPlayer).GetLastName() & " demands trade"
                        rstMedia.Fields("Message").Value = PlayerList(iPlayer).GetFirstName() & " told me yesterday he has had it with you and your organization and wants out. What do you think of his demand to be moved?"
                        rstMedia.Fields("Type").Value = "media_trade"
                    ElseIf iType = 2 Then
                        'trade rumor
                    ElseIf iType = 3 Then
                        'got traded
                    ElseIf iType = 4 Then
                        rstMedia.Fields("Subject").Value = "Comment wanted RE: " & PlayerList(iPlayer).GetFirstName() & " " & PlayerList(iPlayer).GetLastName()
                        rstMedia.Fields("Message").Value = PlayerList(iPlayer).GetFirstName() & " has been lights out recently and I'm going to feature him in tomorrow's column. Care to comment on his recent fantastic play?"
                        rstMedia.Fields("Type").Value = "media_hot"
                    ElseIf iType = 5 Then
                        rstMedia.Fields("Subject").Value = "Comment wanted RE: " & PlayerList(iPlayer).GetFirstName() & " " & PlayerList(iPlayer).GetLastName()
                        rstMedia.Fields("Message").Value = "I hate to say it but " & PlayerList(iPlayer).GetFirstName() & " has really been struggling lately. What do you have to say about his recent poor play?"
                        rstMedia.Fields("Type").Value = "media_cold"
                    ElseIf iType = 6 Then
                        'injury playing through pain
                    ElseIf iType = 7 Then
                        rstMedia.Fields("Subject").Value = PlayerList(iPlayer).GetFirstName() & " " & PlayerList(iPlayer).GetLastName() & " blasts coach over playing time"
                        rstMedia.Fields("Message").Value = PlayerList(iPlayer).GetLastName() & " made some very unflattering comments to me regarding his playing time after yesterday's game. Would you care to comment on them?"
                        rstMedia.Fields("Type").Value = "media_pt"
                    ElseIf iType = 8 Then
                        'contract extension request
                    ElseIf iType = 9 Then
                        'wants FA
                    ElseIf iType = 10 Then
                        rstMedia.Fields("Subject").Value = "Trade rumor"
                        rstMedia.Fields("Message").Value = "My sources tell me that you've been letting other GMs know that " & PlayerList(iPlayer).GetFirstName() & " " & PlayerList(iPlayer).GetLastName() & " is on the trade block. Is that true and does he know about it?"
                        rstMedia.Fields("Type").Value = "media_rumor"
                    End If
                    ' The email is saved, then the recordset and database are closed and released
                    ' in the same order as above.
                    rstMedia.Update(, False)
                    rstMedia.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rstMedia)
                    WGMDB.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(WGMDB)
                Else
                    ' This branch writes a MediaNews row in the shared working save, the same
                    ' table the repeat check reads.
                    DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                    WGMDB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                    rstMedia = WGMDB.OpenRecordset("MediaNews")

                    rstMedia.AddNew()

                    ' Day starts one day ahead. Types 4 and 5 overwrite it with a random offset.
                    rstMedia.Fields("Day").Value = League.GameDate + 1
                    rstMedia.Fields("StoryType").Value = 3
                    rstMedia.Fields("Story").Value = ""
                    rstMedia.Fields("RefID").Value = iPlayer
                    rstMedia.Fields("MainTeam").Value = iTeam
                    ' The same team fills both team fields, since the story involves only the
                    ' player's own team.
                    rstMedia.Fields("SecondTeam").Value = iTeam

                    ' Team numbers up to League.NumTeams get league 1 and teams up to 48 get
                    ' league 2, each using the team's DivisionID. Higher numbers get league 3 with
                    ' a division from GetEuroDivision.
                    If iTeam <= League.NumTeams Then
                        rstMedia.Fields("League").Value = 1
                        rstMedia.Fields("Division").Value = TeamList(iTeam).DivisionID
                    ElseIf iTeam <= 48 Then
                        rstMedia.Fields("League").Value = 2
                        rstMedia.Fields("Division").Value = TeamList(iTeam).DivisionID
                    Else
                        rstMedia.Fields("League").Value = 3
                        rstMedia.Fields("Division").Value = GetEuroDivision(iTeam)
                    End If
                    ' This value is what the 45-day check compares, so the next call for the same
                    ' event and player is blocked.
                    rstMedia.Fields("StoryValue").Value = iNewsEvent

                    ' Int(Rnd()*100+1) gives a whole number from 1 to 100. This first roll picks
                    ' the headline band, and most bands then roll again for effects.
                    iSeverity = Int(Rnd() * 100 + 1)

                    If iType = 1 Then
                        ' Bands for a trade demand: 1 to 15 is conciliatory (15%), 16 to 85 is
                        ' noncommittal (70%) and 86 to 100 is harsh (15%).
                        If iSeverity <= 15 Then
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") tries to mend fence with " & PlayerList(iPlayer).GetLastName() & " despite his trade demand"
                            ' The second roll: 1 to 5 sets AttitudeO to 40, 6 to 25 adds 5, and 95
                            ' to 100 sets Rhythm to -2. Rolls from 26 to 94 change nothing.
                            iSeverity = Int(Rnd() * 100 + 1)
                            If iSeverity <= 5 Then
                                PlayerList(iPlayer).AttitudeO = 40
                            ElseIf iSeverity <= 25 Then
                                PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO + 5
                            ElseIf iSeverity >= 95 Then
                                PlayerList(iPlayer).Rhythm = -2
                            End If
                        ElseIf iSeverity <= 85 Then
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") says little regarding " & PlayerList(iPlayer).GetLastName() & "'s demand to be traded"
                            PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm - 1
                            PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO
                        Else
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") rips into " & PlayerList(iPlayer).GetLastName() & " for his public trade demand"
                            ' Harsh reaction: 1 to 5 sets Rhythm to -3 and AttitudeO to 1. 6 to 25
                            ' takes 2 Rhythm and caps AttitudeO at 5. 26 to 95 takes 1 Rhythm and
                            ' takes 5 AttitudeO only when it is above 5. 96 to 100 sets AttitudeO
                            ' to 40.
                            iSeverity = Int(Rnd() * 100 + 1)
                            If iSeverity <= 5 Then
                                PlayerList(iPlayer).Rhythm = -3
                                PlayerList(iPlayer).AttitudeO = 1
                            ElseIf iSeverity <= 25 Then
                                PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm - 2
                                If PlayerList(iPlayer).AttitudeO > 5 Then
                                    PlayerList(iPlayer).AttitudeO = 5
                                End If
                            ElseIf iSeverity <= 95 Then
                                PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm - 1
                                If PlayerList(iPlayer).AttitudeO > 5 Then
                                    PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO - 5
                                End If
                            Else
                                PlayerList(iPlayer).AttitudeO = 40
                            End If
                        End If
                    ElseIf iType = 2 Then
                        'trade rumor
                    ElseIf iType = 3 Then
                        'got traded
                    ElseIf iType = 4 Then
                        ' Int(Rnd()*6+1) gives 1 to 6, so a hot-streak story is dated between 1
                        ' and 6 days ahead instead of always the next day.
                        iStory = Int(Rnd() * 6 + 1)
                        rstMedia.Fields("Day").Value = League.GameDate + iStory
                        ' Hot bands reuse the first roll: 1 to 15 costs 1 AttitudeO, 16 to 85
                        ' costs 1 Rhythm, and 86 to 100 is the praise case below.
                        If iSeverity <= 15 Then
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") downplays " & PlayerList(iPlayer).GetLastName() & "'s recent surge"
                            PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm
                            PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO - 1
                        ElseIf iSeverity <= 85 Then
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") reserved over " & PlayerList(iPlayer).GetLastName() & "'s hot play"
                            PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm - 1
                            PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO
                        Else
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") offers high praise for " & PlayerList(iPlayer).GetLastName() & "'s recent play"
                            ' Praise takes a random 1 to 3 from Rhythm and adds 1 to AttitudeO.
                            ' Example: Rhythm 2 with a roll of 3 gives -1.
                            iSeverity = Int(Rnd() * 3 + 1)
                            PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm - iSeverity
                            PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO + 1
                        End If
                    ElseIf iType = 5 Then
                        ' Cold-streak stories are also dated 1 to 6 days ahead.
                        iStory = Int(Rnd() * 6 + 1)
                        rstMedia.Fields("Day").Value = League.GameDate + iStory
                        ' Cold bands: 1 to 30 is supportive, 31 to 90 is dismissive and 91 to 100
                        ' is critical. Each band rolls again for its change to Rhythm.
                        If iSeverity <= 30 Then
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") supportive of " & PlayerList(iPlayer).GetLastName() & "'s struggles"
                            ' Supportive: 1 to 25 adds 2 Rhythm, 26 to 50 takes 1, and above 50
                            ' leaves it. AttitudeO always rises by 1.
                            iSeverity = Int(Rnd() * 100 + 1)
                            If iSeverity <= 25 Then
                                PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm + 2
                            ElseIf iSeverity <= 50 Then
                                PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm - 1
                            Else
                                PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm
                            End If
                            PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO + 1
                        ElseIf iSeverity <= 90 Then
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") says " & PlayerList(iPlayer).GetLastName() & "'s slump is no big deal"
                            ' Dismissive: 1 to 25 adds 1 Rhythm and 26 to 50 takes 1. AttitudeO is
                            ' left as it was.
                            iSeverity = Int(Rnd() * 100 + 1)
                            If iSeverity <= 25 Then
                                PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm + 1
                            ElseIf iSeverity <= 50 Then
                                PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm - 1
                            Else
                                PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm
                            End If
                            PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO
                        Else
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") critical of " & PlayerList(iPlayer).GetLastName() & "'s bad play"
                            ' Critical: 1 to 25 adds 3 Rhythm, 26 to 50 takes 2 and the rest take
                            ' 1. AttitudeO always drops by 1.
                            iSeverity = Int(Rnd() * 100 + 1)
                            If iSeverity <= 25 Then
                                PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm + 3
                            ElseIf iSeverity <= 50 Then
                                PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm - 2
                            Else
                                PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm - 1
                            End If
                            PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO - 1
                        End If
                    ElseIf iType = 6 Then
                        'injury playing through pain
                    ElseIf iType = 7 Then
                        ' Playing-time bands: 1 to 30 acknowledges, 31 to 90 sidesteps and 91 to
                        ' 100 criticises, using the headline text shown below.
                        If iSeverity <= 30 Then
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") acknowledges " & PlayerList(iPlayer).GetLastName() & "'s playing time complaints"
                            iSeverity = Int(Rnd() * 100 + 1)
                            ' On a second roll of 1 to 15, every other current player on the team
                            ' loses 1 AttitudeO. The loop compares each roster slot with iPlayer
                            ' to skip the complaining player.
                            If iSeverity <= 15 Then
                                For i = 1 To TeamList(iTeam).NumPlayers
                                    If TeamList(iTeam).GetCurrentPlayers(i) <> iPlayer Then
                                        PlayerList(TeamList(iTeam).GetCurrentPlayers(i)).AttitudeO = PlayerList(TeamList(iTeam).GetCurrentPlayers(i)).AttitudeO - 1
                                    End If
                                Next
                            End If
                            ' Being acknowledged always gives the complaining player +1 AttitudeO,
                            ' whatever the teammate roll was.
                            PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO + 1
                        ElseIf iSeverity <= 90 Then
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") sidesteps " & PlayerList(iPlayer).GetLastName() & "'s playing time remarks"
                            ' Sidestepping costs the player 1 AttitudeO on a second roll of 1 to
                            ' 25 and otherwise has no effect.
                            iSeverity = Int(Rnd() * 100 + 1)
                            If iSeverity <= 25 Then
                                PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO - 1
                            End If
                        Else
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") critical of " & PlayerList(iPlayer).GetLastName() & "'s bad play"
                            iSeverity = Int(Rnd() * 100 + 1)
                            ' Here the teammates gain instead: on a roll of 1 to 15 each other
                            ' current player gets +1 AttitudeO.
                            If iSeverity <= 15 Then
                                For i = 1 To TeamList(iTeam).NumPlayers
                                    If TeamList(iTeam).GetCurrentPlayers(i) <> iPlayer Then
                                        PlayerList(TeamList(iTeam).GetCurrentPlayers(i)).AttitudeO = PlayerList(TeamList(iTeam).GetCurrentPlayers(i)).AttitudeO + 1
                                    End If
                                Next
                            End If
                            ' A separate roll sets the player's own loss: 1 to 25 costs 1, 26 to
                            ' 95 costs 2 and 96 to 98 costs 5. 99 or 100 costs 15, or drops
                            ' AttitudeO to 1 when it is 15 or less, so 12 becomes 1.
                            iSeverity = Int(Rnd() * 100 + 1)
                            If iSeverity <= 25 Then
                                PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO - 1
                            ElseIf iSeverity <= 95 Then
                                PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO - 2
                            ElseIf iSeverity <= 98 Then
                                PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO - 5
                            Else
                                If PlayerList(iPlayer).AttitudeO > 15 Then
                                    PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO - 15
                                Else
                                    PlayerList(iPlayer).AttitudeO = 1
                                End If
                            End If
                        End If
                    ElseIf iType = 8 Then
                        'contract extension request
                    ElseIf iType = 9 Then
                        'wants FA
                    ElseIf iType = 10 Then
                        ' Denial needs both a roll of at most 50 and an AttitudeO of at least 30.
                        ' Otherwise the same roll falls through, so a roll of 20 with AttitudeO 25
                        ' gives the quiet headline.
                        If iSeverity <= 50 And PlayerList(iPlayer).AttitudeO >= 30 Then
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") says no truth to " & PlayerList(iPlayer).GetLastName() & " trade rumors"
                            ' Denial caps Rhythm at -1, so any value above -1 becomes -1 and lower
                            ' values stay. A second roll of 1 to 5 then takes 10 AttitudeO.
                            If PlayerList(iPlayer).Rhythm > -1 Then
                                PlayerList(iPlayer).Rhythm = -1
                            End If
                            iSeverity = Int(Rnd() * 100 + 1)
                            If iSeverity <= 5 Then
                                PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO - 10
                            Else
                                PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO
                            End If
                        ElseIf iSeverity <= 80 Then
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") quiet regarding " & PlayerList(iPlayer).GetLastName() & " trade rumors"
                            PlayerList(iPlayer).Rhythm = PlayerList(iPlayer).Rhythm
                            PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO - 1
                        Else
                            rstMedia.Fields("Title").Value = NonPlayerList(TeamList(iTeam).GMID).GetLastName() & " (" & TeamList(iTeam).GetTeamAbbrev() & ") admits he has shopped " & PlayerList(iPlayer).GetLastName()
                            ' Admitting the shopping raises Rhythm to at least 1, so only values
                            ' below 1 change.
                            If PlayerList(iPlayer).Rhythm < 1 Then
                                PlayerList(iPlayer).Rhythm = 1
                            End If
                            ' Admission effects: 1 to 5 takes 10 AttitudeO only when it is above
                            ' 10, and 95 to 100 raises AttitudeO to at least 30. Rolls from 6 to
                            ' 94 add 5 to both AttitudeT and AttitudeC instead.
                            iSeverity = Int(Rnd() * 100 + 1)
                            If iSeverity <= 5 Then
                                If PlayerList(iPlayer).AttitudeO > 10 Then
                                    PlayerList(iPlayer).AttitudeO = PlayerList(iPlayer).AttitudeO - 10
                                End If
                            ElseIf iSeverity >= 95 Then
                                If PlayerList(iPlayer).AttitudeO < 30 Then
                                    PlayerList(iPlayer).AttitudeO = 30
                                End If
                            Else
                                PlayerList(iPlayer).AttitudeT = PlayerList(iPlayer).AttitudeT + 5
                                PlayerList(iPlayer).AttitudeC = PlayerList(iPlayer).AttitudeC + 5
                            End If
                        End If
                    End If

                    ' The news row is saved only after every field, including a Day that may have
                    ' been overwritten, is set. It is then closed and released like the earlier
                    ' handles.
                    rstMedia.Update(, False)
                    rstMedia.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rstMedia)
                    WGMDB.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(WGMDB)
                End If
            End If
        End If

    End Sub

End Module
