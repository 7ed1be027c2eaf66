' Runs one daily pass that moves each available player's teammate attitude (AttitudeT) and coach
' attitude (AttitudeC) through random rolls based on Destiny and Personality values, then
' sometimes raises trade-block media stories. For each qualifying team, every pair of available
' players is compared. Matching Destiny values can start an argument or fight that cuts both
' players' AttitudeT, spreads to teammates and marks both players in Flag. Pairs not marked add
' small ups and downs into Val, which is limited and applied only after all pairs are done. A
' second loop compares each player with the head coach (coach slot 1) to adjust AttitudeC. For
' human-owned teams, any incident also writes one Emails row into the user's save database through
' DAO: open, add, update, close, then release the COM objects.
Imports DAO
Imports System.Runtime.InteropServices.Marshal

Partial Public Class frmDaySchedule
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	''' <summary>
	''' Takes no arguments and returns nothing; all effects land on the shared TeamList, PlayerList
	''' and NonPlayerList objects, the save databases and GenMedia. Attitude values may go out of
	''' range in the middle of the pass, and the range limit is applied at the end of each team's
	''' loops.
	''' </summary>
	Private Sub UpdateAttitudes()

        ' Flag(n) stays True while the player in roster slot n has not had an argument or fight
        ' during this team's pass; index 0 is never used because every loop starts at 1, and the
        ' arrays hold slots only up to 15.
        Dim Flag(15) As Boolean
        ' Val(n) adds up the small relationship rolls for roster slot n across all of its
        ' pairings; the total is limited to -1..1 before it is added to AttitudeT.
        Dim Val(15) As Short
        Dim valA As Short
        Dim valB As Short
        Dim number As Short
        Dim limit As Short
        Dim incIntro As Boolean

        ' team walks TeamList positions and teamID holds the id read at that position; put is the
        ' reset counter here and later the team index in the trade-block loop.
        Dim team, teamID, put As Short

        Dim Letter As String
        Dim userID As Short

        Dim temp As Boolean
        Dim team1 As Short
        ' Set when a coach complaint is addressed: True when it goes to the GM, False when it goes
        ' to the head coach; it picks the subject and message.
        Dim i As Boolean
        Dim Dbs As DAO.Database
        Dim rsData As DAO.Recordset


        ' The team loop runs over every TeamList position, and the filter below decides which
        ' positions get attitude processing.
        For team = 1 To TeamList.Count

            ' Only positions up to League.NumTeams, or above 48, are processed; positions between
            ' those two are skipped completely.
            If ((team <= League.NumTeams) Or (team > 48)) Then

                ' Every lookup after this indexes TeamList by this teamID rather than by the loop
                ' position.
                teamID = TeamList.Item(team).TeamID

                'clear the array
                For put = 1 To 15
                    ' Reset for each team so that Val totals and fight marks never carry over from
                    ' the previous team.
                    Val(put) = 0
                    Flag(put) = True
                Next put

                ' valA runs to n-1 and valB starts past valA, so each unordered pair is visited
                ' exactly once; with 4 players the pairs are (1,2),(1,3),(1,4),(2,3),(2,4),(3,4).
                For valA = 1 To TeamList.Item(teamID).NumPlayers - 1
                    For valB = valA + 1 To TeamList.Item(teamID).NumPlayers

                        ' temp marks a pair to skip: either player has an InjuryID from 42 through
                        ' 56, or, when teamID is 32 or lower, either player is Inactive. A skipped
                        ' pair gets no conflict roll and no Val roll.
                        temp = False
                        If (PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).InjuryID >= 42 And PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).InjuryID <= 56) Then
                            temp = True
                        ElseIf (PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).InjuryID >= 42 And PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).InjuryID <= 56) Then
                            temp = True
                        ElseIf ((teamID <= 32) And (PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).Inactive Or PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).Inactive)) Then
                            temp = True
                        End If

                        If (temp = False) Then

                            ' Reset for each pair; only the near-Destiny branch sets it, and when
                            ' set it blocks this pair's Val roll.
                            incIntro = False

                            ' Equal Destiny values make a clash possible: first a 1-in-30 argument
                            ' roll, and if that misses, a 1-in-100 fight roll.
                            If (PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).Destiny = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).Destiny) Then
                                ' Int(Rnd() * 30) + 1 gives 1..30, so exactly one value out of 30
                                ' starts an argument.
                                number = Int(Rnd() * 30) + 1
                                If (number = 1) Then
                                    ' Int truncates after scaling, then one more point is taken:
                                    ' AttitudeT 50 becomes Int(49.0) - 1 = 48, and 10 becomes
                                    ' Int(9.8) - 1 = 8.
                                    PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).AttitudeT = Int(PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).AttitudeT * 0.98) - 1
                                    PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).AttitudeT = Int(PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).AttitudeT * 0.98) - 1

                                    'bother other players
                                    For team1 = 1 To TeamList.Item(teamID).NumPlayers
                                        ' Every other teammate rolls once against each of the two
                                        ' arguing players. limit is the sum of the two
                                        ' Personalities and the roll is 1..200, so Personalities
                                        ' 60 and 70 give limit 130 and a 70-in-200 chance that
                                        ' both lose a point. A sum of 200 or more can never
                                        ' trigger it.
                                        If ((team1 <> valA) And (team1 <> valB)) Then
                                            limit = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).Personality + PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).Personality
                                            number = Int(Rnd() * 200) + 1
                                            If (number > limit) Then
                                                PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).AttitudeT = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).AttitudeT - 1
                                                PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeT = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeT - 1
                                            End If

                                            ' Same spread check as above, this time between the
                                            ' second arguing player and the same teammate.
                                            limit = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).Personality + PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).Personality
                                            number = Int(Rnd() * 200) + 1
                                            If (number > limit) Then
                                                PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).AttitudeT = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).AttitudeT - 1
                                                PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeT = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeT - 1
                                            End If
                                        End If
                                    Next team1

                                    'send out the email
                                    If (TeamList.Item(teamID).HumanOwned = True) Then
                                        ' The recipient is the GM if that person is human,
                                        ' otherwise the head coach if human; userID becomes that
                                        ' person's NonPlayerList id, and the save file is named
                                        ' after them.
                                        Letter = ""
                                        If (NonPlayerList.Item(TeamList.Item(teamID).GMID).IsHuman = True) Then
                                            ' The save database path is the application directory,
                                            ' then \saves\, then FirstName_LastName.coa of the
                                            ' recipient.
                                            Letter = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(teamID).GMID).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(teamID).GMID).GetLastName & ".coa"
                                            userID = TeamList.Item(teamID).GMID
                                        ElseIf (NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).IsHuman = True) Then
                                            Letter = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).GetLastName & ".coa"
                                            userID = TeamList.Item(teamID).GetCoachID(1)
                                        End If

                                        'open database
                                        DAODBEngine_definst.SetOption(62, 15000)
                                        ' The DAO options open the save database exclusively and
                                        ' writable, so the Emails insert below can be committed.
                                        Dbs = DAODBEngine_definst.OpenDatabase(Letter, True, False, ";pwd=DB_PASSWORD_PLACEHOLDER")
                                        ' The Emails table receives one new row for each incident.
                                        rsData = Dbs.OpenRecordset("Emails")

                                        ' AddNew starts a pending record; none of the field values
                                        ' below are stored until Update is called.
                                        rsData.AddNew()
                                        ' Incident reports are signed with the last name of the
                                        ' coach in slot 2, not the head coach.
                                        rsData.Fields.Item("From").Value = "Coach " & NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(2)).GetLastName
                                        rsData.Fields.Item("Subject").Value = "Team Incident Report"
                                        rsData.Fields.Item("Message").Value = "I just wanted to bring this to your attention but I was walking by and overheard " & PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).GetFirstName & " " & PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).GetLastName & " and " & PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).GetFirstName & " " & PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).GetLastName & " having a loud argument. I don't know how serious it was but I figured it was best to bring it to your attention. You may want to see how the team relationship stands with our players based on this incident."
                                        ' Incident rows get ActionNeeded 1, while the
                                        ' coach-complaint rows further down get 0.
                                        rsData.Fields.Item("Day").Value = League.GameDate
                                        rsData.Fields.Item("UserID").Value = userID
                                        rsData.Fields.Item("ActionNeeded").Value = 1
                                        rsData.Fields.Item("ActionTaken").Value = 0
                                        rsData.Fields.Item("Read").Value = 0
                                        ' Player stays 0 because the message names two players;
                                        ' the complaint rows store the one complaining player's
                                        ' PlayerID here.
                                        rsData.Fields.Item("Player").Value = 0
                                        ' TeamID comes from the recipient's own NonPlayerList
                                        ' record, not from the loop's teamID.
                                        rsData.Fields.Item("TeamID").Value = NonPlayerList.Item(userID).TeamID
                                        rsData.Fields.Item("Type").Value = "incident"

                                        ' Update commits the row; the recordset is closed before
                                        ' the database that owns it, and ReleaseComObject drops
                                        ' the runtime's COM wrapper reference at once instead of
                                        ' waiting for garbage collection.
                                        rsData.Update()
                                        rsData.Close()
                                        ReleaseComObject(rsData)

                                        ' Closing and releasing the database leaves the save file
                                        ' free for the next open in this same pass.
                                        Dbs.Close()
                                        ReleaseComObject(Dbs)

                                        'play the sound, if the audience is entitled..
                                        If ((NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).NonPlayerID = UserLoaded) Or (NonPlayerList.Item(TeamList.Item(teamID).GMID).NonPlayerID = UserLoaded)) Then PlayNonLoopSound(True, "\audio\interface\email.wav")

                                    End If


                                    ' Both players are now excluded from the Val adjustment at the
                                    ' end of the team; a later pair still rolls Val if at least
                                    ' one of its members is unflagged.
                                    Flag(valA) = False
                                    Flag(valB) = False

                                Else
                                    ' Reached only when the 1-in-30 argument roll missed, so a
                                    ' fight between equal-Destiny players has a (29/30) × (1/100)
                                    ' chance.
                                    number = Int(Rnd() * 100) + 1
                                    If (number = 1) Then
                                        ' A fight costs more than an argument: AttitudeT 50
                                        ' becomes Int(48.0) - 4 = 44, and each successful spread
                                        ' roll below takes 2 points instead of 1.
                                        PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).AttitudeT = Int(PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).AttitudeT * 0.96) - 4
                                        PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).AttitudeT = Int(PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).AttitudeT * 0.96) - 4

                                        'bother other players
                                        For team1 = 1 To TeamList.Item(teamID).NumPlayers
                                            ' Same Personality-sum spread check as for an
                                            ' argument, but each hit costs both players 2 points.
                                            If ((team1 <> valA) And (team1 <> valB)) Then
                                                limit = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).Personality + PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).Personality
                                                number = Int(Rnd() * 200) + 1
                                                If (number > limit) Then
                                                    PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).AttitudeT = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).AttitudeT - 2
                                                    PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeT = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeT - 2
                                                End If

                                                limit = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).Personality + PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).Personality
                                                number = Int(Rnd() * 200) + 1
                                                If (number > limit) Then
                                                    PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).AttitudeT = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).AttitudeT - 2
                                                    PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeT = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeT - 2

                                                End If
                                            End If
                                        Next team1

                                        'send out the email
                                        If (TeamList.Item(teamID).HumanOwned = True) Then
                                            Letter = ""
                                            If (NonPlayerList.Item(TeamList.Item(teamID).GMID).IsHuman = True) Then
                                                Letter = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(teamID).GMID).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(teamID).GMID).GetLastName & ".coa"
                                                userID = TeamList.Item(teamID).GMID
                                            ElseIf (NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).IsHuman = True) Then
                                                Letter = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).GetLastName & ".coa"
                                                userID = TeamList.Item(teamID).GetCoachID(1)
                                            End If

                                            'open database
                                            DAODBEngine_definst.SetOption(62, 15000)
                                            Dbs = DAODBEngine_definst.OpenDatabase(Letter, True, False, ";pwd=DB_PASSWORD_PLACEHOLDER")
                                            rsData = Dbs.OpenRecordset("Emails")

                                            rsData.AddNew()
                                            ' The fight report uses the same sender, recipient and
                                            ' field layout as the argument report; only the
                                            ' message text differs.
                                            rsData.Fields.Item("From").Value = "Coach " & NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(2)).GetLastName
                                            rsData.Fields.Item("Subject").Value = "Team Incident Report"
                                            rsData.Fields.Item("Message").Value = "I hate to have to report this to you but I just witnessed " & PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).GetFirstName & " " & PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).GetLastName & " and " & PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).GetFirstName & " " & PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).GetLastName & " pushing and shoving each other after quite a heated exchange. Obviously I don't think it's a good idea to let this go so you might want to consider talking to the guys about their attitudes."
                                            rsData.Fields.Item("Day").Value = League.GameDate
                                            rsData.Fields.Item("UserID").Value = userID
                                            rsData.Fields.Item("ActionNeeded").Value = 1
                                            rsData.Fields.Item("ActionTaken").Value = 0
                                            rsData.Fields.Item("Read").Value = 0
                                            rsData.Fields.Item("Player").Value = 0
                                            rsData.Fields.Item("TeamID").Value = NonPlayerList.Item(userID).TeamID
                                            rsData.Fields.Item("Type").Value = "incident"

                                            rsData.Update()
                                            rsData.Close()
                                            ReleaseComObject(rsData)

                                            Dbs.Close()
                                            ReleaseComObject(Dbs)

                                            'play the sound, if the audience is entitled..
                                            If ((NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).NonPlayerID = UserLoaded) Or (NonPlayerList.Item(TeamList.Item(teamID).GMID).NonPlayerID = UserLoaded)) Then PlayNonLoopSound(True, "\audio\interface\email.wav")
                                        End If

                                        ' Marked the same way as after an argument, so neither
                                        ' player's Val total is applied this pass.
                                        Flag(valA) = False
                                        Flag(valB) = False
                                    End If

                                End If

                            ElseIf (System.Math.Abs(PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).Destiny - PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).Destiny) <= 5) Then

                                ' Destiny values 1 to 5 apart (equal is handled above) roll
                                ' 1..100, and values below 10 give a 9% chance of skipping the Val
                                ' roll for this pair.
                                number = Int(Rnd() * 100) + 1
                                If (number < 10) Then incIntro = True

                            End If

                            ' The Val roll needs at least one still-unflagged player and no
                            ' incIntro skip; equal-Destiny pairs that did not clash also reach it.
                            If ((Flag(valA) Or Flag(valB)) And incIntro = False) Then

                                ' limit is the pair's Personality sum and the roll is 1..200.
                                ' Rolls at or under limit give a 21% chance (80..100) of +1 each,
                                ' rolls above limit + 75 give -1 each, and rolls in between change
                                ' nothing. Personalities 40 and 50 give limit 90, so 166..200
                                ' (17.5%) lowers Val.
                                limit = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valA)).Personality + PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(valB)).Personality
                                number = Int(Rnd() * 200) + 1

                                If (number <= limit) Then
                                    number = Int(Rnd() * 100) + 1
                                    If (number >= 80) Then
                                        ' Val also moves for a partner who is already flagged, but
                                        ' that total is ignored later because the apply step
                                        ' checks Flag.
                                        Val(valA) = Val(valA) + 1
                                        Val(valB) = Val(valB) + 1
                                    End If

                                ElseIf (number > (limit + 75)) Then
                                    Val(valA) = Val(valA) - 1
                                    Val(valB) = Val(valB) - 1

                                End If

                            End If

                        End If  'injury flag check
                    Next valB
                Next valA

                'adjust all player's attitudes accordingly
                For valA = 1 To TeamList.Item(teamID).NumPlayers

                    ' team1 is reused to hold the PlayerList id at this roster slot.
                    team1 = TeamList.Item(teamID).GetCurrentPlayers(valA)

                    ' Only unflagged players get their Val total, limited to ±1: five +1 rolls and
                    ' one -1 roll add up to 4, which is applied as just 1 point.
                    If (Flag(valA) = True) Then

                        If (Val(valA) > 1) Then
                            Val(valA) = 1
                        ElseIf (Val(valA) < -1) Then
                            Val(valA) = -1
                        End If

                        PlayerList.Item(team1).AttitudeT = PlayerList.Item(team1).AttitudeT + Val(valA)

                    End If

                    ' Applied to every roster slot, including flagged and skipped players, so the
                    ' big fight cuts return to range. AttitudeT 3 after a fight becomes Int(2.88)
                    ' - 4 = -2, which is raised to 1.
                    If (PlayerList.Item(team1).AttitudeT <= 0) Then
                        PlayerList.Item(team1).AttitudeT = 1
                    ElseIf (PlayerList.Item(team1).AttitudeT > 100) Then
                        PlayerList.Item(team1).AttitudeT = 100
                    End If

                Next valA


                'now process the relationship with the coach..
                For team1 = 1 To TeamList.Item(teamID).NumPlayers

                    'if the guys out and about, then no need
                    temp = False

                    ' Uses the same availability test as the pair loop; unavailable players keep
                    ' their AttitudeC untouched, and the range limit below is skipped for them.
                    If (PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).InjuryID >= 42 And PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).InjuryID <= 56) Then
                        temp = True
                    ElseIf ((teamID <= 32) And PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).Inactive) Then
                        temp = True
                    End If

                    If (temp = False) Then

                        ' Reset for each player; only the near-Destiny branch below sets it, and
                        ' when set it skips the discipline roll.
                        incIntro = False
                        ' The player is compared with the head coach; equal Destiny values allow a
                        ' 1-in-30 blow-up, and if that misses, a 1-in-50 one.
                        If (PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).Destiny = NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).Destiny) Then
                            number = Int(Rnd() * 30) + 1
                            If (number = 1) Then
                                ' The loss grows with the coach's Personality: Personality 50
                                ' costs Int(12.5) + 1 = 13 AttitudeC points.
                                PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC - (Int(NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).Personality / 4) + 1)

                                'send out the email
                                If (TeamList.Item(teamID).HumanOwned = True) Then
                                    ' Recipient choice and the save file path work the same way as
                                    ' for the teammate incident reports.
                                    Letter = ""
                                    If (NonPlayerList.Item(TeamList.Item(teamID).GMID).IsHuman = True) Then
                                        Letter = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(teamID).GMID).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(teamID).GMID).GetLastName & ".coa"
                                        userID = TeamList.Item(teamID).GMID
                                    ElseIf (NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).IsHuman = True) Then
                                        Letter = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).GetLastName & ".coa"
                                        userID = TeamList.Item(teamID).GetCoachID(1)
                                    End If

                                    'open database
                                    DAODBEngine_definst.SetOption(62, 15000)
                                    Dbs = DAODBEngine_definst.OpenDatabase(Letter, True, False, ";pwd=DB_PASSWORD_PLACEHOLDER")
                                    rsData = Dbs.OpenRecordset("Emails")

                                    rsData.AddNew()
                                    ' This complaint comes from the player, stores their PlayerID,
                                    ' uses ActionNeeded 0 and has type player_incident1.
                                    rsData.Fields.Item("From").Value = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).GetFirstName & " " & PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).GetLastName
                                    rsData.Fields.Item("Subject").Value = "Problem With Staff"
                                    rsData.Fields.Item("Message").Value = "I just wanted to let you know I'm not very happy with my relationship with the team staff here. I know there's been some rough patches but maybe we need to have a talk about things and work them out."
                                    rsData.Fields.Item("Day").Value = League.GameDate
                                    rsData.Fields.Item("UserID").Value = userID
                                    rsData.Fields.Item("ActionNeeded").Value = 0
                                    rsData.Fields.Item("ActionTaken").Value = 0
                                    rsData.Fields.Item("Read").Value = 0
                                    rsData.Fields.Item("Player").Value = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).PlayerID
                                    rsData.Fields.Item("TeamID").Value = NonPlayerList.Item(userID).TeamID
                                    rsData.Fields.Item("Type").Value = "player_incident1"

                                    rsData.Update()
                                    rsData.Close()
                                    ReleaseComObject(rsData)

                                    Dbs.Close()
                                    ReleaseComObject(Dbs)

                                    'play the sound, if the audience is entitled..
                                    If ((NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).NonPlayerID = UserLoaded) Or (NonPlayerList.Item(TeamList.Item(teamID).GMID).NonPlayerID = UserLoaded)) Then PlayNonLoopSound(True, "\audio\interface\email.wav")
                                End If

                            Else
                                ' Int(Rnd() * 50) gives 0..49, so hitting 1 is a 1-in-50 chance.
                                number = Int(Rnd() * 50)
                                If (number = 1) Then
                                    ' A heavier loss than the first blow-up: coach Personality 50
                                    ' costs Int(25.0) + 1 = 26 points.
                                    PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC - (Int(NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).Personality / 2) + 1)

                                    'send out the email
                                    If (TeamList.Item(teamID).HumanOwned = True) Then
                                        Letter = ""
                                        If (NonPlayerList.Item(TeamList.Item(teamID).GMID).IsHuman = True) Then
                                            Letter = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(teamID).GMID).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(teamID).GMID).GetLastName & ".coa"
                                            userID = TeamList.Item(teamID).GMID
                                            ' Records that the GM receives this mail, so the
                                            ' subject and message below speak about the coach
                                            ' rather than to him.
                                            i = True
                                        ElseIf (NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).IsHuman = True) Then
                                            Letter = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).GetFirstName & "_" & NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).GetLastName & ".coa"
                                            userID = TeamList.Item(teamID).GetCoachID(1)
                                            i = False
                                        End If

                                        'open database
                                        DAODBEngine_definst.SetOption(62, 15000)
                                        Dbs = DAODBEngine_definst.OpenDatabase(Letter, True, False, ";pwd=DB_PASSWORD_PLACEHOLDER")
                                        rsData = Dbs.OpenRecordset("Emails")

                                        rsData.AddNew()
                                        rsData.Fields.Item("From").Value = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).GetFirstName & " " & PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).GetLastName
                                        ' The GM version complains about the coach; the head-coach
                                        ' version speaks to him directly. Both versions store type
                                        ' player_incident2.
                                        If (i = True) Then
                                            rsData.Fields.Item("Subject").Value = "Problems With Coach"
                                            rsData.Fields.Item("Message").Value = "I'm just letting you know that I can't take much more of this guy. I'm willing to take criticism but he's just relentless. Not everything can be my fault and this needs to change or I'm outta here."
                                        Else
                                            rsData.Fields.Item("Subject").Value = "Our Relationship"
                                            rsData.Fields.Item("Message").Value = "Coach - I'm tired of the way you've been disrespecting me in front of the team lately. I'm willing to take criticism but I'm not going to just put up with you saying that kind of stuff to me."
                                        End If
                                        rsData.Fields.Item("Day").Value = League.GameDate
                                        rsData.Fields.Item("UserID").Value = userID
                                        rsData.Fields.Item("ActionNeeded").Value = 0
                                        rsData.Fields.Item("ActionTaken").Value = 0
                                        rsData.Fields.Item("Read").Value = 0
                                        rsData.Fields.Item("Player").Value = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).PlayerID
                                        rsData.Fields.Item("TeamID").Value = NonPlayerList.Item(userID).TeamID
                                        rsData.Fields.Item("Type").Value = "player_incident2"

                                        rsData.Update()
                                        rsData.Close()
                                        ReleaseComObject(rsData)

                                        Dbs.Close()
                                        ReleaseComObject(Dbs)

                                        'play the sound, if the audience is entitled..
                                        If ((NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).NonPlayerID = UserLoaded) Or (NonPlayerList.Item(TeamList.Item(teamID).GMID).NonPlayerID = UserLoaded)) Then PlayNonLoopSound(True, "\audio\interface\email.wav")
                                    End If

                                End If
                            End If

                        ElseIf (System.Math.Abs(PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).Destiny - NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).Destiny) <= 5) Then

                            ' A coach Destiny 1 to 5 away from the player's gives a 19% chance
                            ' (1..19 of 100) of skipping the discipline roll.
                            number = Int(Rnd() * 100) + 1
                            If (number < 20) Then incIntro = True

                        End If

                        ' A single 1..100 roll is drawn, and which threshold it is tested against
                        ' depends on the player's Personality compared with the coach's Discipline
                        ' × 8.
                        If (incIntro = False) Then
                            number = Int(Rnd() * 100) + 1

                            If (PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).Personality <= (NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).Discipline * 8)) Then
                                ' Players at or below the coach's strictness only risk losses:
                                ' Discipline 7 gives 56, and Personality 40 gives limit 16, a 16%
                                ' chance of losing 1 to 3 points.
                                limit = (NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).Discipline * 8) - PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).Personality
                                If (number <= limit) Then
                                    PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC - (Int(Rnd() * 3) + 1)
                                End If
                            Else
                                ' For Discipline 3 and Personality 70, limit is 40 + 20 - 70 =
                                ' -10, which is raised to 1, so there is a 1% chance of losing a
                                ' point.
                                limit = 40 + ((NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).Discipline - 1) * 10) - PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).Personality
                                ' The floor keeps at least a 1% chance of a loss no matter how
                                ' high Personality is.
                                If (limit < 1) Then limit = 1
                                If (number <= limit) Then
                                    PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC - 1
                                Else
                                    number = Int(Rnd() * 100) + 1
                                    ' A fresh roll for a gain: with Discipline 3 and Personality
                                    ' 70, limit is 70 + 20 - 20 = 70, a 70% chance of +1.
                                    limit = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).Personality + 20 - ((NonPlayerList.Item(TeamList.Item(teamID).GetCoachID(1)).Discipline - 1) * 10)
                                    If (number <= limit) Then
                                        PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC = PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC + 1
                                    End If
                                End If
                            End If
                        End If

                        ' AttitudeC is kept within 1..100, and only for available players.
                        If (PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC <= 0) Then
                            PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC = 1
                        ElseIf (PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC > 100) Then
                            PlayerList.Item(TeamList.Item(teamID).GetCurrentPlayers(team1)).AttitudeC = 100
                        End If
                    End If
                Next team1

            End If

        Next team


        'trade blocked gen news?
        For put = 1 To League.NumTeams
            ' Runs over TeamList positions 1..League.NumTeams for every team, including those
            ' skipped above; teamID is reused here as the roster slot index.
            For teamID = 1 To TeamList.Item(put).NumPlayers
                If (PlayerList.Item(TeamList.Item(put).GetCurrentPlayers(teamID)).TradeBlock = True) Then
                    ' Each player on the trade block has a 2% chance (roll 1..100 at or under 2)
                    ' of a GenMedia story with the player's id and code 10.
                    number = Int(Rnd() * 100) + 1
                    If (number <= 2) Then GenMedia(TeamList.Item(put).GetCurrentPlayers(teamID), 10) 'trade block leak.
                End If
            Next teamID
        Next put

    End Sub
#End Region
End Class
