''' <summary>
''' Writes one SeasonPrev row per team into the saved league database. Teams are bubble-sorted by
''' PowerRankTeam score, highest first. Two more index orderings are built: points scored per game
''' (descending) and points allowed per game (ascending), and a team's position in each becomes its
''' rank. Walking teams in power order and counting per conference and division gives those ranks.
''' Each row also stores up to 12 depth-chart players with their current per-game stats, read from
''' League, TeamList, TeamStatsList and CurrentStatsList.
''' </summary>
Module modProcesses
    Public Sub SeasonPreview()
        Dim i As Short
        Dim Seed(32) As Short
        Dim pwr(32) As Object

        Dim TeamIDs(32) As Short
        Dim tmpSHORT As Object
        Dim tID As Short
        Dim a As Short
        Dim j As Short
        Dim k As Short
        Dim db1 As DAO.Database
        Dim T1 As DAO.Recordset
        Dim ConfPos(2) As Short
        Dim DivPos(8) As Short
        Dim TmpNum(32) As Short
        Dim TmpNum2(32) As Short
        ' All arrays are used from index 1, so index 0 stays unused; DivPos and ConfPos are the
        ' running per-division and per-conference counters.
        For i = 1 To 8
            DivPos(i) = 0
        Next i
        For i = 1 To 2
            ConfPos(i) = 0
        Next i
        For i = 1 To League.NumTeams
            pwr(i) = PowerRankTeam(TeamList.Item(i).TeamID)
            TeamIDs(i) = TeamList.Item(i).TeamID
        Next i
        ' Bubble sort over NumTeams passes that swaps pwr and TeamIDs together, so TeamIDs(1) ends
        ' up as the strongest team; for example, scores 50 then 80 are swapped to 80 then 50.
        For i = 1 To League.NumTeams
            For a = 1 To League.NumTeams - 1
                If pwr(a) < pwr(a + 1) Then
                    tmpSHORT = pwr(a)
                    pwr(a) = pwr(a + 1)
                    pwr(a + 1) = tmpSHORT
                    tID = TeamIDs(a)
                    TeamIDs(a) = TeamIDs(a + 1)
                    TeamIDs(a + 1) = tID
                End If
            Next a
        Next i
        For i = 1 To League.NumTeams
            ' A team with no games gets TeamG 1 to avoid dividing by zero, and this change stays
            ' on the stats object, so the later divisions also use 1.
            If TeamStatsList.Item(i).TeamG = 0 Then
                TeamStatsList.Item(i).TeamG = 1
            End If
            ' Seed is Short, so the average is rounded on assignment, for example 205 points over
            ' 2 games gives 102.5, which is stored as 102.
            Seed(i) = TeamStatsList.Item(i).TeamPoints / TeamStatsList.Item(i).TeamG
            TmpNum(i) = i
        Next i
        ' Sorts descending while TmpNum carries the original indexes along, so the index stored at
        ' position j holds scoring rank j.
        For i = 1 To League.NumTeams
            For a = 1 To League.NumTeams - 1
                If Seed(a) < Seed(a + 1) Then
                    tmpSHORT = Seed(a)
                    Seed(a) = Seed(a + 1)
                    Seed(a + 1) = tmpSHORT
                    tID = TmpNum(a)
                    TmpNum(a) = TmpNum(a + 1)
                    TmpNum(a + 1) = tID
                End If
            Next a
        Next i
        For i = 1 To League.NumTeams
            Seed(i) = TeamStatsList.Item(i).OpponentPoints / TeamStatsList.Item(i).TeamG
            TmpNum2(i) = i
        Next i
        For i = 1 To League.NumTeams
            For a = 1 To League.NumTeams - 1
                ' The comparison is reversed here, so the fewest points allowed sorts to position
                ' 1.
                If Seed(a) > Seed(a + 1) Then
                    tmpSHORT = Seed(a)
                    Seed(a) = Seed(a + 1)
                    Seed(a + 1) = tmpSHORT
                    tID = TmpNum2(a)
                    TmpNum2(a) = TmpNum2(a + 1)
                    TmpNum2(a + 1) = tID
                End If
            Next a
        Next i
        DAODBEngine_definst.SetOption(62, 15000)
        db1 = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\commish.coa", True, False, ";pwd=YOUR_DB_PASSWORD")
        T1 = db1.OpenRecordset("SeasonPrev")
        For i = 1 To League.NumTeams
            Dim tmpTeam As clsTeam
            tmpTeam = TeamList.Item(TeamIDs(i))
            ' Teams arrive in power order, so each increment gives this team its rank within its
            ' conference and division. ConferenceID must be 1–2 and DivisionID 1–8 to stay inside
            ' the arrays.
            ConfPos(tmpTeam.ConferenceID) = ConfPos(tmpTeam.ConferenceID) + 1
            DivPos(tmpTeam.DivisionID) += +1
            'add record with appropriate data
            T1.AddNew()
            T1.Fields("TeamID").Value = tmpTeam.TeamID
            T1.Fields("ConfID").Value = tmpTeam.ConferenceID
            T1.Fields("DivID").Value = tmpTeam.DivisionID
            T1.Fields("ConfRank").Value = ConfPos(tmpTeam.ConferenceID)
            T1.Fields("DivRank").Value = DivPos(tmpTeam.DivisionID)
            T1.Fields("Wins").Value = tmpTeam.Wins
            T1.Fields("Losses").Value = tmpTeam.Losses
            ' Format stores a one-decimal string such as "102.5" rather than a number.
            T1.Fields("PtsScored").Value = Format(TeamStatsList.Item(tmpTeam.TeamID).TeamPoints / TeamStatsList.Item(tmpTeam.TeamID).TeamG, "0.0")
            For j = 1 To League.NumTeams
                If TmpNum(j) = tmpTeam.TeamID Then
                    'this is the team's rank
                    T1.Fields("PtsScoredRank").Value = j
                End If
            Next j
            T1.Fields("PtsAllowed").Value = Format(TeamStatsList.Item(tmpTeam.TeamID).OpponentPoints / TeamStatsList.Item(tmpTeam.TeamID).TeamG, "0.0")
            For j = 1 To League.NumTeams
                If TmpNum2(j) = tmpTeam.TeamID Then
                    'this is the team's rank
                    T1.Fields("PtsAllowedRank").Value = j
                End If
            Next j
            T1.Fields("CoachID").Value = tmpTeam.GetCoachID(1)
            For j = 1 To 12
                k = j

                ' An empty depth-chart slot writes only PlayerID 0 and leaves that slot's stat
                ' fields unset.
                If tmpTeam.GetDepthChart(k) > 0 Then
                    T1.Fields("PlayerID" & CStr(j)).Value = tmpTeam.GetDepthChart(k)
                    T1.Fields("PPG" & CStr(j)).Value = CurrentStatsList.Item(tmpTeam.GetDepthChart(k)).PPG
                    T1.Fields("APG" & CStr(j)).Value = CurrentStatsList.Item(tmpTeam.GetDepthChart(k)).APG
                    T1.Fields("RPG" & CStr(j)).Value = CurrentStatsList.Item(tmpTeam.GetDepthChart(k)).RPG
                    T1.Fields("BPG" & CStr(j)).Value = CurrentStatsList.Item(tmpTeam.GetDepthChart(k)).BPG
                    T1.Fields("SPG" & CStr(j)).Value = CurrentStatsList.Item(tmpTeam.GetDepthChart(k)).SPG
                    T1.Fields("FG" & CStr(j)).Value = CurrentStatsList.Item(tmpTeam.GetDepthChart(k)).FGPct
                    T1.Fields("FT" & CStr(j)).Value = CurrentStatsList.Item(tmpTeam.GetDepthChart(k)).FTPct
                Else
                    T1.Fields("PlayerID" & CStr(j)).Value = 0
                End If
            Next j
            ' Update commits the row that AddNew opened, and it must run before the next AddNew.
            T1.Update()
            tmpTeam = Nothing
        Next i
        T1.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(T1)
        db1.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db1)
    End Sub

End Module
