' Updates player attitudes after a game and records a finished final series. ProcessAttitude walks
' both rosters and compares each eligible player's seconds played with a threshold taken from his
' PlayingTime. On a loss it may create media stories, lower team attitude for him and for the
' first-listed player at his position, and add an incident email to a human team's save file. It
' then shifts AttitudeC by result and playing time, and a second pass clamps all three attitude
' values and may trigger a trade story. SaveChampion appends one row to the Champions table of the
' working save and resets the winning GM's FireRating. Each DAO write opens a database, adds one
' record, then closes and releases the COM objects.
Partial Public Class CSimEngine

    ''' <summary>
    ''' Runs after a final score is in: x1 0 is the home side and 1 the away side, and slots 1 to 12
    ''' are read from m_Roster and m_RosterStats, so slot 0 is never touched.
    ''' </summary>
    Private Sub ProcessAttitude()
        'There will be no validation for this Incident
        ' they have already ensured that it was qualified

        'Player is going to call a press conference if he can
        ' he thinks he is a starter or should be a starter
        'This is in response from a coach who recently passed him over for a starting position
        'He just lost the game and then spouts off
        Dim Chance As Short
        ' Minutes holds seconds, not minutes: it is compared directly with SecondsPlayed.
        Dim Minutes As Short
        ' Atti is the AttitudeC change for the current player; it stays 0 when no case below
        ' applies.
        Dim Atti As Short
        ' FoundPlayer is set only when his side lost and he played under the threshold, so a tied
        ' score flags nobody on either side.
        Dim FoundPlayer As Boolean
        ' x and aRecordset are reused for every email written in the loop, and each use opens and
        ' closes them.
        Dim x As DAO.Database
        Dim aRecordset As DAO.Recordset
        ' CoachMail receives the path of the save file that the incident email is written into.
        Dim CoachMail As String
        Dim x1 As Short
        Dim y1 As Short

        For x1 = 0 To 1
            For y1 = 1 To 12


                '****************************
                '****************************
                '** PLAYING TIME ALLOTMENT
                '*****************************
                '*****************************
                With PlayerList.Item(m_Roster(x1, y1).PlayerID)
                    ' Players with fewer than 930 Credits skip every adjustment below, though the
                    ' clamping pass at the end still applies to them.
                    If .Credits >= 930 Then
                        ' PlayingTime bands map to an expected number of seconds, e.g. PlayingTime
                        ' 65 gives 900, and anything under 20 gives 0, which a non-negative
                        ' SecondsPlayed can't fall below.
                        If .PlayingTime >= 80 Then
                            Minutes = 1800
                        ElseIf .PlayingTime >= 60 And .PlayingTime < 80 Then
                            Minutes = 900
                        ElseIf .PlayingTime >= 40 And .PlayingTime < 60 Then
                            Minutes = 600
                        ElseIf .PlayingTime >= 20 And .PlayingTime < 40 Then
                            Minutes = 180
                        Else
                            Minutes = 0
                        End If
                        ' An injured player gets no expectation, so he can't be flagged as short
                        ' of time, and the halving below leaves 0 at 0.
                        If .InjuryID > 0 Then Minutes = 0
                        'If the player is 25 or younger, halve the minutes
                        If .Age <= 25 Then Minutes = Int((Minutes * 0.5))
                        Atti = 0
                        FoundPlayer = False


                        'If the team lost and the player did not get enough time on the court
                        If x1 = 0 Then
                            If m_GameStatus.ScoreHome < m_GameStatus.ScoreAway Then
                                If m_RosterStats(x1, y1).SecondsPlayed < Minutes Then
                                    FoundPlayer = True
                                End If
                            End If
                        Else
                            If m_GameStatus.ScoreAway < m_GameStatus.ScoreHome Then
                                If m_RosterStats(x1, y1).SecondsPlayed < Minutes Then
                                    FoundPlayer = True
                                End If
                            End If
                        End If

                        If FoundPlayer Then
                            'See if the reporter picks up on this
                            Chance = Int(Rnd * 100) + 1
                            ' The press chance falls as Personality rises: Personality 20 gives
                            ' Int(80 / 4) = 20, so a roll of 1 to 20 (20%) creates story type 7,
                            ' while Personality 100 gives 0 and never does.
                            If Chance <= Int((100 - PlayerList.Item(m_Roster(x1, y1).PlayerID).Personality) / 4) Then
                                'Create a press conference story
                                GenMedia(m_Roster(x1, y1).PlayerID, 7)
                            End If
                            ' GetSubMatrix(position, 1) gives the first-listed player at his
                            ' roster position, and the whole grievance block is skipped when that
                            ' player is himself.
                            If m_Roster(x1, y1).PlayerID <> TeamList.Item(m_Teams(x1).TeamID).GetSubMatrix(m_Roster(x1, y1).Position, 1) Then
                                ' With equal Destiny both lose team attitude: the complainer drops
                                ' 3% and 3 more, e.g. 80 becomes Int(77.6) - 3 = 74, and the other
                                ' player drops 3%, 80 to 77. Several flagged players at one
                                ' position each cut that same player in turn.
                                If .Destiny = PlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetSubMatrix(m_Roster(x1, y1).Position, 1)).Destiny Then
                                    .AttitudeT = Int(.AttitudeT * 0.97) - 3
                                    PlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetSubMatrix(m_Roster(x1, y1).Position, 1)).AttitudeT = Int(PlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetSubMatrix(m_Roster(x1, y1).Position, 1)).AttitudeT * 0.97)
                                    ' Emails are written only for human-owned teams; computer
                                    ' teams just take the attitude change.
                                    If TeamList.Item(m_Teams(x1).TeamID).HumanOwned Then
                                        ' The email goes to the GM's save file when the GM is
                                        ' human, otherwise to head coach GetCoachID(1)'s file,
                                        ' named FirstName_LastName.coa in the saves folder.
                                        CoachMail = ""

                                        If NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GMID).IsHuman Then
                                            CoachMail = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GMID).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GMID).GetLastName & ".coa"
                                        ElseIf NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetCoachID(1)).IsHuman Then
                                            CoachMail = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetCoachID(1)).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetCoachID(1)).GetLastName & ".coa"
                                        End If

                                        ' The same engine option and open call are used in the
                                        ' second email branch and in SaveChampion; the arguments
                                        ' open the file exclusive and writable.
                                        DAODBEngine_definst.SetOption(62, 15000)
                                        x = DAODBEngine_definst.OpenDatabase(CoachMail, True, False, ";pwd=YOUR_DB_PASSWORD")
                                        aRecordset = x.OpenRecordset("Emails")
                                        aRecordset.AddNew()
                                        ' The sender line names the coach returned by
                                        ' GetCoachID(2), not the recipient.
                                        aRecordset.Fields("From").Value = "Coach " & NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetCoachID(2)).GetLastName
                                        aRecordset.Fields("Subject").Value = "Post Game Incident Report"
                                        aRecordset.Fields("Message").Value =
                                        "I think you need to know about something that happened after you left the locker room. Apparently " &
                                        .GetFirstName & " " & .GetLastName &
                                        " started yelling at " & PlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetSubMatrix(m_Roster(x1, y1).Position, 1)).GetFirstName & " " &
                                        PlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetSubMatrix(m_Roster(x1, y1).Position, 1)).GetLastName &
                                        ". He accused him of costing us this game and claimed he could do a far better job if given the chance. " &
                                        "I'll leave it up to you to handle this one but be careful, this probably won't be the only instance like this."
                                        ' Day stamps the league's current game date on the
                                        ' message.
                                        aRecordset.Fields("Day").Value = League.GameDate

                                        ' UserID and TeamID both come from the GM, even when the
                                        ' file chosen above belongs to the head coach.
                                        aRecordset.Fields("UserID").Value = TeamList.Item(m_Teams(x1).TeamID).GMID

                                        ' ActionNeeded 1 with ActionTaken and Read at 0 leaves the
                                        ' message open and unread; both wordings share Type
                                        ' incident3.
                                        aRecordset.Fields("ActionNeeded").Value = 1
                                        aRecordset.Fields("ActionTaken").Value = 0
                                        aRecordset.Fields("Read").Value = 0
                                        aRecordset.Fields("Player").Value = 0
                                        aRecordset.Fields("TeamID").Value = NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GMID).TeamID
                                        aRecordset.Fields("Type").Value = "incident3"
                                        aRecordset.Update(1, False)
                                        ' The recordset is closed and released before its
                                        ' database, then the database, so the COM references are
                                        ' freed at once rather than at garbage collection.
                                        aRecordset.Close()
                                        Runtime.InteropServices.Marshal.ReleaseComObject(aRecordset)
                                        x.Close()
                                        Runtime.InteropServices.Marshal.ReleaseComObject(x)

                                        ' The email sound plays only when the loaded user is this
                                        ' team's head coach or GM.
                                        If NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetCoachID(1)).NonPlayerID = UserLoaded Or NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GMID).NonPlayerID = UserLoaded Then PlayNonLoopSound(True, "\audio\interface\email.wav")
                                    End If
                                Else
                                    Dim TotalPerso As Short
                                    Dim RandomNum As Short
                                    ' With different Destiny a grievance needs RandomNum (1 to
                                    ' 200) above TotalPerso + 100; e.g. personalities 30 and 40
                                    ' need more than 170, a 30 in 200 chance, and a total of 100
                                    ' or more can never pass.
                                    TotalPerso = .Personality + PlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetSubMatrix(m_Roster(x1, y1).Position, 1)).Personality
                                    RandomNum = Int(Rnd * 200) + 1
                                    If RandomNum > TotalPerso + 100 Then
                                        ' Only the complainer loses 3% here, floored, e.g. 50
                                        ' becomes 48; the other player keeps his value.
                                        .AttitudeT = Int(.AttitudeT * 0.97)

                                        If TeamList.Item(m_Teams(x1).TeamID).HumanOwned Then
                                            CoachMail = ""

                                            If NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GMID).IsHuman Then
                                                CoachMail = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GMID).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GMID).GetLastName & ".coa"
                                            ElseIf NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetCoachID(1)).IsHuman Then
                                                CoachMail = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetCoachID(1)).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetCoachID(1)).GetLastName & ".coa"
                                            End If

                                            DAODBEngine_definst.SetOption(62, 15000)
                                            x = DAODBEngine_definst.OpenDatabase(CoachMail, True, False, ";pwd=YOUR_DB_PASSWORD")
                                            aRecordset = x.OpenRecordset("Emails")
                                            aRecordset.AddNew()
                                            aRecordset.Fields("From").Value = "Coach " & NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetCoachID(2)).GetLastName
                                            aRecordset.Fields("Subject").Value = "Post Game Incident Report"
                                            aRecordset.Fields("Message").Value =
                                            "I think you need to know about something that happened after you left the locker room. A couple of the guys came to me and said that " &
                                            .GetFirstName & " " & .GetLastName & " was mouthing off about " &
                                            PlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetSubMatrix(m_Roster(x1, y1).Position, 1)).GetFirstName & " " &
                                            PlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetSubMatrix(m_Roster(x1, y1).Position, 1)).GetLastName &
                                            ". He was saying the usual stuff about how you don't like him and we would be so much better if you played him instead. I'll leave it up to you to handle this one but be careful, this probably won't be the only instance like this."
                                            aRecordset.Fields("Day").Value = League.GameDate

                                            aRecordset.Fields("UserID").Value = TeamList.Item(m_Teams(x1).TeamID).GMID
                                            aRecordset.Fields("ActionNeeded").Value = 1
                                            aRecordset.Fields("ActionTaken").Value = 0
                                            aRecordset.Fields("Read").Value = 0
                                            aRecordset.Fields("Player").Value = 0
                                            aRecordset.Fields("TeamID").Value = NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GMID).TeamID 'Send to GM
                                            aRecordset.Fields("Type").Value = "incident3"
                                            aRecordset.Update(1, False)
                                            aRecordset.Close()
                                            Runtime.InteropServices.Marshal.ReleaseComObject(aRecordset)
                                            x.Close()
                                            Runtime.InteropServices.Marshal.ReleaseComObject(x)

                                            If NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GetCoachID(1)).NonPlayerID = UserLoaded Or NonPlayerList.Item(TeamList.Item(m_Teams(x1).TeamID).GMID).NonPlayerID = UserLoaded Then PlayNonLoopSound(True, "\audio\interface\email.wav")
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        'Give the player some credits for if he only wanted the starting line up and won then
                        ' he needs a little public commitment A/C not T/A (Team motivation)
                        Atti = 0
                        ' AttitudeC moves only for uninjured players. On a win, enough seconds
                        ' with AttitudeC under 100 give +1 or +2, and too few give -1 or 0. On a
                        ' loss or tie, while AttitudeC is above 0, too few seconds give -2 or -1
                        ' and enough give -1 or 0.
                        If .InjuryID = 0 Then
                            If x1 = 0 Then
                                If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                                    If m_RosterStats(x1, y1).SecondsPlayed >= Minutes And .AttitudeC < 100 Then
                                        ' Int(Rnd * 2) is 0 or 1, so each case picks one of two
                                        ' adjacent values.
                                        Atti = Int(Rnd * 2) + 1
                                    ElseIf m_RosterStats(x1, y1).SecondsPlayed < Minutes Then
                                        Atti = Int(Rnd * 2) - 1
                                    End If
                                ElseIf m_RosterStats(x1, y1).SecondsPlayed < Minutes And .AttitudeC > 0 Then
                                    Atti = Int(Rnd * 2) - 2
                                ElseIf m_RosterStats(x1, y1).SecondsPlayed >= Minutes And .AttitudeC > 0 Then
                                    Atti = Int(Rnd * 2) - 1
                                End If
                            Else
                                ' Mirror of the home case with the two scores swapped.
                                If m_GameStatus.ScoreAway > m_GameStatus.ScoreHome Then
                                    If m_RosterStats(x1, y1).SecondsPlayed >= Minutes And .AttitudeC < 100 Then
                                        Atti = Int(Rnd * 2) + 1
                                    ElseIf m_RosterStats(x1, y1).SecondsPlayed < Minutes Then
                                        Atti = Int(Rnd * 2) - 1
                                    End If
                                ElseIf m_RosterStats(x1, y1).SecondsPlayed < Minutes And .AttitudeC > 0 Then
                                    Atti = Int(Rnd * 2) - 2
                                ElseIf m_RosterStats(x1, y1).SecondsPlayed >= Minutes And .AttitudeC > 0 Then
                                    Atti = Int(Rnd * 2) - 1
                                End If
                            End If
                        End If
                        ' A fresh roll decides whether a negative change lands: the tests run top
                        ' to bottom, and the first one that passes applies Atti once.
                        Chance = Int(Rnd * 100) + 1
                        If Atti < 0 Then
                            If .Personality >= 80 And Chance >= 70 Then
                                .AttitudeC += Atti 'Pretty temperamental
                            ElseIf .Personality >= 60 And Chance >= 60 Then
                                .AttitudeC += Atti 'Couple of unsporting incidents
                            ElseIf .Personality >= 40 And Chance >= 45 Then
                                .AttitudeC += Atti 'Pretty heated, egotistical
                            ElseIf .Personality >= 20 And Chance >= 30 Then
                                .AttitudeC += Atti 'Minor fighter
                            ElseIf .Personality >= 0 And Chance >= 20 Then
                                .AttitudeC += Atti 'Pretty good sportsman, but not always
                            End If
                        Else
                            ' A zero or positive change always applies; the 100 cap is enforced in
                            ' the pass below.
                            .AttitudeC += Atti
                        End If
                    End If
                End With
            Next y1
        Next x1


        'Make sure no one exceeds 100 for attitude
        For x1 = 0 To 1
            ' The second pass covers all 24 slots, including players skipped above for low
            ' Credits, and runs after every change is made, so values may pass 100 or drop below 1
            ' in between.
            For y1 = 1 To 12
                'Dont let it exceed 100!
                If PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeT > 100 Then
                    PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeT = 100
                ElseIf PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeT <= 0 Then
                    PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeT = 1
                ElseIf PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeT <= 30 And PlayerList.Item(m_Roster(x1, y1).PlayerID).Credits <= 1230 Then
                    PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeT = 30
                End If
                'Dont let it exceed 100!
                If PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeC > 100 Then
                    PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeC = 100
                ElseIf PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeC <= 0 Then
                    PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeC = 1
                ElseIf PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeC <= 30 And PlayerList.Item(m_Roster(x1, y1).PlayerID).Credits <= 1230 Then
                    PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeC = 30
                End If
                'Dont let it exceed 100!
                If PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeO > 100 Then
                    PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeO = 100
                ElseIf PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeO <= 0 Then
                    PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeO = 1
                ElseIf PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeO <= 25 And PlayerList.Item(m_Roster(x1, y1).PlayerID).Credits <= 930 Then
                    PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeO = 25
                End If
                'if the players overall attitude is 20 or lower, he thinks about asking for a trade
                If PlayerList.Item(m_Roster(x1, y1).PlayerID).AttitudeO <= 20 Then
                    GenMedia(m_Roster(x1, y1).PlayerID, 1)
                End If

            Next y1
        Next x1
    End Sub

    ''' <summary>
    ''' LeagueID comes from the HomeID field, not the parameters: up to 32 is league 1, 33 to 48
    ''' league 2, above 48 league 3. WinnerID and LoserID index TeamList and are only read, though
    ''' passed ByRef.
    ''' </summary>
    Private Sub SaveChampion(ByRef WinnerID As Short, ByRef LoserID As Short)

        'Record the champion and the loser of the final series
        Dim x As DAO.Database
        Dim aRecordset As DAO.Recordset

        DAODBEngine_definst.SetOption(62, 15000)
        ' One Champions row is appended to working.pbb in the saves folder on each call.
        x = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)

        aRecordset = x.OpenRecordset("Champions")
        aRecordset.AddNew()
        aRecordset.Fields("SeasonID").Value = League.SeasonID
        If HomeID <= 32 Then
            aRecordset.Fields("LeagueID").Value = 1
        ElseIf HomeID <= 48 Then
            aRecordset.Fields("LeagueID").Value = 2
        Else
            aRecordset.Fields("LeagueID").Value = 3
        End If
        aRecordset.Fields("ChampID").Value = TeamList.Item(WinnerID).TeamID
        ' Only HomeID above 48 appends a conference name, from League.GetConfName at
        ' GetEuroDivision(HomeID) - 9.
        If HomeID <= 48 Then
            aRecordset.Fields("Champs").Value = TeamList.Item(WinnerID).GetCityName & " " & TeamList.Item(WinnerID).GetTeamName
        Else
            aRecordset.Fields("Champs").Value = TeamList.Item(WinnerID).GetCityName & " " & TeamList.Item(WinnerID).GetTeamName & " (" & League.GetConfName(GetEuroDivision(HomeID) - 9) & ")"
        End If
        aRecordset.Fields("Loser").Value = TeamList.Item(LoserID).GetCityName & " " & TeamList.Item(LoserID).GetTeamName
        ' Series wins are copied from each team's PlayoffWins at call time, so those counts must
        ' already be final.
        aRecordset.Fields("ChampWins").Value = TeamList.Item(WinnerID).PlayoffWins
        aRecordset.Fields("LoserWins").Value = TeamList.Item(LoserID).PlayoffWins
        aRecordset.Update(1, False)
        aRecordset.Close()
        Runtime.InteropServices.Marshal.ReleaseComObject(aRecordset)
        x.Close()
        Runtime.InteropServices.Marshal.ReleaseComObject(x)

        ' The winning team's GM, when there is one (GMID above 0), gets FireRating set to -10
        ' after the row is saved; otherwise nothing changes.
        If TeamList.Item(WinnerID).GMID > 0 Then NonPlayerList.Item(TeamList.Item(WinnerID).GMID).FireRating = -10

    End Sub

End Class
