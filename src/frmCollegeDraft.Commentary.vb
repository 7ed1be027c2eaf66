' Writes one line of draft-night broadcast talk for a host, a former player or an expert, chosen
' from the stage in CurrentMovement, the speaker in iSpeaker, random rolls and draft data. Each
' call finds the best undrafted prospects and the on-the-clock team's weakest position, writes one
' label, stores a follow-up number in PickStage, zeroes iCommentTicks and enables CommentTimer.
' iHostQuestion carries a question or roll from one speaker to the next, so the call that stores
' it must come before the answer that reads it. iBestOnBoardPID carries the pre-pick best player
' into the post-pick remarks.
Imports DAO

Partial Public Class frmCollegeDraft
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one commentary line for the stage named in CurrentMovement ("start", "prepick", "postpick",
    ''' "secondpost" or "end") and the speaker in iSpeaker, where 1 writes the host's label, 2 the
    ''' former player's and 3 the expert's. It then shows only that speaker's bubble. Each
    ''' branch that writes a label also stores a follow-up number in PickStage (2, 3 or 4), resets
    ''' iCommentTicks and starts CommentTimer. A iSpeaker value outside 1 to 3 writes nothing and leaves the
    ''' labels and their visibility as they were.
    ''' </summary>
    Private Sub ShowCommentary()
        ' found ends the chain of Credits probes in the start stage at the first tier that
        ' matches, and asked ends the question-drawing loop in the secondpost stage. Each flag is
        ' set to False in its own branch just before it is used.
        Dim found, asked As Boolean
        Dim db As DAO.Database
        ' Declared with upper bound 5, so each array has six slots, 0 to 5: slot 0 for the best
        ' undrafted prospect overall and slots 1 to 5 for the best at each position number. Player
        ' ids are held as Short here and passed on to PlayerList lookups and to iBestOnBoardPID.
        Dim bestPID(5) As Short
        ' roll is reused with a different range in each branch: 1 to 4, 1 to 5, 1 to 10, 1 to 15
        ' or 1 to 25 when it picks a line, and -10 to 9 when it nudges a rating in the secondpost
        ' answers. n is the counter for the position scan, the prospect scan and the DP search in
        ' turn.
        Dim needPos, n, roll, phrasing As Short
        ' bestCredits(n) always holds the Credits of the player in bestPID(n). The scan below
        ' writes both arrays in the same step, and that pairing must be kept if either is changed.
        Dim bestCredits(5) As Integer
        ' needPos 0 means no need was found. bestPID(0) and bestCredits(0) hold the overall
        ' best, so a zero needPos quietly falls back to that player.
        needPos = 0
        Dim lowestCredits As Integer = 10000
        ' Sets all six slots of both arrays to 0 before the prospect scan compares against them,
        ' so the first prospect with any positive Credits fills each slot.
        For n = 0 To 5
            bestPID(n) = 0
            bestCredits(n) = 0
        Next
        ' One recordset variable serves every Credits probe. Each probe opens, reads, closes and
        ' releases it before the next probe opens a new one on the same database.
        Dim rs As DAO.Recordset
        ' analyst is assigned only in the secondpost host branch, where its short name ends each
        ' question. pickRating stays empty unless the postpick search finds the drafted player in
        ' DP. comment gathers the secondpost answer before it is copied to one label.
        Dim comment, dbPath, analyst, pickRating As String
        ' needName is only wording. Every player lookup uses needPos, so changing the text here
        ' never changes which player is named.
        Dim needName As String = ""
        pickRating = ""
        comment = ""

        ' The team's need is worked out only when bDraftRunning holds and iOverallPick is at most twice
        ' NumTeams; with 30 teams, that covers picks 1 to 60. Otherwise needName is fixed to
        ' "center" but needPos stays 0. Every later bestPID(needPos) then names the overall
        ' best player rather than the best center.
        If bDraftRunning And iOverallPick <= League.NumTeams * 2 Then
            ' Positions are numbered 1 to 5 in the order of the names assigned below, from point
            ' guard to center. The team read is intOrder(iOverallPick), the team holding the pick
            ' now on the clock.
            For n = 1 To 5
                ' The position with the fewest OtherPosCred credits is taken as the need. The
                ' strict < keeps the lowest-numbered position on a tie. Positions at 10000
                ' credits or more can never be picked. If all five are, needPos stays 0 and
                ' needName stays empty, so the expert lines print a blank position.
                If tTeamNeeds(intOrder(iOverallPick)).OtherPosCred(n) < lowestCredits Then
                    lowestCredits = tTeamNeeds(intOrder(iOverallPick)).OtherPosCred(n)
                    needPos = n
                End If
            Next
            ' Turns the chosen number into the words the expert speaks. The numbering must stay
            ' the same as the PositionNumber scale that fills bestPID(1) to bestPID(5), or the
            ' position named and the player named would disagree.
            If needPos = 1 Then
                needName = "point guard"
            ElseIf needPos = 2 Then
                needName = "shooting guard"
            ElseIf needPos = 3 Then
                needName = "small forward"
            ElseIf needPos = 4 Then
                needName = "power forward"
            ElseIf needPos = 5 Then
                needName = "center"
            End If
        Else
            needName = "center"
        End If

        ' Scans undrafted players tProspects(1) to tProspects(iNumProspects). Slot 0 tracks the best overall by Credits,
        ' and slots 1 to 5 track the best at each PositionNumber. PositionNumber must
        ' therefore be 1 to 5, or the array index fails. The strict > keeps the earlier player
        ' on a tie. A player with 0 credits is never recorded, so a slot with no candidate
        ' keeps PID 0.
        For n = 1 To iNumProspects
            ' Drafted prospects are skipped, so the bests reflect only who is available at the
            ' moment of this call. The same scan run before and after a pick can name different
            ' players, and the postpick host lines rely on that through iBestOnBoardPID.
            If Not tProspects(n).Drafted Then
                If tProspects(n).Credits > bestCredits(0) Then
                    bestPID(0) = tProspects(n).PID
                    bestCredits(0) = tProspects(n).Credits
                End If
                If tProspects(n).Credits > bestCredits(tProspects(n).PositionNumber) Then
                    bestPID(tProspects(n).PositionNumber) = tProspects(n).PID
                    bestCredits(tProspects(n).PositionNumber) = tProspects(n).Credits
                End If
            End If
        Next

        ' The path is built on every call, but only the iSpeaker = 3 step of "start" opens it.
        dbPath = My.Application.Info.DirectoryPath & "/saves/commish.coa"

        ' Each branch below handles one stage. A value matching none of the five stages writes no
        ' text, but the visibility step at the end still runs and shows the bubble for iSpeaker.
        If CurrentMovement = "start" Then
            ' In the opening stage the three speakers talk in the order 1, 2, 3, and each call
            ' writes only its own label.
            If iSpeaker = 1 Then
                ' The welcome has no random choice. League.SeasonID and GetSaveName(1) are joined
                ' straight into the text, and GetSaveName(1) appears twice: once for the draft and
                ' once for the former player's league.
                labHostComment.Text = "Hello everyone, I'm Keith Patrick and welcome to the " & League.SeasonID & " " & League.GetSaveName(1) & " Draft. Alongside me tonight are former " & League.GetSaveName(1) & " player Chris Jones and our resident draft expert J.P. Gorski. Gentlemen, welcome to the draft."
                ' iCommentTicks is zeroed before CommentTimer is enabled, so the tick count for
                ' this line starts from 0. Every branch that writes a label repeats this pair.
                iCommentTicks = 0
                CommentTimer.Enabled = True
            ElseIf iSpeaker = 2 Then
                ' Rnd() returns a value from 0 up to but not including 1. Int(Rnd() * 4) + 1
                ' therefore gives 1 to 4, each with a 1 in 4 chance. The same pattern is used
                ' below with 15, 10, 5, 25 and 3.
                roll = CShort(Int(Rnd() * 4) + 1)
                ' Each of the four welcome lines has an equal chance, and the Else takes roll 4.
                If roll = 1 Then
                    labExPlayerComment.Text = "Thanks Keith, it's an exciting night for the young men sitting in the green room. I remember that feeling. This is the night every kid dreams about."
                ElseIf roll = 2 Then
                    labExPlayerComment.Text = "Keith, J.P., it's a great night to be a basketball fan. This is one of the most exciting nights of the year. As a player you've worked you're entire life for this night and as a fan it's a chance to see your team place another building block in its future."
                ElseIf roll = 3 Then
                    labExPlayerComment.Text = "Thanks Keith, it's great to be here. I love draft night. It's exciting for the fans, for the teams and most of all for those kids sitting and waiting to hear their name called. There's nothing better than hearing your name called."
                Else
                    labExPlayerComment.Text = "Brings back memories for me, Keith. I remember sitting back there with my family and how my mom cried when they called my name. This is a very special night for those young men."
                End If
                iCommentTicks = 0
                CommentTimer.Enabled = True
            ElseIf iSpeaker = 3 Then
                ' found is cleared before the probes because each later tier tests it to decide
                ' whether to run at all.
                found = False
                ' Opens the database with exclusive set to True and read-only set to True. The
                ' exclusive open fails while the file is held open elsewhere.
                db = DAODBEngine_definst.OpenDatabase(dbPath, True, True, ";pwd=YOUR_PASSWORD")
                ' The DP value is joined into the SQL unquoted, so it must be numeric. If no
                ' Rookies row has that RookieID, reading Credits from the empty DAO recordset
                ' raises an error. DP(1), DP(5) and DP(10) must therefore name stored rookies.
                rs = db.OpenRecordset("SELECT Credits FROM Rookies Where RookieID = " & DP(1))
                ' The tiers run from strictest to loosest, and found stops the later probes,
                ' so the first match sets the expert's line. DP(1) is tested at 2340 and then
                ' 2140, DP(5) at 1950, and DP(10) at 1250.
                If rs.Fields("Credits").Value >= 2340 Then
                    ' Setting found here skips the four remaining probes, so a top rookie at 2340
                    ' or more always gets the phenom line, whatever the depth further down the
                    ' list.
                    found = True
                    ' DP(1) is used both as the RookieID in the query and as the key into
                    ' PlayerList, so one number must identify the rookie in both stores.
                    labExpertComment.Text = "That's right Chris and of course all eyes are on the phenom " & PlayerList.Item(DP(1)).GetFirstName() & " " & PlayerList.Item(DP(1)).GetLastName() & ". He's the undisputed top choice in this and pretty much any other draft. This kid is one of those special talents that don't come along that often."
                End If
                ' The recordset is closed and its COM object released right after the read, so the
                ' next tier has to open a fresh recordset rather than reuse this one.
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                If Not found Then
                    ' The same DP(1) row is read again because the recordset above was released.
                    ' Example: a top rookie with 2200 Credits fails the 2340 test and passes this
                    ' one, so the standout line is shown.
                    rs = db.OpenRecordset("SELECT Credits FROM Rookies Where RookieID = " & DP(1))
                    If rs.Fields("Credits").Value >= 2140 Then
                        found = True
                        ' Like the phenom line, this one names DP(1) through PlayerList.
                        labExpertComment.Text = "That's right Chris and the talk of the days leading up to the draft has been the standout " & PlayerList.Item(DP(1)).GetFirstName() & " " & PlayerList.Item(DP(1)).GetLastName() & ". I think he's the best player available in the draft and that you're going to see his name on many an all-star ballot before his career is done."
                    End If
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                End If
                If Not found Then
                    ' From here the remarks turn from the top player to the depth of the pool, and
                    ' DP(5) is the fifth entry. Example: if DP(1) has 2000 Credits, both DP(1)
                    ' tiers fail and this probe decides.
                    rs = db.OpenRecordset("SELECT Credits FROM Rookies Where RookieID = " & DP(5))
                    If rs.Fields("Credits").Value >= 1950 Then
                        found = True
                        ' The depth lines name no player, so only the Credits value is needed from
                        ' this tier.
                        labExpertComment.Text = "That's right Chris. Tonight should be a good night for a couple of teams at least. This draft is pretty well loaded up front and there should be a couple of guys who come out of this draft who will be solid contributors early on."
                    End If
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                End If
                If Not found Then
                    ' DP(10) is probed only after both earlier rookies failed their tiers. With
                    ' 1300 Credits at DP(10), this line is chosen; with 1200, the next probe is.
                    rs = db.OpenRecordset("SELECT Credits FROM Rookies Where RookieID = " & DP(10))
                    If rs.Fields("Credits").Value >= 1250 Then
                        found = True
                        labExpertComment.Text = "That's right Chris. We're looking at a draft with a lot of players who could be contributors to their teams in the not too distant future."
                    End If
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                End If
                ' This tests the same DP(10) row as the probe above, with the opposite
                ' comparison. Whenever this probe is reached with a non-null Credits value, it
                ' matches, so some expert line is always set.
                If Not found Then
                    rs = db.OpenRecordset("SELECT Credits FROM Rookies Where RookieID = " & DP(10))
                    If rs.Fields("Credits").Value < 1250 Then
                        found = True
                        labExpertComment.Text = "That's right Chris. The draft is the biggest night of the year for some teams in the league however this year's pool isn't very deep so some of those teams are going to be waiting at least another year for some improvement."
                    End If
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                End If
                ' The database is closed and released only once every probe has finished, since
                ' each recordset was opened from this one db.
                db.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
                iCommentTicks = 0
                CommentTimer.Enabled = True
            End If
            ' iSpeaker steps from 1 to 3: host welcome, then the former player, then the expert.
            ' After iSpeaker 3, PickStage is 4, the same value every answer branch leaves behind.
            PickStage = iSpeaker + 1
        ElseIf CurrentMovement = "prepick" Then
            ' The best undrafted player is recorded on every prepick call, whichever speaker is
            ' talking. The postpick host compares the drafted player with this value, so it holds
            ' the board as it stood at the last prepick call.
            iBestOnBoardPID = bestPID(0)
            ' In this stage the host always speaks first, and his question decides through
            ' PickStage which analyst answers.
            If iSpeaker = 1 Then
                ' The roll is kept in iHostQuestion so the analyst who answers can pick the reply that
                ' fits this question.
                roll = CShort(Int(Rnd() * 15) + 1)
                iHostQuestion = roll
                If roll = 1 Then
                    ' Each of the fifteen host questions has a 1 in 15 chance. The team named,
                    ' intOrder(iOverallPick), is the same one the answers below refer to.
                    labHostComment.Text = "The " & TeamList.Item(intOrder(iOverallPick)).GetTeamName() & " are on the clock with this pick. J.P., what do you think?"
                ElseIf roll = 2 Then
                    ' GMID is used as a key into NonPlayerList, so the team on the clock must have
                    ' a GM entry for this question and for the GM replies that follow it.
                    labHostComment.Text = TeamList.Item(intOrder(iOverallPick)).GetCityName() & " is currently on the clock. J.P., I understand you spoke with their General Manager, " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetLastName() & ". What did he have to say?"
                ElseIf roll = 3 Then
                    ' Roll 3 asks about a trade and is answered by the expert's question-3 chain.
                    labHostComment.Text = "We're waiting on " & TeamList.Item(intOrder(iOverallPick)).GetCityName() & " for their pick here. J.P., is there any truth to the rumors that this pick could be traded?"
                ElseIf roll = 4 Then
                    ' Roll 4 falls in the shared group of expert replies that weigh the best
                    ' player against the team's need.
                    labHostComment.Text = TeamList.Item(intOrder(iOverallPick)).GetCityName() & " now on the clock. While we wait for the commissioner who do you like with this pick, J.P.?"
                ElseIf roll = 5 Then
                    ' iOverallPick is joined as a number, so with pick 12 the text reads pick
                    ' number 12.
                    labHostComment.Text = "With pick number " & iOverallPick & " the " & TeamList.Item(intOrder(iOverallPick)).GetTeamName() & " are on the clock. Who's it going to be here, J.P.?"
                ElseIf roll = 6 Then
                    ' This question names no analyst, but as a roll from 1 to 10 it still hands
                    ' the reply to the expert through PickStage 3.
                    labHostComment.Text = "The " & TeamList.Item(intOrder(iOverallPick)).GetTeamName() & " have pick number " & iOverallPick & ". I understand they've got a couple of guys they are considering here?"
                ElseIf roll = 7 Then
                    ' Wins and Losses are read from the team record and joined into the text as
                    ' numbers.
                    labHostComment.Text = TeamList.Item(intOrder(iOverallPick)).GetCityName() & " on the clock now. The " & TeamList.Item(intOrder(iOverallPick)).GetTeamName() & " were " & TeamList.Item(intOrder(iOverallPick)).Wins & " and " & TeamList.Item(intOrder(iOverallPick)).Losses & " last season. Who can help them improve, J.P.?"
                ElseIf roll = 8 Then
                    ' Roll 8 asks for the best player left and is answered by the single
                    ' bestPID(0) reply.
                    labHostComment.Text = "While we await the pick from " & TeamList.Item(intOrder(iOverallPick)).GetCityName() & " who's the best guy left on your board, J.P.?"
                ElseIf roll = 9 Then
                    ' GetCoachID(1) gives a key into NonPlayerList, and the expert's reply to
                    ' question 9 reads the same coach.
                    labHostComment.Text = "Certainly a number of players on the board that " & TeamList.Item(intOrder(iOverallPick)).GetCityName() & " can go with at this pick. You spoke with Coach " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GetCoachID(1)).GetLastName() & " earlier this week, J.P. Who did he want with this pick?"
                ElseIf roll = 10 Then
                    ' Roll 10 shares its replies with rolls 1, 4, 5, 6 and 7.
                    labHostComment.Text = "The " & TeamList.Item(intOrder(iOverallPick)).GetTeamName() & " are on the clock. J.P., you're the draft guru here. Who do they take with this pick?"
                ElseIf roll = 11 Then
                    ' From roll 11 on, the host turns to the former player, whose branch holds the
                    ' matching replies.
                    labHostComment.Text = TeamList.Item(intOrder(iOverallPick)).GetCityName() & " is currently on the clock. Chris, you spoke with their General Manager, " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetLastName() & " earlier today. Did he drop any hints about their plans for this pick?"
                ElseIf roll = 12 Then
                    ' Roll 12 is answered with the overall best available player, whatever the
                    ' team needs.
                    labHostComment.Text = TeamList.Item(intOrder(iOverallPick)).GetCityName() & " on the clock now. Chris, I know you still have ties to many of the coaches and players in the league. Any insight on who's going to be picked here?"
                ElseIf roll = 13 Then
                    ' The player named here is bestPID(0), the same player the former player's
                    ' reply to question 13 talks about.
                    labHostComment.Text = "While we await the pick from " & TeamList.Item(intOrder(iOverallPick)).GetCityName() & " Chris, you spoke to " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " at the combine. How would he feel about going to " & TeamList.Item(intOrder(iOverallPick)).GetCityName() & "?"
                ElseIf roll = 14 Then
                    ' The reply to roll 14 depends on how early the pick falls, not on a further
                    ' roll.
                    labHostComment.Text = TeamList.Item(intOrder(iOverallPick)).GetCityName() & " is currently on the clock. Who would you go with here, Chris?"
                ElseIf roll = 15 Then
                    ' Roll 15 is answered by the former player's trade-talk chain.
                    labHostComment.Text = "The " & TeamList.Item(intOrder(iOverallPick)).GetTeamName() & " are on the clock with pick number " & iOverallPick & ". Chris, you told me earlier that you heard a little something about this pick?"
                End If
                ' Rolls 1 to 10 address the expert and set PickStage to 3. Rolls 11 to 15 address the
                ' former player and set PickStage to 2. These are the numbers of the iSpeaker branches that
                ' answer them. The iSpeaker = 3 branch handles only iHostQuestion 1 to 10 and the iSpeaker = 2 branch
                ' only iHostQuestion 11 to 15, so adding or renumbering a question means keeping all
                ' three lists in step.
                If roll <= 10 Then
                    PickStage = 3
                Else
                    PickStage = 2
                End If
                iCommentTicks = 0
                CommentTimer.Enabled = True
            ElseIf iSpeaker = 2 Then
                ' The former player draws a fresh 1-to-10 roll, separate from the host's roll held
                ' in iHostQuestion.
                roll = CShort(Int(Rnd() * 10) + 1)
                ' The same 1-to-10 roll is cut differently for each question; iHostQuestion 12 ignores
                ' it.
                If iHostQuestion = 11 Then
                    ' Rolls 1 and 2, a 20% chance, give the possible trade-down line. Rolls 3 to
                    ' 10 depend on how far into the draft the pick is.
                    If roll <= 2 Then
                        labExPlayerComment.Text = "Keith, I did speak with " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetLastName() & " earlier today. He told me there were a couple of players they liked at this pick and possibly could even deal it to move down."
                    ElseIf iOverallPick <= 45 Then
                        labExPlayerComment.Text = "That's right, I did speak with " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetLastName() & " today and he seemed pretty high on " & PlayerList.Item(bestPID(needPos)).GetFirstName() & " " & PlayerList.Item(bestPID(needPos)).GetLastName() & " because they have a need at that position."
                    Else
                        labExPlayerComment.Text = "I did Keith and he told me at this point in the draft they would simply go for the best player on the board and hope to get lucky."
                    End If
                ElseIf iHostQuestion = 12 Then
                    ' Question 12 has a single reply, always naming the overall best available
                    ' player.
                    labExPlayerComment.Text = "Well obviously I'm not the expert here but I would be surprised if it was someone other than " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & ". I think he's the best guy out there right now and its hard to go wrong picking the best available player."
                ElseIf iHostQuestion = 13 Then
                    ' With roll from 1 to 10, the cuts give 1 in 10 for the unhappy line, 2 in
                    ' 10 for rolls 2 and 3, 5 in 10 for rolls 4 to 8, and 2 in 10 for the
                    ' coach line.
                    If roll = 1 Then
                        ' Roll 1, a 10% chance, has the best player hoping to go elsewhere.
                        labExPlayerComment.Text = "Well this might be bad news for " & TeamList.Item(intOrder(iOverallPick)).GetCityName() & " but " & PlayerList.Item(bestPID(0)).GetFirstName() & " told me he hoped he would go to some other team. He's just not crazy about going there."
                    ElseIf roll < 4 Then
                        ' Rolls 2 and 3 land here, since roll 1 was taken by the test above.
                        labExPlayerComment.Text = PlayerList.Item(bestPID(0)).GetFirstName() & " told me it really didn't matter who he went to. He just wants an opportunity to play in the league and although he didn't say it, the fat paycheck that comes along with that."
                    ElseIf roll < 9 Then
                        labExPlayerComment.Text = "He didn't give much of an answer to that, Keith. I think he is just excited to be in the draft and doesn't care who he plays for. That's how most kids in that situation feel. They're a little bit in awe of the fact that they are about to make it to the show."
                    Else
                        ' Rolls 9 and 10 name the head coach of the team on the clock through
                        ' GetCoachID(1).
                        labExPlayerComment.Text = PlayerList.Item(bestPID(0)).GetFirstName() & " got a big smile on his face when I asked him that. He said he's a big fan of Coach " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GetCoachID(1)).GetLastName() & " and would love to play for him."
                    End If
                ElseIf iHostQuestion = 14 Then
                    ' With 30 teams the cut is pick 40. Picks 1 to 40 name the best player at the
                    ' need position, and later picks name the best overall.
                    If iOverallPick <= League.NumTeams + 10 Then
                        labExPlayerComment.Text = "Well if I was in the war room, I would be pushing for " & PlayerList.Item(bestPID(needPos)).GetFirstName() & " " & PlayerList.Item(bestPID(needPos)).GetLastName() & " with this pick. The " & TeamList.Item(intOrder(iOverallPick)).GetTeamName() & " really have a need at his position and he would be a good fit."
                    Else
                        ' Past the cut, the reply ignores needPos and names bestPID(0).
                        labExPlayerComment.Text = "At this stage in the draft I think you forget about what your team needs are because there's probably not that one guy on the board who fits perfectly so I would go with " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " because he's the best guy left on J.P.'s list."
                    End If
                ElseIf iHostQuestion = 15 Then
                    ' Rolls 1 to 3 (30%) give the trade rumour about the best player and rolls
                    ' 4 to 7 (40%) the general trade talk. The rest (30%) refer to the
                    ' previous pick.
                    If roll <= 3 Then
                        ' Names bestPID(0), the top of the current board, as the reason the trade
                        ' may not happen.
                        labExPlayerComment.Text = "I did Keith. There is a rumor going around that " & TeamList.Item(intOrder(iOverallPick)).GetCityName() & " is considering trading this pick. With a guy like " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " still on the board though I don't know if they will want to deal it and pass on him."
                    ElseIf roll <= 7 Then
                        ' Rolls 4 to 7 give a line that names no player.
                        labExPlayerComment.Text = "As a matter of fact I spoke with a source close to the " & TeamList.Item(intOrder(iOverallPick)).GetTeamName() & " and he told me that a number of teams were contacting them regarding this pick. It's possible we could see a trade here."
                    ElseIf iOverallPick > 1 Then
                        ' This reads the team at intOrder(iOverallPick - 1), so pick 1, with no earlier
                        ' team, takes the Else line. The player named is that team's roster
                        ' entry at index NumPlayers, spoken of as the one just taken.
                        labExPlayerComment.Text = "Yeah, I had spoken with a source that told me " & TeamList.Item(intOrder(iOverallPick)).GetCityName() & " was very high on " & PlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GetCurrentPlayers(TeamList.Item(intOrder(iOverallPick - 1)).NumPlayers)).GetLastName() & " but with him now off the board it's anyone's guess what they are likely to do."
                    Else
                        ' Reached only on pick 1 with a roll of 8 to 10.
                        labExPlayerComment.Text = "Yes, a source close to the team told me that the last thing he heard was that " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " was on the top of their draft board."
                    End If
                End If
                ' After an analyst answers, PickStage becomes 4 and iHostQuestion is cleared to 0. A leftover
                ' question number can then match no reply on a later call.
                PickStage = 4
                iCommentTicks = 0
                iHostQuestion = 0
                CommentTimer.Enabled = True
            ElseIf iSpeaker = 3 Then
                ' The expert draws his own 1-to-10 roll. iHostQuestion only picks which group of
                ' replies is used.
                roll = CShort(Int(Rnd() * 10) + 1)
                ' Rolls 1, 4, 5, 6, 7 and 10 share the best-player-versus-need replies. Rolls
                ' 2, 3, 8 and 9 each have their own. Rolls 11 to 15 are answered by the former
                ' player and never reach this branch.
                If iHostQuestion = 1 Or iHostQuestion = 4 Or iHostQuestion = 5 Or iHostQuestion = 6 Or iHostQuestion = 7 Or iHostQuestion = 10 Then
                    ' The two slots match when the best player overall also plays the need
                    ' position. When needPos is 0, both sides read slot 0, so they always match
                    ' and the fills-a-need lines are used.
                    If bestPID(0) = bestPID(needPos) Then
                        ' Five bands of two rolls each (1-2, 3-4, 5-6, 7-8 and 9-10) give each
                        ' reply a 20% chance.
                        If roll <= 2 Then
                            labExpertComment.Text = "Frankly Keith, I don't see how they can go with anyone other than " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " here. He's the best player on the board and fills a big need for them."
                        ElseIf roll <= 4 Then
                            ' In this branch the best player is also the best at needPos, so
                            ' needName is his own position whenever needPos is 1 to 5 and that
                            ' slot holds a player.
                            labExpertComment.Text = "I have to say that if I was making this pick I would have no hesitation going with " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " here. They need a " & needName & " and he's the best one available."
                        ElseIf roll <= 6 Then
                            ' GetCollege is followed by an apostrophe-s, so the line reads as the
                            ' college's player.
                            labExpertComment.Text = "Keith, I'm telling you it's got to be " & PlayerList.Item(bestPID(0)).GetCollege() & "'s " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & ". He's at the top of my board plus he fills a need for " & TeamList.Item(intOrder(iOverallPick)).GetCityName() & "."
                        ElseIf roll <= 8 Then
                            labExpertComment.Text = "Guys, its a no-brainer here. If you've read my scouting reports you'll know that " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " is the best on the board right now. They can't afford to pass on him."
                        Else
                            labExpertComment.Text = "Well I think " & TeamList.Item(intOrder(iOverallPick)).GetCityName() & " is very fortunate here that " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " is still on the board. He's the best player left in my opinion and he plays a position they need help at."
                        End If
                    ElseIf roll <= 2 Then
                        ' Names both candidates, and this branch guarantees they are different
                        ' players.
                        labExpertComment.Text = "It's a toss up to me Keith. I think " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " is the best guy out there right now but " & PlayerList.Item(bestPID(needPos)).GetFirstName() & " " & PlayerList.Item(bestPID(needPos)).GetLastName() & " would fill a need so they could go either way."
                    ElseIf roll <= 4 Then
                        ' This reply settles on the overall best and names only him.
                        labExpertComment.Text = "Tough call to make here because it comes down to the age old question - best player or biggest need? They need a " & needName & " but I think they'll go with " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " instead since he's the best on the board, at least in my opinion."
                    ElseIf roll <= 6 Then
                        ' needName and bestPID(needPos) both come from the same need scan at the
                        ' top, so the position named and the player named agree.
                        labExpertComment.Text = TeamList.Item(intOrder(iOverallPick)).GetCityName() & " could go a couple of directions here. They really could use some help at " & needName & " and " & PlayerList.Item(bestPID(needPos)).GetFirstName() & " " & PlayerList.Item(bestPID(needPos)).GetLastName() & " is available but so is " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " and he's a better player."
                    ElseIf roll <= 8 Then
                        ' Names both candidates and adds the chance of a trade.
                        labExpertComment.Text = "I've heard conflicting reports on what the " & TeamList.Item(intOrder(iOverallPick)).GetTeamName() & " would like to do here. Some say that " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " is the guy while others are talking about a guy like " & PlayerList.Item(bestPID(needPos)).GetFirstName() & " " & PlayerList.Item(bestPID(needPos)).GetLastName() & ". They also might consider trading the pick."
                    Else
                        labExpertComment.Text = "Keith, I don't have a real good feeling on what the " & TeamList.Item(intOrder(iOverallPick)).GetTeamName() & " are considering with this pick. If it were me, I would go with " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " but I'm up here, not in the war room."
                    End If
                ElseIf iHostQuestion = 2 Then
                    ' Within the first NumTeams picks, the GM's preference is described. From
                    ' pick NumTeams + 1 on (31 with 30 teams), the GM is quoted as taking the
                    ' best available.
                    If iOverallPick <= League.NumTeams Then
                        If bestPID(0) = bestPID(needPos) Then
                            ' Only one player is named, since here the best overall also fills the
                            ' need.
                            labExpertComment.Text = "Well " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetFirstName() & " wouldn't tell me flat out who they wanted at this spot but I get the feeling they are very high on " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & ". I think that's who they go with here."
                        Else
                            ' Names the two different candidates produced by the need scan and the
                            ' prospect scan.
                            labExpertComment.Text = NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetLastName() & " was interested in a couple of guys with this pick. Two of them happened to be " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " and " & PlayerList.Item(bestPID(needPos)).GetFirstName() & " " & PlayerList.Item(bestPID(needPos)).GetLastName() & ". Both are still up there so we'll see if they stick with their initial plan."
                        End If
                    Else
                        ' After the first NumTeams picks, this reply names only the GM and no
                        ' player.
                        labExpertComment.Text = NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GMID).GetLastName() & " told me that once we got into round two here he would just be looking for whoever they felt was the best player available at the time."
                    End If
                ElseIf iHostQuestion = 3 Then
                    ' Cuts at 2 and 4 on a 1-to-10 roll give 20% for the trade being possible,
                    ' 20% for dismissing the rumour and 60% for naming the best available
                    ' player.
                    If roll <= 2 Then
                        ' Rolls 1 and 2 answer the trade question with the trade being likely.
                        labExpertComment.Text = "Keith, a couple sources have told me that there is a real possibility of that happening. I was told three or four teams were interested in grabbing this pick."
                    ElseIf roll <= 4 Then
                        ' Rolls 3 and 4 play the rumour down without naming anyone.
                        labExpertComment.Text = "Well I think that except in rare cases any pick is always a trade possibility but I'm not sure this pick is for sale. I think that could be nothing more than some internet rumor."
                    Else
                        ' Rolls 5 to 10 name bestPID(0) as the reason to keep the pick.
                        labExpertComment.Text = "I would be surprised to see it traded. " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " is still available and I think that would be a good pick here rather than trading the pick."
                    End If
                ElseIf iHostQuestion = 8 Then
                    ' Question 8 asks for the best player left, so the single reply names
                    ' bestPID(0) and his college.
                    labExpertComment.Text = "Without a doubt Keith I'm going to say its " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " out of " & PlayerList.Item(bestPID(0)).GetCollege() & ". I don't think they can go wrong picking him."
                ElseIf iHostQuestion = 9 Then
                    ' Question 9 quotes the coach about the need, so the reply uses needName and
                    ' the best player at needPos.
                    labExpertComment.Text = "Coach " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick)).GetCoachID(1)).GetLastName() & " told me he would like to get some help at " & needName & ". If they're going to go that route I think they'll pick " & PlayerList.Item(bestPID(needPos)).GetFirstName() & " " & PlayerList.Item(bestPID(needPos)).GetLastName() & "."
                End If
                ' As with the former player's reply, the expert's answer ends the exchange with
                ' PickStage 4 and a cleared iHostQuestion.
                PickStage = 4
                iCommentTicks = 0
                iHostQuestion = 0
                CommentTimer.Enabled = True
            End If
        ElseIf CurrentMovement = "postpick" Then
            ' Finds the index n at which the drafted player iLastPickPID appears in DP, then compares it
            ' with iOverallPick - 1, the pick number announced in the postpick text. DP must be
            ' indexable up to 1000. If iLastPickPID is not found, pickRating stays empty. Every reply in
            ' the iSpeaker = 2 and iSpeaker = 3 branches is keyed on a rating, so neither analyst label is
            ' rewritten and the previous text stays on screen.
            For n = 1 To 1000
                ' DP is read as a projected order: the entry at index n is the player expected to
                ' go at pick n.
                If iLastPickPID = DP(n) Then
                    ' Example: if iOverallPick is 11, pick 10 was just made, and a player found at
                    ' DP(10) is rated exact.
                    If iOverallPick - 1 = n Then
                        pickRating = "exact"
                    ElseIf iOverallPick - 1 < n Then
                        ' The early side measures n - (iOverallPick - 1). Example: if iOverallPick is 11 (pick 10
                        ' just made) and n is 14, the value is 14 - 10 = 4, rated "early".
                        ' If n is 30, the value is 20, rated "way too early". Anything over 20
                        ' is "crazy early".
                        If n - (iOverallPick - 1) <= 5 Then
                            pickRating = "early"
                        ElseIf n - (iOverallPick - 1) <= 10 Then
                            pickRating = "too early"
                        ElseIf n - (iOverallPick - 1) <= 20 Then
                            pickRating = "way too early"
                        Else
                            pickRating = "crazy early"
                        End If
                    ElseIf iOverallPick - 1 > n Then
                        ' The late side measures iOverallPick - 1 - n. Example: if iOverallPick is 21 (pick 20
                        ' just made) and n is 12, the value is 20 - 12 = 8, rated "pretty
                        ' late". 5 or less is "little late", 11 to 20 is "very late" and over
                        ' 20 is "crazy late".
                        If iOverallPick - 1 - n <= 5 Then
                            pickRating = "little late"
                        ElseIf iOverallPick - 1 - n <= 10 Then
                            pickRating = "pretty late"
                        ElseIf iOverallPick - 1 - n <= 20 Then
                            pickRating = "very late"
                        Else
                            pickRating = "crazy late"
                        End If
                    End If
                    ' Setting n to 1000 makes Next step it to 1001, which ends the search
                    ' after this pass. If iLastPickPID appears more than once, the first index wins.
                    n = 1000
                End If
            Next
            ' The host's post-pick question names the team at intOrder(iOverallPick - 1), the team
            ' that just picked, and iLastPickPID, the player it took.
            If iSpeaker = 1 Then
                roll = CShort(Int(Rnd() * 10) + 1)
                iHostQuestion = roll
                ' Rolls 1 to 10 are cut into five 20% bands of two values each, and they choose
                ' only the host's wording.
                If roll <= 2 Then
                    ' Position goes through ConvertFullPosition and is lowercased so it reads
                    ' mid-sentence. The height comes from GetDisplayHeight.
                    labHostComment.Text = "So " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " goes with " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & ", a " & PlayerList.Item(iLastPickPID).GetDisplayHeight() & " " & LCase(ConvertFullPosition(PlayerList.Item(iLastPickPID).Position)) & " out of " & PlayerList.Item(iLastPickPID).GetCollege() & ". J.P., what do you think about this pick?"
                ElseIf roll <= 4 Then
                    ' Rolls 3 and 4 give the shortest question, naming only the player's last name
                    ' and the team.
                    labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " goes to the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & ". Your thoughts, J.P.?"
                ElseIf roll <= 6 Then
                    ' The pick number is shown as iOverallPick - 1, the pick just made.
                    labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & ", a " & PlayerList.Item(iLastPickPID).GetDisplayHeight() & " " & LCase(ConvertFullPosition(PlayerList.Item(iLastPickPID).Position)) & " goes to " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " at pick number " & (iOverallPick - 1) & ". J.P. are you happy with the selection?"
                ElseIf roll <= 8 Then
                    ' iBestOnBoardPID differs from iLastPickPID when the team passed on the player who led the board
                    ' before the pick. The host's remark about the expert's reaction follows
                    ' from that comparison.
                    If iBestOnBoardPID <> iLastPickPID Then
                        ' Used when the team took someone other than the prospect who led the
                        ' board at the last prepick call.
                        labHostComment.Text = TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " elects to go with " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " out of " & PlayerList.Item(iLastPickPID).GetCollege() & ". You don't look like that's the guy you would have gone with, J.P."
                    Else
                        ' Used when the team took the player who led the board, so iBestOnBoardPID
                        ' equals iLastPickPID.
                        labHostComment.Text = TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " elects to go with " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " out of " & PlayerList.Item(iLastPickPID).GetCollege() & ". You seem really pleased with that choice, J.P."
                    End If
                Else
                    ' Rolls 9 and 10 ask whether the pick was a surprise.
                    labHostComment.Text = TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " takes " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " here at number " & (iOverallPick - 1) & ". J.P. are you surprised at all by that pick?"
                End If
                ' After a pick, the host always puts the question to the expert, so PickStage is
                ' always 3 here. The roll saved in iHostQuestion only chooses the host's wording. It is
                ' overwritten at the end of the expert branch before any reply reads it.
                PickStage = 3
                iCommentTicks = 0
                CommentTimer.Enabled = True
            ElseIf iSpeaker = 2 Then
                ' The former player's replies are keyed first on pickRating and then on
                ' iHostQuestion, which here holds the expert's roll of 1 to 5. Each rating
                ' therefore has five replies.
                If pickRating = "exact" Then
                    ' Exact means the player went at the very pick his DP index projected.
                    If iHostQuestion = 1 Then
                        labExPlayerComment.Text = "I'm going to agree with you there, J.P. Based on what I know about this guy I think this was the right spot for him to go."
                    ElseIf iHostQuestion = 2 Then
                        labExPlayerComment.Text = "I spoke to a couple of my sources about " & PlayerList.Item(iLastPickPID).GetLastName() & " and got some mixed responses on him. This might have been just a little early for him."
                    ElseIf iHostQuestion = 3 Then
                        labExPlayerComment.Text = "I couldn't agree with you more, J.P. Every single person I talked to pegged him right in this area so I think this is a solid pick."
                    ElseIf iHostQuestion = 4 Then
                        labExPlayerComment.Text = "I'm not so sure I do like this pick by " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & ". I know you're the expert up here J.P. but I just don't see it in this kid."
                    ElseIf iHostQuestion = 5 Then
                        labExPlayerComment.Text = "Yeah, from what I've heard he had good workouts, impressed some people and showed off some skills he wasn't thought to have had and he's a smart pick here by " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & "."
                    End If
                ElseIf pickRating = "early" Then
                    ' For an "early" pick, when iHostQuestion is 3 and iCurrentDraftRound is 1, reply 3 is replaced by
                    ' reply 2.
                    If iHostQuestion = 3 And iCurrentDraftRound = 1 Then
                        ' The swap changes iHostQuestion itself, so the chain below reads the new
                        ' value. The change does not outlast this answer, since iHostQuestion is
                        ' cleared to 0 at the end of this branch.
                        iHostQuestion = 2
                    End If
                    ' Early means the player was projected 1 to 5 picks later than where he went.
                    If iHostQuestion = 1 Then
                        labExPlayerComment.Text = "I could see that J.P. but like you said, its not that bad of a pick. Look back at the history of the draft and you'll find far worse guesses than this one."
                    ElseIf iHostQuestion = 2 Then
                        labExPlayerComment.Text = "I disagree. I've watched the film on " & PlayerList.Item(iLastPickPID).GetLastName() & " and I think he's got the talent to play in the league. I like this pick here."
                    ElseIf iHostQuestion = 3 Then
                        labExPlayerComment.Text = "I'm going to have to defer to your expertise here J.P. because I haven't seen enough of this kid to peg him quite as accurately as you can."
                    ElseIf iHostQuestion = 4 Then
                        labExPlayerComment.Text = "Count me in with the group that felt he would not be selected as of yet. I think there are some flaws in his game that are going to be exposed at this level and that there were certainly some better options available."
                    ElseIf iHostQuestion = 5 Then
                        labExPlayerComment.Text = "Generally I think " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetLastName() & " does a pretty solid job up in the front office so if he and the rest of the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " staff felt this was the guy then I'm inclined to agree."
                    End If
                ElseIf pickRating = "too early" Then
                    ' Too early means projected 6 to 10 picks later. Each rating block has the
                    ' same shape: one reply for each iHostQuestion from 1 to 5.
                    If iHostQuestion = 1 Then
                        labExPlayerComment.Text = "I'm with you on this one, J.P. I was at the combine and saw this guy play and this pick is a stretch in my opinion."
                    ElseIf iHostQuestion = 2 Then
                        ' bestPID(0) is taken from the prospects still marked undrafted at this
                        ' call.
                        labExPlayerComment.Text = "I think there were a few other players " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " could have considered at that pick. Maybe a guy like " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " would have been a better pick."
                    ElseIf iHostQuestion = 3 Then
                        labExPlayerComment.Text = "Well I won't go so far as to say " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetLastName() & " should get fired over this pick but I agree, there were better options."
                    ElseIf iHostQuestion = 4 Then
                        labExPlayerComment.Text = "Hold on just a minute J.P. I've watched the tapes and this kid can play. I don't think the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " are too far off on this pick."
                    ElseIf iHostQuestion = 5 Then
                        labExPlayerComment.Text = "True, but the one thing we've come to learn is that there is a lot of guesswork here. Some guys go early and are huge busts, others are barely thought of on draft day and turn out to be good players."
                    End If
                ElseIf pickRating = "way too early" Then
                    ' Way too early means projected 11 to 20 picks later.
                    If iHostQuestion = 1 Then
                        labExPlayerComment.Text = "I have no clue what they were looking at either with this pick. If " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetLastName() & " is going to make that pick maybe he'll sign me too. I wouldn't mind a few million more."
                    ElseIf iHostQuestion = 2 Then
                        labExPlayerComment.Text = "Well don't be so quick to jump to that conclusion, J.P. I had a chance to meet him and his family this afternoon. He's a good kid and I think he'll put in the work needed to make it at this level."
                    ElseIf iHostQuestion = 3 Then
                        ' Reads the head coach of the team that just picked through GetCoachID(1).
                        labExPlayerComment.Text = "That's entirely possible. We make our judgments based on stats, film and the combine but we're not there for individual team workouts. Coach " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GetCoachID(1)).GetLastName() & " is a good coach and if he was pushing for this pick there must be a reason."
                    ElseIf iHostQuestion = 4 Then
                        labExPlayerComment.Text = "I agree. I think the smart pick here would have been " & PlayerList.Item(bestPID(0)).GetFirstName() & " " & PlayerList.Item(bestPID(0)).GetLastName() & " but I guess we'll see how it pans out in a few years."
                    ElseIf iHostQuestion = 5 Then
                        labExPlayerComment.Text = "Don't be so sure, J.P. Remember the guy they took in the first round a couple years back. Now THAT was a bad pick."
                    End If
                ElseIf pickRating = "crazy early" Then
                    ' Crazy early means projected more than 20 picks later. For example, a DP(40)
                    ' player taken at pick 10 is 30 picks early.
                    If iHostQuestion = 1 Then
                        labExPlayerComment.Text = TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " has some very passionate fans and I agree, they're not going to be happy with this pick. I'm sure the local sports talk radio will be buzzing tomorrow with people who think they could have made a better pick."
                    ElseIf iHostQuestion = 2 Then
                        labExPlayerComment.Text = "Well I know I can think of a few worse picks but not many. Is Zeke running this team?"
                    ElseIf iHostQuestion = 3 Then
                        labExPlayerComment.Text = "I'm sure they scouted the players but I don't think they did a very good job of it. They have much higher appreciation of " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " than we do, that's for sure."
                    ElseIf iHostQuestion = 4 Then
                        labExPlayerComment.Text = "There you go again with calling for someone's job. If it were up to you everyone would be fired. Then again, if he keeps making picks like this one he probably will end up fired."
                    ElseIf iHostQuestion = 5 Then
                        labExPlayerComment.Text = "Yeah, the splat you hear is the hope of this pick working out crashing to the floor. " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " fans, don't expect too much out of this guy."
                    End If
                ElseIf pickRating = "little late" Then
                    ' Little late means the player was projected 1 to 5 picks earlier than where
                    ' he went.
                    If iHostQuestion = 1 Then
                        labExPlayerComment.Text = "General Manager " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetLastName() & " is definitely a guy who can pick out the value players in the draft. Looks like he did it again here."
                    ElseIf iHostQuestion = 2 Then
                        labExPlayerComment.Text = "I'm not so sure about that. A number of teams seemed to cool on him in the last week or so. I think that once they worked him out maybe he wasn't living up to the hype."
                    ElseIf iHostQuestion = 3 Then
                        labExPlayerComment.Text = "It's a bit of a surprise to me as well. I really like this pick and I think " & PlayerList.Item(iLastPickPID).GetLastName() & " is going to have a nice career."
                    ElseIf iHostQuestion = 4 Then
                        labExPlayerComment.Text = "Yeah there's no doubt about that. The fans in " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " will be happy about this pick."
                    ElseIf iHostQuestion = 5 Then
                        labExPlayerComment.Text = "I spoke with a few sources who had told me that there was an incident involving him with the police last year. I don't think it was serious but it may have soured some teams on him."
                    End If
                ElseIf pickRating = "pretty late" Then
                    ' Pretty late means projected 6 to 10 picks earlier.
                    If iHostQuestion = 1 Then
                        labExPlayerComment.Text = "I don't think so, in fact I'm going the opposite direction and saying that this guy was picked too soon. He's overrated and I don't think his skills are going to translate well at this level."
                    ElseIf iHostQuestion = 2 Then
                        labExPlayerComment.Text = "That's a good question, J.P. We've seen this before where a kid seems to slip for no reason. Well at least no reason we know of."
                    ElseIf iHostQuestion = 3 Then
                        labExPlayerComment.Text = "There were rumors to that but often times those are drummed up by other teams who wanted him to fall or even by other agents trying to get their clients a higher position in the draft."
                    ElseIf iHostQuestion = 4 Then
                        labExPlayerComment.Text = "I for one don't know why he was still on the board. I think he has the talent to help a team and should have been picked by now."
                    ElseIf iHostQuestion = 5 Then
                        labExPlayerComment.Text = "I'm not so sure about that. Obviously you slated him to go earlier but if he fell from that spot maybe there is something that other teams saw that we don't know about."
                    End If
                ElseIf pickRating = "very late" Then
                    ' Very late means projected 11 to 20 picks earlier.
                    If iHostQuestion = 1 Then
                        labExPlayerComment.Text = "Yeah sometimes you wonder if teams are paying that much attention to the draft board. Congrats to " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetLastName() & " on making this steal of a pick."
                    ElseIf iHostQuestion = 2 Then
                        labExPlayerComment.Text = "I won't go as far as to say he'll be the steal of the draft but I think he's an underrated player and that the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " are going to be really happy once they see what they got."
                    ElseIf iHostQuestion = 3 Then
                        labExPlayerComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & "  " & PlayerList.Item(iLastPickPID).GetLastName() & " has always had some injury problems and there was that incident at that nightclub earlier this month. I think he's a high risk pick but the potential for a high reward as well."
                    ElseIf iHostQuestion = 4 Then
                        labExPlayerComment.Text = NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetLastName() & " is one of the best GMs in the business. He's an expert when it comes to finding diamonds in the rough and I think he has a gem here."
                    ElseIf iHostQuestion = 5 Then
                        labExPlayerComment.Text = "Well being a former player I realize how different the game is at this level. This kid may have been a standout before but that doesn't mean he's going to enjoy the same level of success now."
                    End If
                ElseIf pickRating = "crazy late" Then
                    ' Crazy late means projected more than 20 picks earlier. For example, a DP(5)
                    ' player taken at pick 30 is 25 picks late.
                    If iHostQuestion = 1 Then
                        labExPlayerComment.Text = "I think it's a numbers game. Teams are looking to fill certain needs and often times a player falls a few spots because he plays a position that teams already have players at."
                    ElseIf iHostQuestion = 2 Then
                        labExPlayerComment.Text = "I checked those rumors with my sources and none of them gave and credibility to them so I don't think teams would pass on him simply for that reason alone. " & PlayerList.Item(iLastPickPID).GetFirstName() & " might just not be ready for this level and wasn't worth a higher pick."
                    ElseIf iHostQuestion = 3 Then
                        labExPlayerComment.Text = "Don't forget overrated by expert analysts, J.P. I think this is just a case of the hype being far greater than the performance. I did not hear many impressive things about his workouts."
                    ElseIf iHostQuestion = 4 Then
                        labExPlayerComment.Text = "J.P. I think " & PlayerList.Item(iLastPickPID).GetLastName() & " is just one of those guys that nobody can really get a feel for yet. We'll have to watch and see how he pans out."
                    ElseIf iHostQuestion = 5 Then
                        labExPlayerComment.Text = "You never know what the reason is for a player falling in the draft. All I know is that " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " is relieved to finally hear his name called."
                    End If
                End If
                ' The former player's reply is the last word on the pick: PickStage 4 and a
                ' cleared iHostQuestion end the exchange.
                PickStage = 4
                iCommentTicks = 0
                iHostQuestion = 0
                CommentTimer.Enabled = True
            ElseIf iSpeaker = 3 Then
                ' The expert's post-pick roll runs 1 to 5, one value for each reply in every
                ' rating, each with a 20% chance.
                roll = CShort(Int(Rnd() * 5) + 1)
                ' Even when pickRating is empty and no chain matches, PickStage 2 and this roll
                ' are still stored below, so the former player's turn still follows.
                If pickRating = "exact" Then
                    ' Example: pick 10 made, with iOverallPick at 11 and the player found at
                    ' DP(10), lands here.
                    If roll = 1 Then
                        labExpertComment.Text = "Well I can't say I'm the least bit surprised by this pick. This is just about exactly where I felt " & PlayerList.Item(iLastPickPID).GetLastName() & " would be taken."
                    ElseIf roll = 2 Then
                        labExpertComment.Text = "I'll tell you what. The " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " are really on the ball here. This is exactly who I would have picked in this situation."
                    ElseIf roll = 3 Then
                        labExpertComment.Text = "Now this...this is a good pick. I had " & PlayerList.Item(iLastPickPID).GetLastName() & " pegged exactly at this spot in my mock draft and I'm rarely ever wrong."
                    ElseIf roll = 4 Then
                        labExpertComment.Text = "You have to like this pick by the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " here. If I was picking, he's the guy I would have taken with this pick. No doubt about it."
                    ElseIf roll = 5 Then
                        ' The last reply of each rating is tested with roll = 5 rather than Else.
                        ' Because roll is limited to 1 to 5, one of the five always matches.
                        labExpertComment.Text = "Obviously " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetLastName() & " knows what he's doing. This is exactly where I felt he should go."
                    End If
                ElseIf pickRating = "early" Then
                    ' Example: the player at DP(14) taken at pick 10 is 4 picks early.
                    If roll = 1 Then
                        labExpertComment.Text = "Well, if it was me personally, I think I would have taken one of the couple other better players on the board but this isn't that bad of a pick or anything."
                    ElseIf roll = 2 Then
                        labExpertComment.Text = "In this league, it's so hard to tell with these kids nowadays. In my opinion, there were a few players better than " & PlayerList.Item(iLastPickPID).GetLastName() & " left but who knows."
                    ElseIf roll = 3 Then
                        labExpertComment.Text = "Hmm, not sure if I agree with that pick. I think the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " may have jumped the gun a little in selecting him with this pick."
                    ElseIf roll = 4 Then
                        labExpertComment.Text = "Hey, I have to tell you, there have been worse picks in draft history. I thought " & PlayerList.Item(iLastPickPID).GetLastName() & " would go a little later but hey, so be it."
                    ElseIf roll = 5 Then
                        labExpertComment.Text = "Scouting these players is far from an exact science. Frankly, I think it's a bit early for " & PlayerList.Item(iLastPickPID).GetLastName() & " but I guess the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " felt otherwise."
                    End If
                ElseIf pickRating = "too early" Then
                    ' Example: DP(18) taken at pick 10 is 8 picks early, which is too early.
                    If roll = 1 Then
                        labExpertComment.Text = "Whoa! Easy there fellas. I obviously don't see what the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " see in this guy. Maybe they need to get their eyes examined."
                    ElseIf roll = 2 Then
                        labExpertComment.Text = "Yikes! I can't say I'm a fan of this pick. Nothing against " & PlayerList.Item(iLastPickPID).GetLastName() & " personally but I think there were far better options left."
                    ElseIf roll = 3 Then
                        labExpertComment.Text = "It's picks like these that make fans scratch their heads and call for the general manager to be fired. In my opinion, way too early for this guy to go in this draft."
                    ElseIf roll = 4 Then
                        labExpertComment.Text = "I'm usually a fan of " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetLastName() & " but in this case, I can't say I agree with him at all."
                    ElseIf roll = 5 Then
                        labExpertComment.Text = "To me, this is a wasted pick. Sure, this kid might turn into a decent ball player but I think there are better prospects out there."
                    End If
                ElseIf pickRating = "way too early" Then
                    ' Example: DP(25) taken at pick 10 is 15 picks early, which is way too early.
                    If roll = 1 Then
                        labExpertComment.Text = "My goodness, what on earth is " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetLastName() & " thinking? Did they even scout this guy? Terrible pick."
                    ElseIf roll = 2 Then
                        labExpertComment.Text = "Wow! The " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " should have just donated the pick to charity if they were going to waste it like that. Waaaay too soon for him to be picked."
                    ElseIf roll = 3 Then
                        labExpertComment.Text = "You know...there are good picks, bad picks...and THIS pick. I know Coach " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GetCoachID(1)).GetLastName() & " had him in for a workout but he must have shown something in that workout nobody else saw."
                    ElseIf roll = 4 Then
                        labExpertComment.Text = "Now this pick just doesn't make sense to me. Why take " & PlayerList.Item(iLastPickPID).GetLastName() & " now when he surely would have been a player they could have gotten later on?"
                    ElseIf roll = 5 Then
                        labExpertComment.Text = "I'm shocked by this pick. You would think that at this level SOMEBODY in the organization would know how to scout a good player from a bad player."
                    End If
                ElseIf pickRating = "crazy early" Then
                    ' Over 20 picks early gets the harshest lines. For example, DP(35) taken at
                    ' pick 10 is 25 picks early.
                    If roll = 1 Then
                        labExpertComment.Text = "Don't adjust your set folks. The boos you hear aren't coming from the arena. You're hearing what the people of " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " think about it."
                    ElseIf roll = 2 Then
                        labExpertComment.Text = "In all my years of covering this event, I don't think I've seen a pick as bad as this one. I think the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " just pulled his name out of a hat and picked him."
                    ElseIf roll = 3 Then
                        labExpertComment.Text = "Next time, maybe " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetLastName() & " will actually scout the players before picking them."
                    ElseIf roll = 4 Then
                        labExpertComment.Text = "Who called this pick in? It's not April 1st so I'm guessing they aren't joking. Someone should lose their job over this one. Simply horrible pick."
                    ElseIf roll = 5 Then
                        labExpertComment.Text = "Alright, now I've heard about taking a flyer on a player...but taking " & PlayerList.Item(iLastPickPID).GetLastName() & " now is like a leap off the Empire State Building."
                    End If
                ElseIf pickRating = "little late" Then
                    ' Example: DP(17) taken at pick 20 is 3 picks late.
                    If roll = 1 Then
                        labExpertComment.Text = "I like what the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " did with this pick. Personally, I thought this kid could have gone earlier so this is a nice pickup here."
                    ElseIf roll = 2 Then
                        labExpertComment.Text = "In my book, " & PlayerList.Item(iLastPickPID).GetLastName() & " should have been off the board by now. I wouldn't call him a steal at this pick but still, a great choice."
                    ElseIf roll = 3 Then
                        labExpertComment.Text = "I have to admit that I'm surprised " & PlayerList.Item(iLastPickPID).GetLastName() & " was still available. I was wondering how long it would take before some team grabbed him."
                    ElseIf roll = 4 Then
                        labExpertComment.Text = "I think " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GMID).GetLastName() & " is going to be very happy with being able to get this player at this pick."
                    ElseIf roll = 5 Then
                        labExpertComment.Text = "Any time a player slips below where he was expected to go you have to wonder if the teams know something everyone else doesn't."
                    End If
                ElseIf pickRating = "pretty late" Then
                    ' Example: DP(12) taken at pick 20 is 8 picks late, which is pretty late.
                    If roll = 1 Then
                        labExpertComment.Text = "Hey, hey. Look what the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " found here. This guy slipped a bit - at least I think he did."
                    ElseIf roll = 2 Then
                        labExpertComment.Text = "I was starting to wonder if " & PlayerList.Item(iLastPickPID).GetLastName() & " was ever going to be picked. Why was he still on the board at this point?"
                    ElseIf roll = 3 Then
                        labExpertComment.Text = "Let me tell you, I had this kid much higher on my draft board. Maybe he had some bad workouts and scared off some potential suitors."
                    ElseIf roll = 4 Then
                        labExpertComment.Text = "Some people would consider " & PlayerList.Item(iLastPickPID).GetLastName() & " a risk at this pick. Personally, I think at this point in the draft he's a great choice."
                    ElseIf roll = 5 Then
                        labExpertComment.Text = "I applaud the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " for making this pick. Some teams were shying away from this kid but at this pick, you've got nothing to lose on him."
                    End If
                ElseIf pickRating = "very late" Then
                    ' Example: DP(5) taken at pick 20 is 15 picks late, which is very late.
                    If roll = 1 Then
                        ' NumTeams - 1 counts every team except the one that just picked.
                        labExpertComment.Text = "Tell me, what are these other " & (League.NumTeams - 1) & " teams thinking allowing this guy to still be on the board at this pick?"
                    ElseIf roll = 2 Then
                        labExpertComment.Text = "Hey, I love this pick. " & PlayerList.Item(iLastPickPID).GetLastName() & " should have gone well before now. In my opinion, this could be the steal of the draft."
                    ElseIf roll = 3 Then
                        labExpertComment.Text = "Either alot of teams know something about this kid that we don't or everyone else did a lousy job scouting him. I was sure he would be taken by now."
                    ElseIf roll = 4 Then
                        labExpertComment.Text = "Quick, somebody call the cops. The " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " just got a major steal by grabbing " & PlayerList.Item(iLastPickPID).GetLastName() & " at this pick."
                    ElseIf roll = 5 Then
                        labExpertComment.Text = "I know a thing or two about basketball and I know that this kid should have been taken well before this pick. How did everyone let him slip this far?"
                    End If
                ElseIf pickRating = "crazy late" Then
                    ' More than 20 picks late. For example, DP(3) taken at pick 30 is 27 picks
                    ' late.
                    If roll = 1 Then
                        labExpertComment.Text = "All I know is someone is very wrong here. This kid should have been taken ages ago so tell me, why was he still on the board at this point in the draft?"
                    ElseIf roll = 2 Then
                        labExpertComment.Text = "There were some rumors floating around about " & PlayerList.Item(iLastPickPID).GetLastName() & " prior to the draft and that's the only explanation I can see for him dropping this far."
                    ElseIf roll = 3 Then
                        labExpertComment.Text = "When a player drops this far from his projected pick then something is wrong. Could it be injuries? Bad workouts? Legal troubles? Or maybe it's just that teams need to scout better."
                    ElseIf roll = 4 Then
                        labExpertComment.Text = "Well, I'm shocked. I think he should have gone long ago. Either I got some bad information on this kid or the rest of the league did."
                    ElseIf roll = 5 Then
                        labExpertComment.Text = "In my book, this is the steal of the draft. Of course there could be circumstances I don't know about that made him slip this far."
                    End If
                End If
                ' PickStage 2 hands the turn to the former player, whose replies for the same
                ' rating are picked by the roll saved just below.
                PickStage = 2
                iCommentTicks = 0
                ' After the expert speaks, iHostQuestion is overwritten with the expert's own roll of 1
                ' to 5 and PickStage is set to 2. The former player's reply in the iSpeaker = 2 branch
                ' above is therefore chosen by the expert's roll, not the host's. Within each
                ' pick rating, the five expert lines and the five former-player lines are
                ' paired by this number, so reordering one list without the other breaks the
                ' pairing.
                iHostQuestion = roll
                CommentTimer.Enabled = True
            End If
        ElseIf CurrentMovement = "secondpost" Then
            If iSpeaker = 1 Then
                ' asked must start False. Do Until tests before the first pass, so a True value
                ' would skip the draw entirely.
                asked = False
                ' The question goes to the expert on 1 to 5 and to the former player on 6 to
                ' 10, each half the time. The name placed in analyst always matches the PickStage
                ' value set beside it, so the question and the answering label agree.
                roll = CShort(Int(Rnd() * 10) + 1)
                ' Rolls 1 to 5 route the answer to the expert, and rolls 6 to 10 to the former
                ' player.
                If roll <= 5 Then
                    PickStage = 3
                    ' The analyst's short name is stored once here and appended to whichever
                    ' question the loop settles on.
                    analyst = "J.P."
                Else
                    PickStage = 2
                    analyst = "Chris"
                End If
                ' Keeps redrawing until a question's condition holds for this player. Rolls 21
                ' to 23 always qualify, so each pass has at least a 3 in 25 chance of ending
                ' the loop. Rolls 24 and 25 repeat the tests of 1 and 11, which makes the
                ' points questions twice as likely as the others. The wording is also redrawn
                ' on every pass.
                Do Until asked
                    ' The question number and one of three wordings are both drawn fresh on every
                    ' pass.
                    roll = CShort(Int(Rnd() * 25) + 1)
                    phrasing = CShort(Int(Rnd() * 3) + 1)
                    ' iHostQuestion is written on every pass, so when the loop ends it holds the
                    ' accepted question, which the answering branch reads.
                    iHostQuestion = roll
                    If roll = 1 Or roll = 24 Then
                        ' The high-points test (PPG 10 or more) and the low-points test at
                        ' roll 11 (under 10) are complements. One of the two points questions
                        ' can always be asked.
                        If CurrentStatsList.Item(iLastPickPID).PPG >= 10 Then
                            asked = True
                            ' phrasing 1, 2 and 3 each have a one-third chance. All three share
                            ' the same stat test, so only the text differs.
                            If phrasing = 1 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " put up " & Format(CurrentStatsList.Item(iLastPickPID).PPG, "0.0") & " points per game last season. What kind of offensive impact will he have in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "Last season " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " averaged " & Format(CurrentStatsList.Item(iLastPickPID).PPG, "0.0") & " points per game for " & PlayerList.Item(iLastPickPID).GetCollege() & ". Will he find a role as an offensive impact player in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " scored " & Format(CurrentStatsList.Item(iLastPickPID).PPG, "0.0") & " points per game last season for " & PlayerList.Item(iLastPickPID).GetCollege() & " so he has some offensive capabilities. How will those translate to this level, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 2 Then
                        ' Eight or more assists qualify. The low-assist question 12 applies only
                        ' to position 1 below 5, so an APG from 5 up to 8 qualifies for neither.
                        If CurrentStatsList.Item(iLastPickPID).APG >= 8 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " dished out " & Format(CurrentStatsList.Item(iLastPickPID).APG, "0.0") & " assists per game last season. Will he be as big of a playmaker in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "Last season " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " averaged " & Format(CurrentStatsList.Item(iLastPickPID).APG, "0.0") & " assists per game for " & PlayerList.Item(iLastPickPID).GetCollege() & ". What kind of floor general is he going to be in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " dropped " & Format(CurrentStatsList.Item(iLastPickPID).APG, "0.0") & " assists per game last season for " & PlayerList.Item(iLastPickPID).GetCollege() & " so he obviously can distribute the ball. Will that get him some playing time at this level, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 3 Then
                        ' Ten or more rebounds qualify. The low-rebound question 13 needs position
                        ' 4 or 5 and fewer than 8, so 8 up to 10 qualifies for neither.
                        If CurrentStatsList.Item(iLastPickPID).RPG >= 10 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " averaged " & Format(CurrentStatsList.Item(iLastPickPID).RPG, "0.0") & " rebounds per game last season. He's going to get to the glass, isn't he, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "Last season " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " pulled down " & Format(CurrentStatsList.Item(iLastPickPID).RPG, "0.0") & " boards a night for " & PlayerList.Item(iLastPickPID).GetCollege() & ". How's he going to do against the bigger and stronger players in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " grabbed " & Format(CurrentStatsList.Item(iLastPickPID).RPG, "0.0") & " rebounds per game last season for " & PlayerList.Item(iLastPickPID).GetCollege() & " so we know he can hit the boards. Can we expect similar results from him in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 4 Then
                        ' Two or more blocks qualify. The low-block question 14 needs position 5
                        ' and fewer than 1.
                        If CurrentStatsList.Item(iLastPickPID).BPG >= 2 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " averaged " & Format(CurrentStatsList.Item(iLastPickPID).BPG, "0.0") & " rejections per game last season. Do you think " & League.GetSaveName(1) & " players will be careful of going to the hoop on him, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "Last season " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " swatted " & Format(CurrentStatsList.Item(iLastPickPID).BPG, "0.0") & " shots per game for " & PlayerList.Item(iLastPickPID).GetCollege() & ". Is he going to be a dominant inside force in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " put up " & Format(CurrentStatsList.Item(iLastPickPID).BPG, "0.0") & " blocks per game last season for " & PlayerList.Item(iLastPickPID).GetCollege() & " and he has outstanding leaping ability. Will that allow him for be a force to be reckoned with inside defensively, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 5 Then
                        ' Two or more steals qualify. Question 15 needs under 1 steal and under 1
                        ' block together.
                        If CurrentStatsList.Item(iLastPickPID).SPG >= 2 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " had " & Format(CurrentStatsList.Item(iLastPickPID).SPG, "0.0") & " steals per game last season. This guy can play some D can't he, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "Last season " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " stole the ball " & Format(CurrentStatsList.Item(iLastPickPID).SPG, "0.0") & " times per game for " & PlayerList.Item(iLastPickPID).GetCollege() & ". Is he going to be a defensive stud in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " averaged " & Format(CurrentStatsList.Item(iLastPickPID).SPG, "0.0") & " steals per game last season for " & PlayerList.Item(iLastPickPID).GetCollege() & " so we know he's a hard working and smart defender. How will those skills on the defensive end translate to this level, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 6 And PlayerList.Item(iLastPickPID).Position <= 2 Then
                        ' Fewer than 2 turnovers qualify. The high-turnover question 16 needs 3.5
                        ' or more, so 2 up to 3.5 qualifies for neither.
                        If CurrentStatsList.Item(iLastPickPID).TOPG < 2 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " only had " & Format(CurrentStatsList.Item(iLastPickPID).TOPG, "0.0") & " turnovers per game last season. That's got to be something that impressed the " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " coaching staff right, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "Last season " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " averaged only " & Format(CurrentStatsList.Item(iLastPickPID).TOPG, "0.0") & " turnovers per game for " & PlayerList.Item(iLastPickPID).GetCollege() & ". Teams love guards who can handle the ball, isn't that right, " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " only turned the ball over " & Format(CurrentStatsList.Item(iLastPickPID).TOPG, "0.0") & " times per game last season for " & PlayerList.Item(iLastPickPID).GetCollege() & ". He was obviously very good at taking care of the basketball. Will he be just as comfortable at this level, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 7 Then
                        ' Trait questions use 60 or more for the favourable version and 40 or less
                        ' for the unfavourable one, so a rating from 41 to 59 qualifies for
                        ' neither. Example: WorkEthic 70 passes here, and the answer then comes
                        ' from the 60 tier, not the 80 tier.
                        If PlayerList.Item(iLastPickPID).WorkEthic >= 60 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = "Well you saw the stats on " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & ". The question is does he have the work ethic to become a player in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & "'s coach spoke very highly about his work habits. What is your opinion on them from watching his workouts, " & analyst & "?"
                            Else
                                labHostComment.Text = "By all accounts, " & PlayerList.Item(iLastPickPID).GetLastName() & " is an extremely hard worker and very dedicated to the game. How do you feel about him, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 8 Then
                        ' Personality uses the same 60 cut as work ethic. Phrasing 1 is word for
                        ' word phrasing 1 of the low question 18.
                        If PlayerList.Item(iLastPickPID).Personality >= 60 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = "Let's talk about " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " off of the court. Is he the kind of guy that " & League.GetSaveName(1) & " teams want in their locker room, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & "'s coach mentioned in a recent interview about what a great kid he is. These are the types of players organizations love to have right, " & analyst & "?"
                            Else
                                labHostComment.Text = "I know you both had a chance to sit down and meet with " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " as did I and boy was I impressed with just the type of person he is. What did you think of him, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 9 Then
                        ' Durability of 60 or more qualifies. Phrasing 1 matches phrasing 1 of the
                        ' low question 19.
                        If PlayerList.Item(iLastPickPID).Durability >= 60 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = "One thing that hasn't been mentioned much is " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & "'s injury history. Is he going to be able to withstand the long " & League.GetSaveName(1) & " season, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " seems to have rarely been injured in his career so far. He must be a very durable player right, " & analyst & "?"
                            Else
                                labHostComment.Text = "I had the opportunity to see some of " & PlayerList.Item(iLastPickPID).GetFirstName() & "'s games and I'm shocked with the bumps he takes that he doesn't end up injured more often. Do you think " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " is going to be concerned about that, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 10 Then
                        ' Consistency of 60 or more qualifies. Phrasing 1 matches phrasing 1 of
                        ' question 20.
                        If PlayerList.Item(iLastPickPID).Consistency >= 60 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = "Now obviously " & PlayerList.Item(iLastPickPID).GetLastName() & " is used to a shorter season. Is he going to have difficulty maintaining his game in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " was nicknamed Mr. Consistent by his coaches. He's going to bring his game every night isn't he, " & analyst & "?"
                            Else
                                labHostComment.Text = "I read that " & PlayerList.Item(iLastPickPID).GetFirstName() & "'s coach said he was one of the most consistent players he's ever coached. " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " has to be looking forward to getting a player they can have expectations of right, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 11 Or roll = 25 Then
                        ' Because roll 25 repeats this test, the low-points question is tried on 2
                        ' of the 25 rolls.
                        If CurrentStatsList.Item(iLastPickPID).PPG < 10 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " only put up " & Format(CurrentStatsList.Item(iLastPickPID).PPG, "0.0") & " points per game last season. Will he be any kind of offensive threat in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "Last season " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " averaged " & Format(CurrentStatsList.Item(iLastPickPID).PPG, "0.0") & " points per game for " & PlayerList.Item(iLastPickPID).GetCollege() & ". Do you think he'll find any more success offensively in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " scored " & Format(CurrentStatsList.Item(iLastPickPID).PPG, "0.0") & " points per game last season for " & PlayerList.Item(iLastPickPID).GetCollege() & ". Let's just say he wasn't their main offensive option. Is he going to be productive at this level, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 12 And PlayerList.Item(iLastPickPID).Position = 1 Then
                        If CurrentStatsList.Item(iLastPickPID).APG < 5 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " only dished out " & Format(CurrentStatsList.Item(iLastPickPID).APG, "0.0") & " assists per game last season. Can we expect him to become more of a playmaker in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "Last season " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " averaged " & Format(CurrentStatsList.Item(iLastPickPID).APG, "0.0") & " assists per game for " & PlayerList.Item(iLastPickPID).GetCollege() & ". Not exactly the kind of assist numbers teams like to see right " & League.GetSaveName(1) & ", " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " only averaged " & Format(CurrentStatsList.Item(iLastPickPID).APG, "0.0") & " assists per game last season for " & PlayerList.Item(iLastPickPID).GetCollege() & " Is this guy going to be able to effectively run an offense, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 13 And PlayerList.Item(iLastPickPID).Position >= 4 Then
                        If CurrentStatsList.Item(iLastPickPID).RPG < 8 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " averaged " & Format(CurrentStatsList.Item(iLastPickPID).RPG, "0.0") & " rebounds per game last season. Not a very high number for a big man, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "Last season " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " only pulled down " & Format(CurrentStatsList.Item(iLastPickPID).RPG, "0.0") & " boards a night for " & PlayerList.Item(iLastPickPID).GetCollege() & ". Will he be even less effective on the glass in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " grabbed only " & Format(CurrentStatsList.Item(iLastPickPID).RPG, "0.0") & " rebounds per game last season for " & PlayerList.Item(iLastPickPID).GetCollege() & ". He's going to struggle on the glass in the " & League.GetSaveName(1) & " isn't he, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 14 And PlayerList.Item(iLastPickPID).Position = 5 Then
                        If CurrentStatsList.Item(iLastPickPID).BPG < 1 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " averaged less than a block per game last season. I don't think " & League.GetSaveName(1) & " players are going to be intimidated by him in the lane, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "Last season " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " didn't even muster a block per game for " & PlayerList.Item(iLastPickPID).GetCollege() & ". Not exactly someone we expect to be a dominant inside presence in the " & League.GetSaveName(1) & " at least on the defensive end right, " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " blocked fewer than a shot per game last season for " & PlayerList.Item(iLastPickPID).GetCollege() & ". He's not much of a leaper, " & analyst & ". Can he play the five spot at this level?"
                            End If
                        End If
                    ElseIf roll = 15 Then
                        ' Both averages must be under 1, so a player with 0.8 steals and 1.2
                        ' blocks does not qualify.
                        If CurrentStatsList.Item(iLastPickPID).SPG < 1 And CurrentStatsList.Item(iLastPickPID).BPG < 1 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = "Just looking at " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & "'s stats you would assume this guy doesn't play much defense. Is that an accurate assessment, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "Last season " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " put up fewer than a block and a steal per game for " & PlayerList.Item(iLastPickPID).GetCollege() & ". Will he be able to guard anyone in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " did not put up impressive defensive statistical numbers for " & PlayerList.Item(iLastPickPID).GetCollege() & " last season. Just how suspect is his defense, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 16 Then
                        ' 3.5 or more turnovers qualify at any position, unlike the low-turnover
                        ' question 6.
                        If CurrentStatsList.Item(iLastPickPID).TOPG >= 3.5 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " had " & Format(CurrentStatsList.Item(iLastPickPID).TOPG, "0.0") & " turnovers per game last season. Is the " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " coaching staff not worried that this guy seems to be a turnover machine, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "Last season " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " averaged " & Format(CurrentStatsList.Item(iLastPickPID).TOPG, "0.0") & " turnovers per game for " & PlayerList.Item(iLastPickPID).GetCollege() & ". Sounds like he could be even more turnover prone at this level, " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetLastName() & " turned the ball over " & Format(CurrentStatsList.Item(iLastPickPID).TOPG, "0.0") & " times per game last season for " & PlayerList.Item(iLastPickPID).GetCollege() & ". How is he going to react to defense at this level, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 17 Then
                        ' 40 or less qualifies for the unfavourable version of question 7.
                        If PlayerList.Item(iLastPickPID).WorkEthic <= 40 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = "One of the most prevalent knocks on " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " has been his questionable work habits. What do you think about him, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                ' This wording repeats phrasing 1 of the favourable work-ethic
                                ' question. The answer still comes from the WorkEthic tiers.
                                labHostComment.Text = "Well you saw the stats on " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & ". The question is does he have the work ethic to become a player in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            Else
                                labHostComment.Text = "One thing we haven't heard much about in regards to " & PlayerList.Item(iLastPickPID).GetLastName() & " is his work ethic. What do you know about him, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 18 Then
                        ' Personality of 40 or less qualifies.
                        If PlayerList.Item(iLastPickPID).Personality <= 40 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = "Let's talk about " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " off of the court. Is he the kind of guy that " & League.GetSaveName(1) & " teams want in their locker room, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = "There were some discipline issues that " & PlayerList.Item(iLastPickPID).GetFirstName() & " faced while playing for " & PlayerList.Item(iLastPickPID).GetCollege() & ". Is this guy going to be trouble in the " & TeamList.Item(intOrder(iOverallPick - 1)).GetTeamName() & " locker room, " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " wasn't exactly viewed as a great teammate. Do you think that's the case or has he gotten a bad rap, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 19 Then
                        ' Durability of 40 or less qualifies.
                        If PlayerList.Item(iLastPickPID).Durability <= 40 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = "One thing that hasn't been mentioned much is " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & "'s injury history. Is he going to be able to withstand the long " & League.GetSaveName(1) & " season, " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " seems to have some difficulty staying healthy. Is that a legitimate concern, " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & "'s got a reputation for being injured often. Do you think " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " is going to be concerned about that, " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 20 Then
                        ' Consistency of 40 or less qualifies.
                        If PlayerList.Item(iLastPickPID).Consistency <= 40 Then
                            asked = True
                            If phrasing = 1 Then
                                labHostComment.Text = "Now obviously " & PlayerList.Item(iLastPickPID).GetLastName() & " is used to a shorter season. Is he going to have difficulty maintaining his game in the " & League.GetSaveName(1) & ", " & analyst & "?"
                            ElseIf phrasing = 2 Then
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & "'s game by game stats look like a roller coaster. It seems like you never know what you might get from him, " & analyst & "?"
                            Else
                                labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & "'s coach had to be frustrated not knowing which " & PlayerList.Item(iLastPickPID).GetFirstName() & " was going to show up that night. Should this be a concern for " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & ", " & analyst & "?"
                            End If
                        End If
                    ElseIf roll = 21 Then
                        ' Rolls 21 to 23 have no test and end the loop on any pass that draws
                        ' them.
                        asked = True
                        labHostComment.Text = "What kind of offensive player is " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & ", " & analyst & "?"
                    ElseIf roll = 22 Then
                        asked = True
                        labHostComment.Text = "One thing that many times does not show up in the box scores is a player's ability to play solid defense. How does " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " fare in that department, " & analyst & "?"
                    ElseIf roll = 23 Then
                        asked = True
                        labHostComment.Text = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " seems to be one of those guys that just doesn't stand out. Is there anything particularly noteworthy about him, " & analyst & "?"
                    End If
                Loop
                ' The timer starts only after the loop has settled, so one host question is shown
                ' per call.
                iCommentTicks = 0
                CommentTimer.Enabled = True
            ElseIf iSpeaker <= 3 Then
                ' Int(Rnd() * 20) is 0 to 19, so roll runs from -10 to 9. Added to a scouting
                ' rating, it can move the answer into a neighbouring tier. Example: with
                ' GetScoring(2) at 85, a roll of +5 gives 90, the top tier, while -10 gives
                ' 75, the second tier. The trait answers (work ethic, personality, durability,
                ' consistency) and the offensive-style answer use no roll.
                roll = CShort(Int(Rnd() * 20) - 10)
                ' Question numbers n and n + 10 are the high and low versions of one topic,
                ' and 24 and 25 repeat 1 and 11. Both versions share one answer list. The
                ' answer is chosen from the rating alone, independent of the stat that
                ' prompted the question.
                If iHostQuestion = 1 Or iHostQuestion = 24 Or iHostQuestion = 11 Or iHostQuestion = 25 Then
                    ' Example: GetScoring(2) of 72 with a roll of -5 gives 67, below 70, so the
                    ' average-scorer line is used.
                    If PlayerList.Item(iLastPickPID).GetScoring(2) + roll >= 90 Then
                        comment = "I think that " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " is going to have no problem being one of the top scoring threats in the league at some point."
                    ElseIf PlayerList.Item(iLastPickPID).GetScoring(2) + roll >= 70 Then
                        comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " has all the tools necessary to one day be a potent offensive threat in the league."
                    ElseIf PlayerList.Item(iLastPickPID).GetScoring(2) + roll >= 50 Then
                        comment = "Well looking at how he played last season I think that " & PlayerList.Item(iLastPickPID).GetLastName() & " will be an average offensive threat. He doesn't possess a great ability to create his own shot and may be just a step slow."
                    Else
                        comment = "If " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " selected " & PlayerList.Item(iLastPickPID).GetLastName() & " in the hopes that he'll be putting up a lot of points they're going to be dissapointed. He just doesn't have the skills to be a scorer."
                    End If
                ElseIf iHostQuestion = 2 Or iHostQuestion = 12 Then
                    ' Passing answers use the same 90, 70 and 50 cuts with the same roll. Example:
                    ' GetPassing(2) of 48 with a roll of +2 reaches 50, the average tier.
                    If PlayerList.Item(iLastPickPID).GetPassing(2) + roll >= 90 Then
                        comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " has the ability to become one of the premiere playmakers in this league. Did you watch the highlights and see this kid pass? Wow."
                    ElseIf PlayerList.Item(iLastPickPID).GetPassing(2) + roll >= 70 Then
                        comment = PlayerList.Item(iLastPickPID).GetLastName() & " isn't going to make spectacular plays but he does a good job moving the offense along and should be an asset on the court."
                    ElseIf PlayerList.Item(iLastPickPID).GetPassing(2) + roll >= 50 Then
                        comment = "In my opinion, " & PlayerList.Item(iLastPickPID).GetLastName() & " is pretty average in this area. He's not going to hurt you probably but he also won't make enough plays where coaches want him on the floor simply for his passing ability."
                    Else
                        comment = "If " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " selected " & PlayerList.Item(iLastPickPID).GetLastName() & " in the hopes that he'll be setting up his teammates they're going to be dissapointed. He just doesn't have the vision to be a playmaker."
                    End If
                ElseIf iHostQuestion = 3 Or iHostQuestion = 13 Then
                    ' The rebounding questions 3 and 13 are answered from GetDReb(2) alone.
                    If PlayerList.Item(iLastPickPID).GetDReb(2) + roll >= 90 Then
                        comment = "I'll say this much for " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & ". The kid is a beast on the boards. There aren't many players that have the knack for rebounding that he does."
                    ElseIf PlayerList.Item(iLastPickPID).GetDReb(2) + roll >= 70 Then
                        comment = PlayerList.Item(iLastPickPID).GetLastName() & " is going to be a pretty decent rebounder. He's not going to be known as a rebounding machine but he should do a solid job. He seems to have a nose for the ball as we say."
                    ElseIf PlayerList.Item(iLastPickPID).GetDReb(2) + roll >= 50 Then
                        comment = "I think that " & PlayerList.Item(iLastPickPID).GetLastName() & " is going to have some struggles in this area. " & League.GetSaveName(1) & " players are bigger, faster and stronger and he's really going to have to work on his technique to compete with them."
                    Else
                        comment = "There may be some things that " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " does well but rebounding certainly isn't one of them."
                    End If
                ElseIf iHostQuestion = 4 Or iHostQuestion = 14 Then
                    ' Blocking answers read GetBlock(2) with the same cuts.
                    If PlayerList.Item(iLastPickPID).GetBlock(2) + roll >= 90 Then
                        comment = "My advice to players looking to drive the lane on " & PlayerList.Item(iLastPickPID).GetLastName() & "..don't do it. The fans in the first ten rows better pay attention for balls this guy will be swatting left and right."
                    ElseIf PlayerList.Item(iLastPickPID).GetBlock(2) + roll >= 70 Then
                        comment = "Shot blocking isn't an easy skill to master but " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " seems to have a decent handle on it. He's not an outstanding shot blocker today but he has the potential to be an intimidating presence."
                    ElseIf PlayerList.Item(iLastPickPID).GetBlock(2) + roll >= 50 Then
                        comment = PlayerList.Item(iLastPickPID).GetLastName() & " isn't really much of a shot blocker. Don't get me wrong, he's not incapable of blocking shots but its a special skill that requires great leaping ability and timing and he excels in neither of those."
                    Else
                        comment = "I honestly don't think many players are going to be scared to take it to the rack on " & PlayerList.Item(iLastPickPID).GetLastName() & ". In fact, look for him to be on a poster soon. He'll be the guy with his arms over his face watching somebody throwing down a dunk on him."
                    End If
                ElseIf iHostQuestion = 5 Or iHostQuestion = 15 Then
                    ' Questions 5 and 15 are both answered from GetSteal(2).
                    If PlayerList.Item(iLastPickPID).GetSteal(2) + roll >= 90 Then
                        comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " is just a hawk. This guy can swoop in out of nowhere and take the ball before you even blink. He's gonna give some teams nightmares with his defense."
                    ElseIf PlayerList.Item(iLastPickPID).GetSteal(2) + roll >= 70 Then
                        comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " is known to have some pretty quick hands. He's probably not worthy of a nickname like 'the glove' but he'll be able to force his share of turnovers."
                    ElseIf PlayerList.Item(iLastPickPID).GetSteal(2) + roll >= 50 Then
                        comment = "There's a couple of things about " & PlayerList.Item(iLastPickPID).GetLastName() & " that I like but this part of his game isn't one of them. It's not that he's a bad defender but he just doesn't have the timing and knack for coming up with a lot of steals."
                    Else
                        comment = "This guy is not a good defender. Sometimes he looks flat out lost out there and unless he's putting up a ton of points on the other end he probably won't see the floor much since he'll be a huge minus in the plus/minus category."
                    End If
                ElseIf iHostQuestion = 6 Or iHostQuestion = 16 Then
                    ' The turnover questions 6 and 16 are answered from GetHandling(2). The reply
                    ' can disagree with the stat that prompted the question when rating plus roll
                    ' falls in another tier.
                    If PlayerList.Item(iLastPickPID).GetHandling(2) + roll >= 90 Then
                        comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " does a terrific job taking care of the ball. He doesn't get nervous under pressure and does not make many mistakes with the ball."
                    ElseIf PlayerList.Item(iLastPickPID).GetHandling(2) + roll >= 70 Then
                        comment = "I like " & PlayerList.Item(iLastPickPID).GetLastName() & "'s ability to take care of the rock. He forces a bad pass now and then and is prone to making an error or two under high pressure but all in all he's pretty solid with the ball."
                    ElseIf PlayerList.Item(iLastPickPID).GetHandling(2) + roll >= 50 Then
                        comment = "Players like " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " are the norm. He's going to make his share of mistakes with the basketball and some will be more costly than others."
                    Else
                        comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " is what we call a turnover machine. He'll pump them out like there's no tomorrow if given enough chances."
                    End If
                ElseIf iHostQuestion = 7 Or iHostQuestion = 17 Then
                    ' Trait tiers use fixed cuts at 80, 60, 40 and 20 with no random roll, so
                    ' the same player always gets the same trait answer.
                    If PlayerList.Item(iLastPickPID).WorkEthic >= 80 Then
                        ' Example: WorkEthic 80 gives this line, while 79 falls to the next tier.
                        comment = PlayerList.Item(iLastPickPID).GetLastName() & " is a coach's dream. First one in the gym, last one to go home. He's a hard worker and they're going to love him in " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & "."
                    ElseIf PlayerList.Item(iLastPickPID).WorkEthic >= 60 Then
                        comment = "The one comment I've heard over and over is that " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " puts in the effort to make himself better. He's not the hardcore gym rat that some of these guys are but he's not lazy either."
                    ElseIf PlayerList.Item(iLastPickPID).WorkEthic >= 40 Then
                        comment = "Nobody has said much about that regarding " & PlayerList.Item(iLastPickPID).GetLastName() & ". That leads me to believe that he's pretty much just does what he's asked to do and not a whole lot more. That's better than being a slacker though at least."
                    ElseIf PlayerList.Item(iLastPickPID).WorkEthic >= 20 Then
                        comment = "As much as his coach tried to avoid the subject, it has been an issue and it's believed that " & PlayerList.Item(iLastPickPID).GetLastName() & " has a bit of a lazy streak in him. I don't think it's to the point where he's going to be disruptive but he is one of those cases where you wonder what he could be with some hard work."
                    Else
                        comment = PlayerList.Item(iLastPickPID).GetLastName() & " is thought to be as lazy as the day is long. The only basketball he plays when he doesn't have to is on the XBox and that's a shame because with some work he could really take his game to another level."
                    End If
                ElseIf iHostQuestion = 8 Or iHostQuestion = 18 Then
                    ' Personality uses the same fixed 80, 60, 40 and 20 cuts.
                    If PlayerList.Item(iLastPickPID).Personality >= 80 Then
                        comment = "Every single person I have talked to has said what a great guy " & PlayerList.Item(iLastPickPID).GetLastName() & " is. He's never in trouble with the law and a great teammate and has outstanding leadership qualities."
                    ElseIf PlayerList.Item(iLastPickPID).Personality >= 60 Then
                        comment = "Nobody seems to have anything bad to say about " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & ". He's pretty quiet and reserved and stays out of trouble."
                    ElseIf PlayerList.Item(iLastPickPID).Personality >= 40 Then
                        comment = "Nobody has said much about that regarding " & PlayerList.Item(iLastPickPID).GetLastName() & ". That leads me to believe that he's pretty much just fits in well and is one of the guys."
                    ElseIf PlayerList.Item(iLastPickPID).Personality >= 20 Then
                        comment = "We've all read and talked about the issues he had while playing for " & PlayerList.Item(iLastPickPID).GetCollege() & ". The fact is that he's a bit of a head case and they're going to need to keep a close eye on him in " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & " because if he gets unhappy he could cause some problems in the locker room."
                    Else
                        comment = "For as much talent as this guy might have he's trouble with a capital T. If " & PlayerList.Item(iLastPickPID).GetLastName() & " doesn't get his way he tends to just shut down and become an anchor and that was a big concern to teams in this draft."
                    End If
                ElseIf iHostQuestion = 9 Or iHostQuestion = 19 Then
                    ' Durability tiers use the same cuts, so a rating of exactly 20 lands in the
                    ' fourth tier.
                    If PlayerList.Item(iLastPickPID).Durability >= 80 Then
                        comment = "They don't come much tougher than " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & ". He's as tough as nails, shows up every day and manages to keep himself in shape and off of the injured list."
                    ElseIf PlayerList.Item(iLastPickPID).Durability >= 60 Then
                        comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & "'s had his fair share of bumps and bruises but he seems to be able to play through them. It takes something pretty serious to keep him out of a lineup."
                    ElseIf PlayerList.Item(iLastPickPID).Durability >= 40 Then
                        comment = "That's not really an issue for " & PlayerList.Item(iLastPickPID).GetLastName() & ". He doesn't seem to get hurt more than the average guy does."
                    ElseIf PlayerList.Item(iLastPickPID).Durability >= 20 Then
                        comment = "There were some questions raised about " & PlayerList.Item(iLastPickPID).GetLastName() & "'s toughness. This isn't me saying it but some people have said that he tends to overexaggerate injuries and really misses more time than he should. That's going to be a definite concern for " & TeamList.Item(intOrder(iOverallPick - 1)).GetCityName() & "."
                    Else
                        comment = "I don't know what the trouble seems to be with " & PlayerList.Item(iLastPickPID).GetLastName() & " but he misses a lot of time. I don't know if it's just bad luck or he's injury prone or what but he is not known to be a durable player."
                    End If
                ElseIf iHostQuestion = 10 Or iHostQuestion = 20 Then
                    ' Consistency tiers also use fixed cuts with no roll. Example: 45 gives the
                    ' third tier.
                    If PlayerList.Item(iLastPickPID).Consistency >= 80 Then
                        comment = "One of the most likable things about " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " is that you know what you will get out of him every night. He never takes a night off and that has to be a comforting thought for his coach."
                    ElseIf PlayerList.Item(iLastPickPID).Consistency >= 60 Then
                        comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " from what I'm told is a very even-keeled player. He doesn't get too high or low and gives his best effort just about every night."
                    ElseIf PlayerList.Item(iLastPickPID).Consistency >= 40 Then
                        comment = "That's not really an issue for " & PlayerList.Item(iLastPickPID).GetLastName() & ". He seems to play pretty much the same every night. He appears to have his off nights just like everyone else but I don't think its any sort of problem."
                    ElseIf PlayerList.Item(iLastPickPID).Consistency >= 20 Then
                        comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " is consistently inconsistent and that's about the best way to describe it. He seems to be a very streaky player and you never quite know what you'll get out of him each night."
                    Else
                        comment = "I definitely think that the lack of consistency in " & PlayerList.Item(iLastPickPID).GetLastName() & "'s game is something to be concerned about. It's hard to depend on a guy who shows up and looks great one night and then seems to take the next night off."
                    End If
                ElseIf iHostQuestion <= 23 Then
                    If iHostQuestion = 21 Then
                        ' Order matters. A player whose jumper-plus-perimeter preference
                        ' reaches 75 gets the jump-shot line even if the post-plus-dunk sum
                        ' also reaches 75. Drive at 30 or more is checked before perimeter at
                        ' 30 or more.
                        If PlayerList.Item(iLastPickPID).GetPrefJumper(1) + PlayerList.Item(iLastPickPID).GetPrefPerim(1) >= 75 Then
                            comment = "Well this much we know, " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " has never met a jump shot he didn't like. He's going to put up jumper after jumper and has little interest in doing much else with the ball."
                        ElseIf PlayerList.Item(iLastPickPID).GetPrefPost(1) + PlayerList.Item(iLastPickPID).GetPrefDunk(1) >= 75 Then
                            comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " is your typical back to the basket post player. He's going to need to improve on playing facing the basket to be more effective and will have to learn to mix in a jumper here and there."
                        ElseIf PlayerList.Item(iLastPickPID).GetPrefDrive(1) >= 30 Then
                            comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " loves to attack the basket off the dribble. His ability to penetrate defenses frees up open jumpers for teammates and he's plenty capable of finishing it at the rack himself."
                        ElseIf PlayerList.Item(iLastPickPID).GetPrefPerim(1) >= 30 Then
                            comment = "Two words can describe " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " offensive style. Bombs Away! He's in love with the three point shot and looks for that above anything else."
                        Else
                            ' The fallback names the position through ConvertFullPosition,
                            ' lowercased.
                            comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " is pretty much your protypical " & LCase(ConvertFullPosition(PlayerList.Item(iLastPickPID).Position)) & " and has a pretty balanced attack."
                        End If
                    ElseIf iHostQuestion = 22 Then
                        ' Defense uses tiers at 80, 60 and 40, lower than the 90, 70 and 50
                        ' used for the other ratings.
                        If PlayerList.Item(iLastPickPID).GetDefender(2) + roll >= 80 Then
                            comment = "Coaches love how hard " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " works on defense. He's a hard-nosed, in your face defender that is capable of more than holding his own against good scorers."
                        ElseIf PlayerList.Item(iLastPickPID).GetDefender(2) + roll >= 60 Then
                            comment = PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & " isn't a bad defender. He's not going to be someone that Coach " & NonPlayerList.Item(TeamList.Item(intOrder(iOverallPick - 1)).GetCoachID(1)).GetLastName() & " can send out there to lock down the best player but he won't hurt them on the floor either."
                        ElseIf PlayerList.Item(iLastPickPID).GetDefender(2) + roll >= 40 Then
                            comment = "Defense is not a strong area of " & PlayerList.Item(iLastPickPID).GetLastName() & "'s game. He does an OK job of staying with his man but he doesn't help well and he's not going to force many turnovers."
                        Else
                            comment = "It's easy to break down " & PlayerList.Item(iLastPickPID).GetLastName() & "'s defensive play...easy because he doesn't play any. He has no concept of help defense and he routinely gets beaten off the dribble."
                        End If
                    ElseIf iHostQuestion = 23 Then
                        ' The opening is an unfinished sentence that the free-throw and
                        ' popularity branches complete. Free-throw percentage is tested first,
                        ' so popularity is mentioned only when GetFT(1) is 60 to 84. The final
                        ' Else assigns a whole new sentence and drops the opening.
                        comment = "Well one thing that we didn't mention is " & PlayerList.Item(iLastPickPID).GetFirstName() & " " & PlayerList.Item(iLastPickPID).GetLastName() & "'s "
                        ' Example: GetFT(1) of 90 completes the opening with the good free-throw
                        ' text, 55 with the poor text, and 70 moves on to the popularity test.
                        If PlayerList.Item(iLastPickPID).GetFT(1) >= 85 Then
                            comment &= "very good free throw shooting abilities. He definitely is a reliable shooter from the free throw line."
                        ElseIf PlayerList.Item(iLastPickPID).GetFT(1) < 60 Then
                            ' Appends to the opening the same way &= does, adding the player's
                            ' first name.
                            comment = comment & "poor free throw shooting abilities. He really needs to get in the gym this summer and shoot some free throws before teams start employing the hack-a-" & PlayerList.Item(iLastPickPID).GetFirstName() & " technique."
                        ElseIf PlayerList.Item(iLastPickPID).Popularity >= 70 Then
                            comment &= "popularity with the crowd and communities he has been in. He helps at local shelters and wants to start a charity."
                        Else
                            comment = "To be honest there's really not much more to say about him. He's just not the kind of guy who really stands out all that much."
                        End If
                    End If
                End If
                ' Only iSpeaker 2 or 3 receives the answer, and this branch never writes the
                ' host's label.
                If iSpeaker = 2 Then
                    labExPlayerComment.Text = comment
                ElseIf iSpeaker = 3 Then
                    labExpertComment.Text = comment
                End If
                ' PickStage 4 and a cleared iHostQuestion close the secondpost exchange, as in the
                ' other stages.
                PickStage = 4
                iCommentTicks = 0
                iHostQuestion = 0
                CommentTimer.Enabled = True
            End If
        ElseIf CurrentMovement = "end" Then
            ' Ends the broadcast with PickStage set to 4, the same value every answer leaves.
            labHostComment.Text = "Well that will do it for the " & League.SeasonID & " " & League.GetSaveName(1) & " draft. On behalf of Northgate Games, Chris, J.P. and myself, good night everyone and see you next year."
            ' The closing line above always goes to the host's label, whatever iSpeaker holds. The
            ' bubble shown is still picked by iSpeaker below, so the host's bubble appears only
            ' when iSpeaker is 1.
            iCommentTicks = 0
            CommentTimer.Enabled = True
            PickStage = 4
        End If

        ' Only the current speaker's bubble image and label are made visible, and the other
        ' two are hidden. Only one comment is ever on screen.
        If iSpeaker = 1 Then
            imgHostComment.Visible = True
            labHostComment.Visible = True
            imgExPlayerComment.Visible = False
            labExPlayerComment.Visible = False
            imgExpertComment.Visible = False
            labExpertComment.Visible = False
        ElseIf iSpeaker = 2 Then
            imgHostComment.Visible = False
            labHostComment.Visible = False
            imgExPlayerComment.Visible = True
            labExPlayerComment.Visible = True
            imgExpertComment.Visible = False
            labExpertComment.Visible = False
        ElseIf iSpeaker = 3 Then
            imgHostComment.Visible = False
            labHostComment.Visible = False
            imgExPlayerComment.Visible = False
            labExPlayerComment.Visible = False
            imgExpertComment.Visible = True
            labExpertComment.Visible = True
        End If
    End Sub
End Class
