' Simulates the slam dunk and long distance shootout contests, records each champion, and shows
' the results on this form. The two simulation methods roll random scores, write them onto the
' contestants in PlayerList, and add an Awards row for the winner to the working save database.
' They then set the matching League flag and call their display method. Each display method
' rebuilds the standings from the stored round scores rather than from the simulation's local
' arrays, so it depends on the simulation having run first, including its one-point tiebreak.
Imports DAO

Partial Public Class frmDaySchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exposes labShooter, the three-point name labels: slots 0 to 7 take the entrants in
    ''' PlayerList order, and slots 8 to 10 take the three finalists.
    ''' </summary>
    Private ReadOnly Property threelabels() As Label()
        Get
            Return labShooter
        End Get
    End Property
    Private ReadOnly Property threetext() As Label()
        Get
            Return labShooterScore
        End Get
    End Property
    ''' <summary>
    ''' Exposes labDunkPlayer: slots 0 to 3 take the entrants, and slots 4 and 5 take the two
    ''' finalists.
    ''' </summary>
    Private ReadOnly Property dunklabels() As Label()
        Get
            Return labDunkPlayer
        End Get
    End Property
    Private ReadOnly Property dunktext() As Label()
        Get
            Return labDunkScore
        End Get
    End Property

    ''' <summary>
    ''' Slots 1 to 4 of each array are used and slot 0 is ignored. PlayerList is indexed by the
    ''' stored PlayerID, so a player's PlayerID must equal its position in PlayerList.
    ''' </summary>
    Private Sub gotoDunkResults()
        'Simulate Dunk contest and save winner to DB
        Dim x, y, YBest, temp As Short
        Dim db As Database
        Dim rs As Recordset
        Dim r As Short
        Dim PlayerPoints(4) As Short
        Dim DunkPlayerID(4) As Short
        Dim MaxPoints As Short
        Dim max1 As Short
        Dim max2 As Short
        Dim DunkScores(4) As Short

        For y = 1 To 4
            PlayerPoints(y) = 0
            DunkScores(y) = 0
        Next y

        'Get players signed up for dunk contest
        x = 1
        ' Expects exactly four flagged players. A fifth would index past DunkPlayerID(4), and
        ' fewer would leave slots at 0 that are later used as PlayerList indices.
        For y = 1 To PlayerList.Count
            If PlayerList(y).DunkContestant = True Then
                DunkPlayerID(x) = PlayerList(y).PlayerID
                x = x + 1
            End If
        Next y

        For y = 1 To 4
            For r = 1 To 2
                For x = 1 To 5
                    ' Each dunk scores 3 to 10 (Int of 0 to 7.99, plus 3). Two rounds of five
                    ' dunks give a total from 30 to 100.
                    temp = Int(8 * Rnd()) + 3
                    PlayerPoints(y) = PlayerPoints(y) + temp
                Next x
            Next r
        Next y

        'adjust scores
        For y = 1 To 4
            PlayerList(DunkPlayerID(y)).DunkScore1 = PlayerPoints(y)
        Next y

        'find top 2 scores
        max1 = 0 : max2 = 0 : YBest = 0 : MaxPoints = 0
        For y = 1 To 4
            ' The strict comparison keeps the earliest slot when scores tie for the top.
            ' Show_DunkWinner resolves ties the same way, so both pick the same finalists.
            If PlayerPoints(y) > MaxPoints Then
                MaxPoints = PlayerPoints(y)
                max1 = y
            End If
        Next y
        For y = 1 To 4
            ' max2 holds the runner-up's score and YBest holds its slot, because max1 already
            ' names the leader's slot.
            If PlayerPoints(y) > max2 And y <> max1 Then
                max2 = PlayerPoints(y)
                YBest = y
            End If
        Next y

        For y = 1 To 4
            If y = max1 Or y = YBest Then
                ' Only the two finalists dunk again, with the same 30 to 100 range. The other two
                ' keep 0 so they sort below any finalist.
                For r = 1 To 2
                    For x = 1 To 5
                        temp = Int(8 * Rnd()) + 3
                        DunkScores(y) = DunkScores(y) + temp
                    Next x
                Next r
            Else
                DunkScores(y) = 0
            End If
        Next y

        'reset player points
        For y = 1 To 4
            PlayerList(DunkPlayerID(y)).DunkScore2 = DunkScores(y)
        Next y

        'find winner of round 2
        For y = 1 To 4
            ' Bubble sort, descending by round-two score. PlayerPoints and DunkPlayerID move with
            ' each swap, so slot 1 ends up holding the champion. The strict less-than leaves tied
            ' players in their original order, so on a tie the earlier entrant stays first.
            For x = 1 To 4 - 1
                If DunkScores(x) < DunkScores(x + 1) Then
                    temp = DunkScores(x)
                    max1 = PlayerPoints(x)
                    max2 = DunkPlayerID(x)
                    DunkScores(x) = DunkScores(x + 1)
                    PlayerPoints(x) = PlayerPoints(x + 1)
                    DunkPlayerID(x) = DunkPlayerID(x + 1)
                    DunkScores(x + 1) = temp
                    PlayerPoints(x + 1) = max1
                    DunkPlayerID(x + 1) = max2
                End If
            Next x
        Next y
        ' Slots 3 and 4 now hold the eliminated players, each with a round-two score of 0. One
        ' swap orders them by their round-one points.
        If PlayerPoints(3) < PlayerPoints(4) Then
            temp = PlayerPoints(3)
            max1 = DunkPlayerID(3)
            PlayerPoints(3) = PlayerPoints(4)
            DunkPlayerID(3) = DunkPlayerID(4)
            PlayerPoints(4) = temp
            DunkPlayerID(4) = max1
        End If

        ' Show_DunkWinner declares the winner only on a strictly higher DunkScore2, so this extra
        ' point settles a tied final in favour of the player sorted first. For example, two
        ' finalists on 65 become 66 and 65.
        PlayerList(DunkPlayerID(1)).DunkScore2 = PlayerList(DunkPlayerID(1)).DunkScore2 + 1 'add one to final round to break a tie

        ' Raises the lock limit before writing. The database is opened exclusive and writable, and
        ' a single Awards row is appended.
        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
        rs = db.OpenRecordset("Awards")
        rs.AddNew()
        rs.Fields("PlayerID").Value = PlayerList(DunkPlayerID(1)).UniqueID
        rs.Fields("PlayerName").Value = PlayerList(DunkPlayerID(1)).GetFirstName & " " & PlayerList(DunkPlayerID(1)).GetLastName
        rs.Fields("Season").Value = League.SeasonID
        rs.Fields("AwardName").Value = "Slam Dunk Contest Champion"
        rs.Update()
        rs.Close()
        ' Releases the DAO COM objects right after closing them, so the save file is not left with
        ' open references.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        db.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

        ' The flag is set only after the award row has been written.
        League.DunkDone = True
        Show_DunkWinner()


    End Sub

    Private Sub gotoThreesResults()
        'Simulate Long distence shoot contest and save winner to DB
        Dim x, y, YBest, YBest2, temp As Short
        Dim db As Database
        Dim rs As Recordset
        Dim r As Short
        ' Same structure as the dunk contest, with eight entrants and three finalists. The
        ' DunkPlayerID and DunkScores names are reused for the shooters and their round-two
        ' scores.
        Dim PlayerPoints(8) As Short
        Dim DunkPlayerID(8) As Short
        Dim MaxPoints As Short
        Dim max1 As Short
        Dim max2 As Short
        Dim max3 As Short
        Dim DunkScores(8) As Short

        For y = 1 To 8
            PlayerPoints(y) = 0
            DunkScores(y) = 0
        Next y

        'Get players signed up for three point contest
        x = 1
        ' Expects exactly eight players flagged with ThreeContestant.
        For y = 1 To PlayerList.Count
            If PlayerList(y).ThreeContestant = True Then
                DunkPlayerID(x) = PlayerList(y).PlayerID
                x = x + 1
            End If
        Next y

        For y = 1 To 8
            For r = 1 To 20
                ' There are 20 one-point shots. A shot hits when a roll from 1 to 80 is at or
                ' below GetFG3(1). For example, a value of 40 hits half the time.
                temp = Int(80 * Rnd()) + 1
                If temp <= PlayerList(DunkPlayerID(y)).GetFG3(1) Then
                    PlayerPoints(y) = PlayerPoints(y) + 1
                End If
            Next r

            For r = 1 To 5
                ' There are five two-point shots, rolled from 1 to 75, so the same rating hits
                ' slightly more often (40 of 75). Round totals range from 0 to 30.
                temp = Int(75 * Rnd()) + 1
                If temp <= PlayerList(DunkPlayerID(y)).GetFG3(1) Then
                    PlayerPoints(y) = PlayerPoints(y) + 2
                End If
            Next r
        Next y


        'adjust score first round scores
        For y = 1 To 8
            PlayerList(DunkPlayerID(y)).ThreeScore1 = PlayerPoints(y)
        Next y

        'find top 3 scores
        MaxPoints = 0 : max1 = 0 : max2 = 0 : max3 = 0 : YBest = 0 : YBest2 = 0
        For y = 1 To 8
            If PlayerPoints(y) > MaxPoints Then
                MaxPoints = PlayerPoints(y)
                max1 = y
            End If
        Next y
        For y = 1 To 8
            ' Finds the second and third places the same way as the leader. Each pass skips the
            ' slots already chosen, and on a tie the earliest slot wins.
            If PlayerPoints(y) > max2 And y <> max1 Then
                max2 = PlayerPoints(y)
                YBest = y
            End If
        Next y
        For y = 1 To 8
            If PlayerPoints(y) > max3 And y <> max1 And y <> YBest Then
                max3 = PlayerPoints(y)
                YBest2 = y
            End If
        Next y

        For y = 1 To 8
            ' Only the three finalists shoot a second round, with the same shot mix. Everyone else
            ' is fixed at 0.
            If y = max1 Or y = YBest Or y = YBest2 Then
                For r = 1 To 20
                    temp = Int(80 * Rnd()) + 1
                    If temp <= PlayerList(DunkPlayerID(y)).GetFG3(1) Then
                        DunkScores(y) = DunkScores(y) + 1
                    End If
                Next r

                For r = 1 To 5
                    temp = Int(75 * Rnd()) + 1
                    If temp <= PlayerList(DunkPlayerID(y)).GetFG3(1) Then
                        DunkScores(y) = DunkScores(y) + 2
                    End If
                Next r
            Else
                DunkScores(y) = 0
            End If
        Next y

        'reset player points
        For y = 1 To 8
            PlayerList(DunkPlayerID(y)).ThreeScore2 = DunkScores(y)
        Next y

        'find winner of round 2
        For y = 1 To 8
            ' Sorts all eight slots descending by round-two score, carrying round-one points and
            ' IDs along. Slot 1 becomes the champion, and ties keep their original order.
            For x = 1 To 8 - 1
                If DunkScores(x) < DunkScores(x + 1) Then
                    temp = DunkScores(x)
                    max1 = PlayerPoints(x)
                    max2 = DunkPlayerID(x)
                    DunkScores(x) = DunkScores(x + 1)
                    PlayerPoints(x) = PlayerPoints(x + 1)
                    DunkPlayerID(x) = DunkPlayerID(x + 1)
                    DunkScores(x + 1) = temp
                    PlayerPoints(x + 1) = max1
                    DunkPlayerID(x + 1) = max2
                End If
            Next x
        Next y

        'break tie of extra points.
        'find winner of round 1
        For y = 4 To 8
            ' Reorders only slots 4 to 8, the eliminated shooters with round-two scores of 0, by
            ' their round-one points. The finalists in slots 1 to 3 are untouched.
            For x = 4 To 8 - 1
                If PlayerPoints(x) < PlayerPoints(x + 1) Then
                    temp = DunkScores(x)
                    max1 = PlayerPoints(x)
                    max2 = DunkPlayerID(x)
                    DunkScores(x) = DunkScores(x + 1)
                    PlayerPoints(x) = PlayerPoints(x + 1)
                    DunkPlayerID(x) = DunkPlayerID(x + 1)
                    DunkScores(x + 1) = temp
                    PlayerPoints(x + 1) = max1
                    DunkPlayerID(x + 1) = max2
                End If
            Next x
        Next y

        ' Gives the sorted leader a one-point edge, so the strict comparisons in Show_ThreeWinner
        ' select this player even from a tied final.
        PlayerList(DunkPlayerID(1)).ThreeScore2 = PlayerList(DunkPlayerID(1)).ThreeScore2 + 1 'add one to final round to break a tie

        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
        rs = db.OpenRecordset("Awards")
        rs.AddNew()
        rs.Fields("PlayerID").Value = PlayerList(DunkPlayerID(1)).UniqueID
        rs.Fields("PlayerName").Value = PlayerList(DunkPlayerID(1)).GetFirstName & " " & PlayerList(DunkPlayerID(1)).GetLastName
        rs.Fields("Season").Value = League.SeasonID
        rs.Fields("AwardName").Value = "Long Distance Shootout Champion"
        rs.Update()
        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        db.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

        League.ThreePointDone = True
        Show_ThreeWinner()


    End Sub

    ''' <summary>
    ''' Rebuilds the standings from the stored DunkScore1 and DunkScore2 values. It fills the
    ''' entrant and finalist labels, then shows the winner's photo, team logo and name.
    ''' </summary>
    Private Sub Show_DunkWinner()
        Dim x As Short
        Dim BestScore(2) As Short
        Dim BestID(2) As Short

        BestScore(1) = 0 : BestScore(2) = 0
        BestID(1) = 0 : BestID(2) = 0
        ' Starts at -1 so the first contestant lands in label 0.
        x = -1
        For y As Short = 1 To PlayerList.Count 'get Dunk Contestant 
            If PlayerList(y).DunkContestant = True Then
                x = x + 1
                ' Players with a TeamID of 0 or less get no team abbreviation, and later no logo.
                If PlayerList(y).TeamID > 0 Then
                    dunklabels(x).Text = PlayerList(y).GetFirstName & " " & PlayerList(y).GetLastName & vbNewLine & "#" & PlayerList(y).JerseyNum & " - " & ConvertPosition(PlayerList(y).Position) & " - " & TeamList(PlayerList(y).TeamID).GetTeamAbbrev
                Else
                    dunklabels(x).Text = PlayerList(y).GetFirstName & " " & PlayerList(y).GetLastName & vbNewLine & "#" & PlayerList(y).JerseyNum & " - " & ConvertPosition(PlayerList(y).Position)
                End If

                dunktext(x).Text = PlayerList(y).DunkScore1
                'sort scores
                If PlayerList(y).DunkScore1 > BestScore(1) Then
                    BestScore(2) = BestScore(1)
                    BestID(2) = BestID(1)
                    BestScore(1) = PlayerList(y).DunkScore1
                    BestID(1) = PlayerList(y).PlayerID
                ElseIf PlayerList(y).DunkScore1 > BestScore(2) Then
                    BestScore(2) = PlayerList(y).DunkScore1
                    BestID(2) = PlayerList(y).PlayerID
                End If
            End If
        Next y
        'find the top 2 open spots
        For y As Short = 4 To 5
            ' Labels 4 and 5 take the finalists: y minus 3 maps them to BestID 1 and 2.
            dunklabels(y).Text = PlayerList(BestID(y - 3)).GetFirstName & " " & PlayerList(BestID(y - 3)).GetLastName
            dunktext(y).Text = PlayerList(BestID(y - 3)).DunkScore2
        Next y

        ' A strictly higher round-two score picks the first finalist. Otherwise the second
        ' finalist is shown, which covers an equal score as well.
        If PlayerList(BestID(1)).DunkScore2 > PlayerList(BestID(2)).DunkScore2 Then
            ' The photo is loaded without an existence check, while the logo below is checked with
            ' fileExists first.
            imgDunkWinner.Image = System.Drawing.Image.FromFile(League.GetPhotoPath() & PlayerList(BestID(1)).GetPhoto)
            If PlayerList(BestID(1)).TeamID > 0 Then
                If fileExists(League.GetLogoPath & TeamList(PlayerList(BestID(1)).TeamID).GetLogoPath) = True Then
                    imgDunkWinnerTeam.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList(PlayerList(BestID(1)).TeamID).GetLogoPath)
                Else
                    imgDunkWinnerTeam.Image = Nothing
                End If
            Else
                imgDunkWinnerTeam.Image = Nothing
            End If
            labDunkWinner.Text = PlayerList(BestID(1)).GetFirstName & " " & PlayerList(BestID(1)).GetLastName
        Else
            imgDunkWinner.Image = System.Drawing.Image.FromFile(League.GetPhotoPath() & PlayerList(BestID(2)).GetPhoto)
            If PlayerList(BestID(2)).TeamID > 0 Then
                If fileExists(League.GetLogoPath & TeamList(PlayerList(BestID(2)).TeamID).GetLogoPath) = True Then
                    imgDunkWinnerTeam.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList(PlayerList(BestID(2)).TeamID).GetLogoPath)
                Else
                    imgDunkWinnerTeam.Image = Nothing
                End If
            Else
                imgDunkWinnerTeam.Image = Nothing
            End If

            labDunkWinner.Text = PlayerList(BestID(2)).GetFirstName & " " & PlayerList(BestID(2)).GetLastName
        End If


        fraDunk.Visible = True


        ' Calls PSDoevents 2000 times after the panel is made visible, before returning to the
        ' caller.
        For x = 1 To 2000
            PSDoevents()
        Next x



    End Sub

    ''' <summary>
    ''' Works like Show_DunkWinner for the shootout, with entrants in labels 0 to 7 and three
    ''' finalists in labels 8 to 10.
    ''' </summary>
    Private Sub Show_ThreeWinner()
        Dim x, y As Short
        Dim BestScore(3) As Short
        Dim BestID(3) As Short

        For y = 1 To 3
            BestID(y) = 0
            BestScore(y) = 0
        Next y
        x = -1
        For y = 1 To PlayerList.Count 'get three point contestants
            If PlayerList(y).ThreeContestant = True Then
                x = x + 1
                If PlayerList(y).TeamID > 0 Then
                    threelabels(x).Text = PlayerList(y).GetFirstName & " " & PlayerList(y).GetLastName & vbNewLine & "#" & PlayerList(y).JerseyNum & " - " & ConvertPosition(PlayerList(y).Position) & " - " & TeamList(PlayerList(y).TeamID).GetTeamAbbrev
                Else
                    threelabels(x).Text = PlayerList(y).GetFirstName & " " & PlayerList(y).GetLastName & vbNewLine & "#" & PlayerList(y).JerseyNum & " - " & ConvertPosition(PlayerList(y).Position)
                End If

                threetext(x).Text = PlayerList(y).ThreeScore1
                'sort scores
                If PlayerList(y).ThreeScore1 > BestScore(1) Then
                    BestScore(3) = BestScore(2)
                    BestID(3) = BestID(2)
                    BestScore(2) = BestScore(1)
                    BestID(2) = BestID(1)
                    BestScore(1) = PlayerList(y).ThreeScore1
                    BestID(1) = PlayerList(y).PlayerID
                ElseIf PlayerList(y).ThreeScore1 > BestScore(2) Then
                    BestScore(3) = BestScore(2)
                    BestID(3) = BestID(2)
                    BestScore(2) = PlayerList(y).ThreeScore1
                    BestID(2) = PlayerList(y).PlayerID
                ElseIf PlayerList(y).ThreeScore1 > BestScore(3) Then
                    BestScore(3) = PlayerList(y).ThreeScore1
                    BestID(3) = PlayerList(y).PlayerID
                End If
            End If
        Next y
        'find the top 3 open spots
        For y = 8 To 10
            ' y minus 7 maps labels 8, 9 and 10 to BestID 1, 2 and 3.
            threelabels(y).Text = PlayerList(BestID(y - 7)).GetFirstName & " " & PlayerList(BestID(y - 7)).GetLastName
            threetext(y).Text = PlayerList(BestID(y - 7)).ThreeScore2
        Next y

        'get the winner image if no tie between the top 2 or 3 best scores 
        If PlayerList(BestID(1)).ThreeScore2 > PlayerList(BestID(2)).ThreeScore2 And PlayerList(BestID(1)).ThreeScore2 > PlayerList(BestID(3)).ThreeScore2 Then
            imgThreeWinner.Image = System.Drawing.Image.FromFile(League.GetPhotoPath() & PlayerList(BestID(1)).GetPhoto)
            If PlayerList(BestID(1)).TeamID > 0 Then
                If fileExists(League.GetLogoPath & TeamList(PlayerList(BestID(1)).TeamID).GetLogoPath) = True Then
                    imgThreeWinnerTeam.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList(PlayerList(BestID(1)).TeamID).GetLogoPath)
                Else
                    imgThreeWinnerTeam.Image = Nothing
                End If
            Else
                imgThreeWinnerTeam.Image = Nothing
            End If
            labThreeWinner.Text = PlayerList(BestID(1)).GetFirstName & " " & PlayerList(BestID(1)).GetLastName
        ElseIf PlayerList(BestID(2)).ThreeScore2 > PlayerList(BestID(1)).ThreeScore2 And PlayerList(BestID(2)).ThreeScore2 > PlayerList(BestID(3)).ThreeScore2 Then
            imgThreeWinner.Image = System.Drawing.Image.FromFile(League.GetPhotoPath() & PlayerList(BestID(2)).GetPhoto)
            If PlayerList(BestID(2)).TeamID > 0 Then
                If fileExists(League.GetLogoPath & TeamList(PlayerList(BestID(2)).TeamID).GetLogoPath) = True Then
                    imgThreeWinnerTeam.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList(PlayerList(BestID(2)).TeamID).GetLogoPath)
                Else
                    imgThreeWinnerTeam.Image = Nothing
                End If
            Else
                imgThreeWinnerTeam.Image = Nothing
            End If
            labThreeWinner.Text = PlayerList(BestID(2)).GetFirstName & " " & PlayerList(BestID(2)).GetLastName
        Else
            imgThreeWinner.Image = System.Drawing.Image.FromFile(League.GetPhotoPath() & PlayerList(BestID(3)).GetPhoto)
            If PlayerList(BestID(3)).TeamID > 0 Then
                If fileExists(League.GetLogoPath & TeamList(PlayerList(BestID(3)).TeamID).GetLogoPath) = True Then
                    imgThreeWinnerTeam.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList(PlayerList(BestID(3)).TeamID).GetLogoPath)
                Else
                    imgThreeWinnerTeam.Image = Nothing
                End If
            Else
                imgThreeWinnerTeam.Image = Nothing
            End If
            labThreeWinner.Text = PlayerList(BestID(3)).GetFirstName & " " & PlayerList(BestID(3)).GetLastName
        End If

        ' The frame is made visible after all labels and images are filled, and PSDoevents is then
        ' called 2000 times as in the dunk display.
        fraThree.Visible = True

        For x = 1 To 2000
            PSDoevents()
        Next x

    End Sub


End Class
