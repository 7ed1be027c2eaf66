' Runs several league-simulation chores against the global PlayerList, TeamList, NonPlayerList and
' League objects, reading and writing DAO database files under the application's saves folder. The
' phone check looks for the loaded user's first untaken call, and suggestion handling shifts one
' player's preference pairs or personality and attitude fields behind a work-ethic roll. Team
' valuation turns each roster's Credits into a weighted score, which the reranking step turns into
' a DraftRank order; the power ranking uses a similar weighting but returns a raw sum. Playoff
' series snapshots and draft-rights transfers append rows to working.pbb, and the transfer also
' moves the player between rosters and rewrites the player's contract.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Partial Module modGlobal


    ''' <summary>
    ''' Sets CallLoaded to the Id of the first Calls row in the loaded user's .coa file whose Taken
    ''' is False, or leaves it at 0 when there is none. A found call stops CallTimer, plays the
    ''' phone sound and starts RingerTimer.
    ''' </summary>
    Public Sub CheckPhone()

        Dim sPathway As String
        Dim dbOffice As DAO.Database
        Dim bCheck As Boolean
        Dim rsCalls As DAO.Recordset

        ' A UserLoaded of 0 or less means there is no user file to read, so only the
        ' advance-button check runs. Otherwise the save file name is built from that non-player's
        ' first and last names.
        If UserLoaded > 0 Then

            sPathway = My.Application.Info.DirectoryPath & "\saves\" & modGlobal.NonPlayerList.Item(UserLoaded).GetFirstName & "_" & modGlobal.NonPlayerList.Item(UserLoaded).GetLastName & ".coa"

            ' The file is opened exclusively and read-only, since this routine only reads the
            ' Calls table.
            dbOffice = DAODBEngine_definst.OpenDatabase(sPathway, True, True, ";pwd=DB_PASSWORD")

            rsCalls = dbOffice.OpenRecordset("Calls")

            bCheck = False

            CallLoaded = 0

            ' The loop stops at the first untaken row. MoveNext still runs once after the match,
            ' which has no effect because bCheck ends the loop before the next row is read.
            Do Until bCheck Or rsCalls.EOF

                If rsCalls.Fields("Taken").Value = False Then
                    bCheck = True
                    CallLoaded = rsCalls.Fields("Id").Value
                End If
                rsCalls.MoveNext()

            Loop

            ' The recordset is closed before its database, and both are released explicitly
            ' through Marshal.ReleaseComObject rather than left for garbage collection.
            rsCalls.Close()

            Marshal.ReleaseComObject(rsCalls)


            dbOffice.Close()

            Marshal.ReleaseComObject(dbOffice)

            If bCheck = True Then
                frmOffice.CallTimer.Enabled = False
                Call PlayNonLoopSound(True, "\audio\interface\phone.wav")
                frmOffice.RingerTimer.Enabled = True
            Else
                ' When no call is waiting, only GameDate 1 or 364 re-enables the advance button
                ' and hides its disabled image. On other days the button is left as it is.
                If (modGlobal.League.GameDate = 1 Or modGlobal.League.GameDate = 364) Then
                    frmTopBar.butAdvance.Enabled = True
                    frmTopBar.imgAdvanceDisabled.Visible = False
                End If
            End If

        Else

            ' The same day 1 or 364 rule applies when no user is loaded.
            If (modGlobal.League.GameDate = 1 Or modGlobal.League.GameDate = 364) Then
                frmTopBar.butAdvance.Enabled = True
                frmTopBar.imgAdvanceDisabled.Visible = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies one queued suggestion to its player, chosen by SuggestionID. IDs 11 to 49 shift
    ''' preference values. Other IDs below 100 go to the personality branch, where only 61 to 64
    ''' change anything before the caps at 100 are applied. IDs of 100 and up change nothing. Each
    ''' gain depends on a roll of 1 to 100 not exceeding the player's WorkEthic.
    ''' </summary>
    Private Sub ApplySuggestion(ByRef iSuggestion As Short)

        Dim intPlayer, intChange, iCheck As Short
        Dim objPlayer As clsPlayer

        intPlayer = modGlobal.SuggestionList.Item(iSuggestion).Player

        objPlayer = modGlobal.PlayerList.Item(intPlayer)

        ' For IDs 11 to 49, the tens digit picks the preference to raise (1 Perim, 2 Jumper, 3
        ' Post, 4 Drive) and the units digit picks the one to lower, using the same codes. A units
        ' digit of 0 or 5 to 9 lowers nothing.
        If modGlobal.SuggestionList.Item(iSuggestion).SuggestionID > 10 And modGlobal.SuggestionList.Item(iSuggestion).SuggestionID < 50 Then

            If Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) = 1 Then
                ' The raw change is the gap between index 2 and index 1 of the preference being
                ' raised.
                intChange = objPlayer.GetPrefPerim(2) - objPlayer.GetPrefPerim(1)
            ElseIf Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) = 2 Then
                intChange = objPlayer.GetPrefJumper(2) - objPlayer.GetPrefJumper(1)
            ElseIf Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) = 3 Then
                intChange = objPlayer.GetPrefPost(2) - objPlayer.GetPrefPost(1)
            ElseIf Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) = 4 Then
                intChange = objPlayer.GetPrefDrive(2) - objPlayer.GetPrefDrive(1)
            End If

            ' The gap is scaled by Length out of 28 and truncated. For example, ID 23 with Length
            ' 14, GetPrefJumper(2) of 40 and GetPrefJumper(1) of 20 gives Int(14 / 28 * 20) = 10.
            intChange = Int(modGlobal.SuggestionList.Item(iSuggestion).Length / 28 * intChange)

            ' A positive change is capped at the lowered preference's index-1 value, so the later
            ' subtraction cannot take it below 0. Continuing the example, a GetPrefPost(1) of 6
            ' cuts the change from 10 to 6. A zero or negative change is not capped.
            If intChange > 0 Then

                If modGlobal.SuggestionList.Item(iSuggestion).SuggestionID - (Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) * 10) = 1 Then
                    If intChange > objPlayer.GetPrefPerim(1) Then
                        intChange = objPlayer.GetPrefPerim(1)
                    End If
                ElseIf modGlobal.SuggestionList.Item(iSuggestion).SuggestionID - (Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) * 10) = 2 Then
                    If intChange > objPlayer.GetPrefJumper(1) Then
                        intChange = objPlayer.GetPrefJumper(1)
                    End If
                ElseIf modGlobal.SuggestionList.Item(iSuggestion).SuggestionID - (Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) * 10) = 3 Then
                    If intChange > objPlayer.GetPrefPost(1) Then
                        intChange = objPlayer.GetPrefPost(1)
                    End If
                ElseIf modGlobal.SuggestionList.Item(iSuggestion).SuggestionID - (Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) * 10) = 4 Then
                    If intChange > objPlayer.GetPrefDrive(1) Then
                        intChange = objPlayer.GetPrefDrive(1)
                    End If
                End If

            End If

            ' Rnd returns values from 0 up to just under 1, so the roll runs from 1 to 100. A
            ' WorkEthic of 100 always passes and 0 never does; on a failed roll neither preference
            ' moves.
            iCheck = Int(Rnd() * 100) + 1

            If iCheck <= objPlayer.WorkEthic Then

                ' The raised preference gains the change, and index 2 is then copied from the new
                ' index 1, so the gap the change was measured from becomes 0. In the example,
                ' Jumper goes from 20 to 26 at both indexes.
                If Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) = 1 Then
                    objPlayer.SetPrefPerim((objPlayer.GetPrefPerim(1) + intChange), 1)
                    objPlayer.SetPrefPerim(objPlayer.GetPrefPerim(1), 2)
                ElseIf Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) = 2 Then
                    objPlayer.SetPrefJumper((objPlayer.GetPrefJumper(1) + intChange), 1)
                    objPlayer.SetPrefJumper(objPlayer.GetPrefJumper(1), 2)
                ElseIf Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) = 3 Then
                    objPlayer.SetPrefPost((objPlayer.GetPrefPost(1) + intChange), 1)
                    objPlayer.SetPrefPost(objPlayer.GetPrefPost(1), 2)
                ElseIf Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) = 4 Then
                    objPlayer.SetPrefDrive((objPlayer.GetPrefDrive(1) + intChange), 1)
                    objPlayer.SetPrefDrive(objPlayer.GetPrefDrive(1), 2)
                End If

                ' The lowered preference then loses the same amount, with index 2 again copied
                ' from index 1; in the example Post goes from 6 to 0. With a negative change,
                ' these two steps move the values the other way.
                If modGlobal.SuggestionList.Item(iSuggestion).SuggestionID - (Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) * 10) = 1 Then
                    objPlayer.SetPrefPerim((objPlayer.GetPrefPerim(1) - intChange), 1)
                    objPlayer.SetPrefPerim(objPlayer.GetPrefPerim(1), 2)
                ElseIf modGlobal.SuggestionList.Item(iSuggestion).SuggestionID - (Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) * 10) = 2 Then
                    objPlayer.SetPrefJumper((objPlayer.GetPrefJumper(1) - intChange), 1)
                    objPlayer.SetPrefJumper(objPlayer.GetPrefJumper(1), 2)
                ElseIf modGlobal.SuggestionList.Item(iSuggestion).SuggestionID - (Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) * 10) = 3 Then
                    objPlayer.SetPrefPost((objPlayer.GetPrefPost(1) - intChange), 1)
                    objPlayer.SetPrefPost(objPlayer.GetPrefPost(1), 2)
                ElseIf modGlobal.SuggestionList.Item(iSuggestion).SuggestionID - (Int(modGlobal.SuggestionList.Item(iSuggestion).SuggestionID / 10) * 10) = 4 Then
                    objPlayer.SetPrefDrive((objPlayer.GetPrefDrive(1) - intChange), 1)
                    objPlayer.SetPrefDrive(objPlayer.GetPrefDrive(1), 2)
                End If

            End If

        ElseIf modGlobal.SuggestionList.Item(iSuggestion).SuggestionID < 100 Then

            ' ID 61: a passed roll adds 1 to 4 to Personality, and AttitudeT gains 2 whether or
            ' not the roll passes.
            If modGlobal.SuggestionList.Item(iSuggestion).SuggestionID = 61 Then

                iCheck = Int(Rnd() * 100) + 1

                If iCheck <= objPlayer.WorkEthic Then
                    objPlayer.Personality = objPlayer.Personality + Int(Rnd() * 4) + 1
                End If

                objPlayer.AttitudeT = objPlayer.AttitudeT + 2

            ElseIf modGlobal.SuggestionList.Item(iSuggestion).SuggestionID = 62 Then

                ' ID 62: a passed roll replaces Destiny with a fresh value from 1 to 100, which
                ' can be lower than before. AttitudeT gains 3 regardless.
                iCheck = Int(Rnd() * 100) + 1

                If iCheck <= objPlayer.WorkEthic Then
                    objPlayer.Destiny = Int(Rnd() * 100) + 1
                End If

                objPlayer.AttitudeT = objPlayer.AttitudeT + 3

            ElseIf modGlobal.SuggestionList.Item(iSuggestion).SuggestionID = 63 Then

                ' ID 63 changes nothing unless the roll passes. On success it adds 5 to 14 to
                ' Personality and 5 each to AttitudeC and AttitudeT.
                iCheck = Int(Rnd() * 100) + 1

                If iCheck <= objPlayer.WorkEthic Then
                    objPlayer.Personality = objPlayer.Personality + Int(Rnd() * 10) + 5
                    objPlayer.AttitudeC = objPlayer.AttitudeC + 5
                    objPlayer.AttitudeT = objPlayer.AttitudeT + 5
                End If

            ElseIf modGlobal.SuggestionList.Item(iSuggestion).SuggestionID = 64 Then

                ' ID 64 is a larger version of 63: 10 to 19 Personality, 10 each to AttitudeT and
                ' AttitudeC, and 5 to AttitudeO, again only on a passed roll.
                iCheck = Int(Rnd() * 100) + 1

                If iCheck <= objPlayer.WorkEthic Then
                    objPlayer.Personality = objPlayer.Personality + Int(Rnd() * 10) + 10
                    objPlayer.AttitudeT = objPlayer.AttitudeT + 10
                    objPlayer.AttitudeC = objPlayer.AttitudeC + 10
                    objPlayer.AttitudeO = objPlayer.AttitudeO + 5
                End If

            End If

            ' The caps apply to every ID in this branch, so values already above 100 are also
            ' pulled back. There is no lower bound.
            If objPlayer.Personality > 100 Then
                objPlayer.Personality = 100
            End If

            If objPlayer.AttitudeC > 100 Then
                objPlayer.AttitudeC = 100
            End If
            If objPlayer.AttitudeT > 100 Then
                objPlayer.AttitudeT = 100
            End If
            If objPlayer.AttitudeO > 100 Then
                objPlayer.AttitudeO = 100
            End If

        End If

        ' Only the local reference is dropped; the player object remains in PlayerList with its
        ' changes.
        objPlayer = Nothing

    End Sub

    ''' <summary>
    ''' Appends one PlayoffRounds row to working.pbb holding both teams' current wins, seeds and
    ''' conferences. The row records the series state as of the moment this is called.
    ''' </summary>
    Public Sub SavePlayoffRounds(ByVal intHome As Short, ByVal intVisitor As Short)

        Dim dbCoach As DAO.Database
        Dim rsCoach As DAO.Recordset
        Dim iRound As Short


        ' The round comes from GameDate: up to 317 is round 1, 318 to 329 is round 2, 330 to 341
        ' is round 3, and later days are round 4. Day 335, for example, falls in round 3.
        If modGlobal.League.GameDate <= 317 Then
            iRound = 1
        ElseIf modGlobal.League.GameDate <= 329 Then
            iRound = 2
        ElseIf modGlobal.League.GameDate <= 341 Then
            iRound = 3
        ElseIf modGlobal.League.GameDate > 341 Then
            iRound = 4
        End If

        DAODBEngine_definst.SetOption(62, 15000)

        ' The file is opened exclusively for writing, with no connect string.
        dbCoach = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)

        rsCoach = dbCoach.OpenRecordset("PlayoffRounds")

        rsCoach.AddNew()

        rsCoach.Fields("Season").Value = modGlobal.League.SeasonID
        rsCoach.Fields("Round").Value = iRound
        rsCoach.Fields("HomeID").Value = intHome
        rsCoach.Fields("HomeWins").Value = modGlobal.TeamList.Item(intHome).PlayoffWins
        rsCoach.Fields("HomeSeed").Value = modGlobal.TeamList.Item(intHome).PlayoffSeed
        rsCoach.Fields("HomeConf").Value = modGlobal.TeamList.Item(intHome).ConferenceID

        rsCoach.Fields("AwayID").Value = intVisitor
        rsCoach.Fields("AwayWins").Value = modGlobal.TeamList.Item(intVisitor).PlayoffWins
        rsCoach.Fields("AwaySeed").Value = modGlobal.TeamList.Item(intVisitor).PlayoffSeed
        rsCoach.Fields("AwayConf").Value = modGlobal.TeamList.Item(intVisitor).ConferenceID

        rsCoach.Update()

        rsCoach.Close()

        Marshal.ReleaseComObject(rsCoach)

        dbCoach.Close()

        Marshal.ReleaseComObject(dbCoach)

    End Sub

    ''' <summary>
    ''' Scores a roster as a weighted average of its top nine Credits values and stores the score in
    ''' DraftRank, which RerankTeams later overwrites with a rank. It assumes NumPlayers is at most
    ''' 20, the array's highest index; index 0 is never used.
    ''' </summary>
    Public Sub ValueTeam(ByRef iTeam As Short)

        Dim iArray(20) As Short
        Dim iPass, iAnother As Short
        Dim iValue As Integer

        ' Clearing all 20 slots lets a short roster sort its empty places to the bottom as zeros.
        For iPass = 1 To 20
            iArray(iPass) = 0
        Next iPass

        For iPass = 1 To TeamList.Item(iTeam).NumPlayers

            iArray(iPass) = PlayerList.Item(TeamList.Item(iTeam).GetCurrentPlayers(iPass)).Credits

        Next iPass

        ' Twenty bubble passes over the 19 adjacent pairs fully sort the 20 slots in descending
        ' order.
        For iPass = 1 To 20

            For iAnother = 1 To 19

                If iArray(iAnother) < iArray(iAnother + 1) Then
                    Dim Swap As Short = iArray(iAnother)
                    iArray(iAnother) = iArray(iAnother + 1)
                    iArray(iAnother + 1) = Swap
                End If

            Next iAnother

        Next iPass

        ' Weights by sorted place: places 1 and 2 ×1.25, 3 and 4 ×1.1, 5 unchanged, 6 and 7 ×0.9,
        ' 8 and 9 ×0.75, each truncated. Slots 10 to 20 are ignored.
        For iPass = 1 To 2

            iArray(iPass) = Int(iArray(iPass) * 1.25)

        Next iPass

        For iPass = 3 To 4

            iArray(iPass) = Int(iArray(iPass) * 1.1)

        Next iPass

        For iPass = 6 To 7

            iArray(iPass) = Int(iArray(iPass) * 0.9)

        Next iPass

        For iPass = 8 To 9

            iArray(iPass) = Int(iArray(iPass) * 0.75)

        Next iPass

        ' The sum is divided by 9 even when there are fewer than nine players, so short rosters
        ' score lower. Nine players at 80 Credits give 100+100+88+88+80+72+72+60+60 = 720, and 720
        ' / 9 = 80.
        iValue = 0

        For iPass = 1 To 9

            iValue = iValue + iArray(iPass)

        Next iPass

        TeamList.Item(iTeam).DraftRank = Int(iValue / 9)

    End Sub

    ''' <summary>
    ''' Values every team, then turns the values into DraftRank positions 1 to NumTeams in ascending
    ''' order of value, so the lowest-valued team gets rank 1.
    ''' </summary>
    Public Sub RerankTeams()

        Dim intPass, intAnotherPass As Short
        Dim iaRanking(League.NumTeams) As Short
        Dim i_a_TeamID(League.NumTeams) As Short


        For intPass = 1 To League.NumTeams
            ' ValueTeam is given the TeamID, but the value is read back from position intPass, so
            ' TeamList.Item(TeamID) and TeamList.Item(intPass) must name the same team. The value
            ' must be copied out here because the last loop overwrites DraftRank with the rank.
            Call ValueTeam(TeamList.Item(intPass).TeamID)
            iaRanking(intPass) = TeamList.Item(intPass).DraftRank
            i_a_TeamID(intPass) = TeamList.Item(intPass).TeamID
        Next intPass

        ' Bubble-sorts ascending by value, moving each team ID along with its value. The strict
        ' comparison leaves tied teams in their listed order.
        For intPass = 1 To League.NumTeams

            For intAnotherPass = 1 To League.NumTeams - 1

                If iaRanking(intAnotherPass) > iaRanking(intAnotherPass + 1) Then

                    Dim Swap As Short = iaRanking(intAnotherPass)
                    iaRanking(intAnotherPass) = iaRanking(intAnotherPass + 1)
                    iaRanking(intAnotherPass + 1) = Swap
                    Dim TeamSwap As Short = i_a_TeamID(intAnotherPass)
                    i_a_TeamID(intAnotherPass) = i_a_TeamID(intAnotherPass + 1)
                    i_a_TeamID(intAnotherPass + 1) = TeamSwap
                End If

            Next intAnotherPass

        Next intPass

        ' For example, values 70, 55 and 90 for teams 1, 2 and 3 sort to 55, 70 and 90. That gives
        ' team 2 rank 1, team 1 rank 2 and team 3 rank 3.
        For intPass = 1 To League.NumTeams

            TeamList.Item(i_a_TeamID(intPass)).DraftRank = intPass

        Next intPass

    End Sub

    ''' <summary>
    ''' Returns a roster strength score from the top eight Credits values. It is weighted more
    ''' toward the top than ValueTeam and returned as a sum rather than an average; nothing is
    ''' stored on the team.
    ''' </summary>
    Public Function PowerRankTeam(ByRef iTeam As Short) As Integer

        Dim iArray(20) As Short
        Dim iPass, iAnother As Short
        Dim iValue As Integer


        ' Only slots 1 to 15 are cleared here, but the newly declared array already starts at 0 in
        ' every slot.
        For iPass = 1 To 15
            iArray(iPass) = 0
        Next iPass


        For iPass = 1 To TeamList.Item(iTeam).NumPlayers

            iArray(iPass) = PlayerList.Item(TeamList.Item(iTeam).GetCurrentPlayers(iPass)).Credits

        Next iPass

        For iPass = 1 To 20

            For iAnother = 1 To 19

                If iArray(iAnother) < iArray(iAnother + 1) Then
                    Dim Swap As Short = iArray(iAnother)
                    iArray(iAnother) = iArray(iAnother + 1)
                    iArray(iAnother + 1) = Swap
                End If

            Next iAnother

        Next iPass

        ' Weights: places 1 and 2 ×1.3, 3 and 4 ×1.1, 5 unchanged, 6 to 8 ×0.8. Eight players at
        ' 100 Credits sum to 130+130+110+110+100+80+80+80 = 820.
        For iPass = 1 To 2

            iArray(iPass) = Int(iArray(iPass) * 1.3)

        Next iPass

        For iPass = 3 To 4

            iArray(iPass) = Int(iArray(iPass) * 1.1)

        Next iPass

        For iPass = 6 To 8

            iArray(iPass) = Int(iArray(iPass) * 0.8)

        Next iPass

        iValue = 0

        For iPass = 1 To 8

            iValue = iValue + iArray(iPass)

        Next iPass

        PowerRankTeam = iValue


    End Function


    ''' <summary>
    ''' Moves player iPID to the team holding the draft rights. It logs the move in TransactionList
    ''' and the Transactions table, and buys the player out from a current team under contract. It
    ''' then writes a new two-year contract, assigns an accepted jersey number, and adds the player
    ''' to the new team's roster and depth chart.
    ''' </summary>
    Public Sub ExerciseDraftRights(ByVal iPID As Short)

        Dim sEntry As String
        Dim intHand, intPass, intPass2, intJersey As Short
        Dim lValue As Integer
        Dim bJersey As Boolean
        Dim tTransaction As New clsTransaction
        Dim tSetup As New CRosterSetup
        Dim rsPBB, rsCOA As DAO.Recordset
        Dim dbPBB, dbCOA As DAO.Database
        Dim sPathway As String
        Dim ctObj As clsPlayer

        ctObj = modGlobal.PlayerList.Item(iPID)

        ' The text is built while RightsHeld still names the claiming team. Every use of
        ' RightsHeld and the old TeamID must come before they are overwritten further down.
        sEntry = modGlobal.TeamList.Item(ctObj.RightsHeld).GetTeamName & " exercise draft rights on " & ctObj.GetFirstName & " " & ctObj.GetLastName

        tTransaction = New clsTransaction()

        tTransaction.GameDate = modGlobal.League.GameDate
        tTransaction.TeamID = ctObj.RightsHeld
        tTransaction.Season = modGlobal.League.SeasonID
        tTransaction.SetAction(sEntry)

        ' TransactionList keeps the object, so clearing the local variable afterward does not
        ' remove the entry.
        modGlobal.TransactionList.Add(tTransaction)

        tTransaction = Nothing

        DAODBEngine_definst.SetOption(62, 15000)

        dbPBB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)

        rsPBB = dbPBB.OpenRecordset("Transactions")

        rsPBB.AddNew()
        rsPBB.Fields("PlayerID").Value = ctObj.UniqueID
        rsPBB.Fields("PlayerName").Value = ctObj.GetFirstName & " " & ctObj.GetLastName
        rsPBB.Fields("Day").Value = modGlobal.League.GameDate
        rsPBB.Fields("Season").Value = modGlobal.League.SeasonID
        rsPBB.Fields("Transaction").Value = "Draft rights exercised by the " & modGlobal.TeamList.Item(ctObj.RightsHeld).GetTeamName & " (" & modGlobal.ConvertDate(modGlobal.League.GameDate) & ")"
        rsPBB.Fields("TeamID").Value = ctObj.RightsHeld
        rsPBB.Update()

        rsPBB.Close()

        Marshal.ReleaseComObject(rsPBB)

        dbPBB.Close()

        Marshal.ReleaseComObject(dbPBB)

        ' Only a player on a team with contract years left is taken off that team. A player
        ' without a team or without contract years simply joins the new team.
        If ctObj.TeamID > 0 And ctObj.ContractYearsLeft > 0 Then

            For intPass = 1 To 15

                ' Clears every depth-chart slot holding the player, leaving a 0 in its place.
                If modGlobal.TeamList.Item(ctObj.TeamID).GetDepthChart(intPass) = ctObj.PlayerID Then
                    modGlobal.TeamList.Item(ctObj.TeamID).SetDepthChart(0, intPass)
                End If

            Next intPass

            For intPass = 1 To 20

                ' Once the player is found, later roster entries shift left by one and slot 20 is
                ' cleared. Setting intPass to 20 then ends the search.
                If modGlobal.TeamList.Item(ctObj.TeamID).GetCurrentPlayers(intPass) = ctObj.PlayerID Then

                    For intHand = intPass To 19
                        modGlobal.TeamList.Item(ctObj.TeamID).SetCurrentPlayers(modGlobal.TeamList.Item(ctObj.TeamID).GetCurrentPlayers(intHand + 1), intHand)
                    Next intHand

                    modGlobal.TeamList.Item(ctObj.TeamID).SetCurrentPlayers(0, 20)

                    intPass = 20

                End If

            Next intPass

            modGlobal.TeamList.Item(ctObj.TeamID).NumPlayers = modGlobal.TeamList.Item(ctObj.TeamID).NumPlayers - 1
            ' The old team loses the first year of the player's current contract, which must be
            ' read before the new contract is written below. CapStatus is recomputed as SalaryCap
            ' minus TeamSalary, and 500,000 is added to Cash as the buyout.
            modGlobal.TeamList.Item(ctObj.TeamID).TeamSalary = modGlobal.TeamList.Item(ctObj.TeamID).TeamSalary - ctObj.GetContractYear(1)
            modGlobal.TeamList.Item(ctObj.TeamID).CapStatus = modGlobal.League.SalaryCap - modGlobal.TeamList.Item(ctObj.TeamID).TeamSalary
            modGlobal.TeamList.Item(ctObj.TeamID).Cash = modGlobal.TeamList.Item(ctObj.TeamID).Cash + 500000

            ' Only a human GM of the old team gets the buyout email, which is written to that GM's
            ' .coa file opened with a connect string.
            If modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(ctObj.TeamID).GMID).IsHuman = True Then
                sPathway = My.Application.Info.DirectoryPath & "\saves\" & modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(ctObj.TeamID).GMID).GetFirstName & "_" & modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(ctObj.TeamID).GMID).GetLastName & ".coa"

                DAODBEngine_definst.SetOption(62, 15000)

                dbCOA = DAODBEngine_definst.OpenDatabase(sPathway, True, False, ";pwd=DB_PASSWORD")

                rsCOA = dbCOA.OpenRecordset("Emails")

                rsCOA.AddNew()
                rsCOA.Fields("From").Value = modGlobal.TeamList.Item(ctObj.RightsHeld).GetCityName & " " & modGlobal.TeamList.Item(ctObj.RightsHeld).GetTeamName
                rsCOA.Fields("Subject").Value = ctObj.GetFirstName & " " & ctObj.GetLastName
                rsCOA.Fields("Message").Value = "We are sending this message to inform you that we have decided to exercise our rights to this player. You will find that $500,000 has been wired to your team's bank account as a buyout."
                rsCOA.Fields("Day").Value = modGlobal.League.GameDate
                rsCOA.Fields("UserID").Value = modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(ctObj.TeamID).GMID).NonPlayerID
                rsCOA.Fields("ActionNeeded").Value = 0
                rsCOA.Fields("ActionTaken").Value = 0
                rsCOA.Fields("Read").Value = 0
                rsCOA.Fields("Player").Value = ctObj.PlayerID
                rsCOA.Fields("TeamID").Value = ctObj.TeamID
                rsCOA.Fields("Type").Value = "buyout"

                rsCOA.Update()

                rsCOA.Close()

                Marshal.ReleaseComObject(rsCOA)

                dbCOA.Close()

                Marshal.ReleaseComObject(dbCOA)


            End If
        End If

        ' From here on, ctObj.TeamID is the claiming team.
        ctObj.TeamID = ctObj.RightsHeld
        ctObj.RightsHeld = 0

        ' First-round picks get a first year from League.GetRookie by draft pick, plus a rookie
        ' option. The second year is 7.5% more, rounded down to hundreds: 1,234,567 becomes
        ' Int(1,327,159.525 / 100) * 100 = 1,327,100.
        If ctObj.DraftRound = 1 Then
            ctObj.ContractYears = 2
            ctObj.ContractYearsLeft = 2
            ctObj.CanBeExtended = False

            ctObj.RookieOptionAvailable = True
            ctObj.RookieOptionTaken = False


            intPass2 = ctObj.DraftPick
            Call ctObj.SetContractYear(modGlobal.League.GetRookie(intPass2), 1)
            Call ctObj.SetContractYear(Int((ctObj.GetContractYear(1) * 1.075) / 100) * 100, 2)


            modGlobal.TeamList.Item(ctObj.TeamID).TeamSalary = modGlobal.TeamList.Item(ctObj.TeamID).TeamSalary + ctObj.GetContractYear(1)
            modGlobal.TeamList.Item(ctObj.TeamID).CapStatus = modGlobal.League.SalaryCap - modGlobal.TeamList.Item(ctObj.TeamID).TeamSalary

        Else

            ' Other picks get the league minimum from GetLeagueMin(0) and a second year of 1.536
            ' times that, truncated, with no rookie option. A minimum of 500,000 gives 768,000.
            ctObj.ContractYears = 2
            ctObj.ContractYearsLeft = 2
            ctObj.RookieOptionAvailable = False
            ctObj.RookieOptionTaken = False
            ctObj.CanBeExtended = False

            Call ctObj.SetContractYear(modGlobal.League.GetLeagueMin(0), 1)
            Call ctObj.SetContractYear(Int(modGlobal.League.GetLeagueMin(0) * 1.536), 2)

            modGlobal.TeamList.Item(ctObj.TeamID).TeamSalary = modGlobal.TeamList.Item(ctObj.TeamID).TeamSalary + ctObj.GetContractYear(1)
            modGlobal.TeamList.Item(ctObj.TeamID).CapStatus = modGlobal.League.SalaryCap - modGlobal.TeamList.Item(ctObj.TeamID).TeamSalary

        End If

        ' The current number is kept if JerseyCheck accepts it for the new team. Otherwise numbers
        ' are drawn by position until one is accepted: positions 1 and 2 draw 1 to 25, position 3
        ' draws 15 to 44, position 4 draws 30 to 54, and position 5 draws 40 to 54.
        bJersey = modJerseyCheck.JerseyCheck(ctObj.TeamID, ctObj.JerseyNum)
        If bJersey = True Then intJersey = ctObj.JerseyNum

        Do Until bJersey = True

            If ctObj.Position = 1 Then
                intJersey = Int(25 * Rnd()) + 1
            ElseIf ctObj.Position = 2 Then
                intJersey = Int(25 * Rnd()) + 1
            ElseIf ctObj.Position = 3 Then
                intJersey = Int(30 * Rnd()) + 15
            ElseIf ctObj.Position = 4 Then
                intJersey = Int(25 * Rnd()) + 30
            ElseIf ctObj.Position = 5 Then
                intJersey = Int(15 * Rnd()) + 40
            End If

            bJersey = modJerseyCheck.JerseyCheck(ctObj.TeamID, intJersey)

        Loop

        ctObj.JerseyNum = intJersey

        ' NumPlayers is raised first so the search below can reach the new last slot. The player
        ' takes the first empty slot, and setting intHand to NumPlayers ends the loop.
        modGlobal.TeamList.Item(ctObj.TeamID).NumPlayers = modGlobal.TeamList.Item(ctObj.TeamID).NumPlayers + 1

        For intHand = 1 To modGlobal.TeamList.Item(ctObj.TeamID).NumPlayers

            If modGlobal.TeamList.Item(ctObj.TeamID).GetCurrentPlayers(intHand) = 0 Then
                modGlobal.TeamList.Item(ctObj.TeamID).SetCurrentPlayers(ctObj.PlayerID, intHand)
                intHand = modGlobal.TeamList.Item(ctObj.TeamID).NumPlayers
            End If

        Next intHand

        ' The player takes the first empty one of the 15 depth-chart slots. If none is free, the
        ' player stays off the depth chart.
        For intHand = 1 To 15

            If modGlobal.TeamList.Item(ctObj.TeamID).GetDepthChart(intHand) = 0 Then
                modGlobal.TeamList.Item(ctObj.TeamID).SetDepthChart(ctObj.PlayerID, intHand)
                intHand = 15
            End If

        Next intHand

        ' All three attitudes are reset to 100 for the new team.
        ctObj.AttitudeO = 100
        ctObj.AttitudeT = 100
        ctObj.AttitudeC = 100

        ' The depth chart is rebuilt through CRosterSetup when the team has a first coach and one
        ' of these holds: outside local mode the GM is not human, in local mode that coach is not
        ' human, or AutoDepth is on.
        If modGlobal.TeamList.Item(ctObj.TeamID).GetCoachID(1) > 0 Then
            If ((modGlobal.League.LocalMode = False And modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(ctObj.TeamID).GMID).IsHuman = False) Or (modGlobal.League.LocalMode = True And modGlobal.NonPlayerList.Item(modGlobal.TeamList.Item(ctObj.TeamID).GetCoachID(1)).IsHuman = False) Or modGlobal.League.AutoDepth = True) Then
                Call tSetup.Initialize(ctObj.TeamID, False)
            End If
        End If

        ctObj = Nothing

        ' The player is re-read through iPID because ctObj was released. The total covers all
        ' seven contract years, of which years 3 to 7 are cleared to 0 here.
        lValue = 0

        For intPass = 1 To 7
            If intPass > 2 Then Call modGlobal.PlayerList.Item(iPID).SetContractYear(0, intPass)
            lValue = lValue + modGlobal.PlayerList.Item(iPID).GetContractYear(intPass)
        Next intPass

        modGlobal.PlayerList.Item(iPID).ContractValue = lValue


    End Sub

End Module
