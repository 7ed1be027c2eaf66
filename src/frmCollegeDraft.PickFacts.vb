' Builds one random line of trivia about a just-drafted player for the draft form, from the
' drafting team `e` and the player `i`. GetDraftFact rolls a number from 1 to 45 and picks a fact
' category from it. Categories that find nothing set DoOn to False, and the loop rolls again until
' one succeeds. Some facts come from the shared TeamList, PlayerList, CurrentStatsList,
' CollegeList, CountryList and League objects. The draft-history facts open the saved working
' database and scan its Draft table. DraftRound and DraftPick must already hold this player's pick
' when the function is called.
Option Strict Off
Option Explicit On
Partial Public Class frmCollegeDraft
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' `e` is used only as a TeamList index and `i` as a PlayerList and CurrentStatsList index;
    ''' neither is assigned, so ByRef has no effect on the caller here.
    ''' </summary>
    Private Function GetDraftFact(ByRef e As Short, ByRef i As Short) As String

        Dim ss As Short
        Dim SS1, SS2 As Short
        Dim NewStatStr As String
        Dim dbPB As DAO.Database
        Dim DraftRS As DAO.Recordset
        Dim college As String
        Dim DoOn As Boolean

        ' DoOn means "a fact was produced". Each pass of the loop must set it, because the loop
        ' only ends when it is True.
        NewStatStr = ""
        DoOn = False
        Do While DoOn = False
            ' Rnd returns a value in [0, 1), so this gives a whole number from 1 to 45. Rolls 3 to
            ' 11 always succeed and rolls 1 and 2 end with an empty string, so each pass has at
            ' least 11 chances in 45 of ending the loop.
            ss = Int(Rnd() * 45) + 1
            If ss <= 2 Then
                ' A roll of 1 or 2 deliberately returns an empty fact.
                DoOn = True
                NewStatStr = ""
            ElseIf ss <= 5 Then
                DoOn = True
                NewStatStr = TeamList.Item(e).GetCityName & " was " & TeamList.Item(e).Wins & _
                    "-" & TeamList.Item(e).Losses & " last season"

            ElseIf ss <= 8 Then
                DoOn = True
                NewStatStr = Format(CurrentStatsList.Item(i).PPG, "0.0") & " PPG last season for " & PlayerList.Item(i).GetCollege

            ElseIf ss <= 11 Then
                DoOn = True
                ' Positions 1 to 3 show assists and steals; any higher position shows rebounds and
                ' blocks.
                If PlayerList.Item(i).Position <= 3 Then
                    NewStatStr = Format(CurrentStatsList.Item(i).PPG, "0.0") & " PPG   " & _
                    Format(CurrentStatsList.Item(i).APG, "0.0") & " APG   " & _
                    Format(CurrentStatsList.Item(i).SPG, "0.0") & " SPG last season"
                Else
                    NewStatStr = Format(CurrentStatsList.Item(i).PPG, "0.0") & " PPG   " & _
                    Format(CurrentStatsList.Item(i).RPG, "0.0") & " RPG   " & _
                    Format(CurrentStatsList.Item(i).BPG, "0.0") & " BPG last season"
                End If
            ElseIf ss <= 14 Then
                ' The player's college text is looked up first as a college, then as a country. If
                ' it is neither, the roll is wasted and the loop rolls again.
                If CollegeList.Item(PlayerList.Item(i).GetCollege) Is Nothing Then
                    If CountryList.Item(PlayerList.Item(i).GetCollege) Is Nothing Then
                        DoOn = False
                    Else
                        DoOn = True
                        ' The wording treats a count of 1 as meaning this player is the first, so
                        ' NumDrafted is expected to already include this pick.
                        If CountryList.Item(PlayerList.Item(i).GetCollege).NumDrafted = 1 Then
                            NewStatStr = "First player ever drafted from " & PlayerList.Item(i).GetCollege
                        Else
                            NewStatStr = PlayerList.Item(i).GetCollege & " has had " & _
                                CountryList.Item(PlayerList.Item(i).GetCollege).NumDrafted & " players drafted all-time"
                        End If

                    End If
                Else
                    DoOn = True
                    If CollegeList.Item(PlayerList.Item(i).GetCollege).NumDrafted = 1 Then
                        NewStatStr = "First player ever drafted from " & PlayerList.Item(i).GetCollege
                    Else
                        NewStatStr = PlayerList.Item(i).GetCollege & " has had " & _
                            CollegeList.Item(PlayerList.Item(i).GetCollege).NumDrafted & " players drafted all-time"

                    End If
                End If


            ElseIf ss <= 17 Then
                If CollegeList.Item(PlayerList.Item(i).GetCollege) Is Nothing Then
                    If CountryList.Item(PlayerList.Item(i).GetCollege) Is Nothing Then
                        DoOn = False
                    Else
                        ' HighestDrafted holds the overall pick, so a later round adds NumTeams
                        ' per round. An equal pick counts as highest.
                        If (PlayerList.Item(i).DraftRound - 1) * League.NumTeams + PlayerList.Item(i).DraftPick <= CountryList.Item(PlayerList.Item(i).GetCollege).HighestDrafted Then
                            NewStatStr = "Highest player ever drafted from " & PlayerList.Item(i).GetCollege
                            DoOn = True
                        Else
                            DoOn = False
                        End If
                    End If
                Else
                    ' Example with 30 teams: round 2, pick 4 gives (2 - 1) * 30 + 4 = 34. That
                    ' counts as highest if the stored value is 34 or more.
                    If (PlayerList.Item(i).DraftRound - 1) * League.NumTeams + PlayerList.Item(i).DraftPick <= CollegeList.Item(PlayerList.Item(i).GetCollege).HighestDrafted Then
                        NewStatStr = "Highest player ever drafted from " & PlayerList.Item(i).GetCollege
                        DoOn = True
                    Else
                        DoOn = False
                    End If

                End If

            ElseIf ss <= 20 And PlayerList.Item(i).DraftRound = 1 And PlayerList.Item(i).DraftPick <= 5 Then
                If CollegeList.Item(PlayerList.Item(i).GetCollege) Is Nothing Then
                    If CountryList.Item(PlayerList.Item(i).GetCollege) Is Nothing Then
                        DoOn = False
                    Else
                        DoOn = True
                        If CountryList.Item(PlayerList.Item(i).GetCollege).NumTopFivePicks = 1 Then
                            NewStatStr = "First player ever drafted in top five from " & PlayerList.Item(i).GetCollege
                        Else
                            NewStatStr = PlayerList.Item(i).GetCollege & " has had " & _
                                CountryList.Item(PlayerList.Item(i).GetCollege).NumTopFivePicks & " players drafted in the top five"
                        End If
                    End If
                Else
                    DoOn = True
                    If CollegeList.Item(PlayerList.Item(i).GetCollege).NumTopFivePicks = 1 Then
                        NewStatStr = "First player ever drafted in top five from " & PlayerList.Item(i).GetCollege
                    Else
                        NewStatStr = PlayerList.Item(i).GetCollege & " has had " & _
                            CollegeList.Item(PlayerList.Item(i).GetCollege).NumTopFivePicks & " players drafted in the top five"
                    End If
                End If

            ElseIf ss <= 23 And PlayerList.Item(i).DraftRound = 1 And PlayerList.Item(i).DraftPick = 1 Then
                ' Reached for rolls up to 23 only when this is the first overall pick. Rolls of 18
                ' to 20 that failed the top-five test above can also arrive here.
                If CollegeList.Item(PlayerList.Item(i).GetCollege) Is Nothing Then
                    If CountryList.Item(PlayerList.Item(i).GetCollege) Is Nothing Then
                        DoOn = False
                    Else
                        DoOn = True
                        If CountryList.Item(PlayerList.Item(i).GetCollege).NumFirstPicks = 1 Then
                            NewStatStr = "First player ever drafted number one overall from " & PlayerList.Item(i).GetCollege
                        Else
                            NewStatStr = PlayerList.Item(i).GetCollege & " has had " & _
                                CountryList.Item(PlayerList.Item(i).GetCollege).NumFirstPicks & " players drafted first overall"
                        End If
                    End If
                Else
                    DoOn = True
                    If CollegeList.Item(PlayerList.Item(i).GetCollege).NumFirstPicks = 1 Then
                        NewStatStr = "First player ever drafted number one overall from " & PlayerList.Item(i).GetCollege
                    Else
                        NewStatStr = PlayerList.Item(i).GetCollege & " has had " & _
                            CollegeList.Item(PlayerList.Item(i).GetCollege).NumFirstPicks & " players drafted first overall"
                    End If
                End If

            ElseIf ss > 23 And ss <= 35 Then
                ' This category always counts as a success, whatever GetS2 returns.
                DoOn = True
                ' ss - 23 passes 1 to 12 to GetS2.
                NewStatStr = GetS2(e, ss - 23)

            ElseIf ss <= 37 Then
                ' Look for same draft pick by this team in an earlier season
                DoOn = False
                ' DAO OpenDatabase(name, True, True) opens the save exclusively and read-only.
                ' Each history branch opens and closes its own connection.
                dbPB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
                DraftRS = dbPB.OpenRecordset("SELECT * FROM Draft ORDER BY SeasonID Desc")
                Do While DraftRS.EOF = False
                    ' The Team column is compared with the city and team name joined by one space.
                    ' The current season is skipped so the player's own row cannot match.
                    If DraftRS.Fields("SeasonID").Value < League.SeasonID And DraftRS.Fields("Round").Value = PlayerList.Item(i).DraftRound And DraftRS.Fields("Pick").Value = PlayerList.Item(i).DraftPick And DraftRS.Fields("Team").Value = TeamList.Item(e).GetCityName & " " & TeamList.Item(e).GetTeamName Then
                        DoOn = True
                        NewStatStr = TeamList.Item(e).GetCityName & " chose " & DraftRS.Fields("PlayerName").Value & " with the same pick in the " & _
                            DraftRS.Fields("SeasonID").Value & " draft"
                        ' The rows are sorted newest season first, so the first match is the most
                        ' recent one. MoveLast followed by the MoveNext below reaches EOF and
                        ' stops the scan after that match.
                        DraftRS.MoveLast()
                    End If
                    DraftRS.MoveNext()
                Loop
                ' The recordset is closed and released before its database, and both COM
                ' references are released so the file is not left open.
                DraftRS.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(DraftRS)
                dbPB.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbPB)

            ElseIf ss <= 39 Then
                ' Look for same draft pick last season
                DoOn = False
                dbPB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
                ' Subtraction binds tighter than &, so season 12 produces "WHERE SeasonID = 11".
                ' Unlike the branch above, any team's use of the pick matches here.
                DraftRS = dbPB.OpenRecordset("SELECT * FROM Draft WHERE SeasonID = " & League.SeasonID - 1)
                Do While DraftRS.EOF = False
                    ' The first row with the same round and pick wins, since only one season is
                    ' read.
                    If DraftRS.Fields("Round").Value = PlayerList.Item(i).DraftRound And DraftRS.Fields("Pick").Value = PlayerList.Item(i).DraftPick Then
                        DoOn = True
                        NewStatStr = "The " & DraftRS.Fields("Team").Value & " chose " & DraftRS.Fields("PlayerName").Value & _
                    " with that pick last season"
                        DraftRS.MoveLast()
                    End If
                    DraftRS.MoveNext()
                Loop
                DraftRS.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(DraftRS)
                dbPB.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbPB)

            ElseIf ss = 40 Then
                ' Look for same draft pick five seasons ago
                DoOn = False
                dbPB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
                ' If the league has fewer than five past seasons, no rows come back and the loop
                ' rolls again.
                DraftRS = dbPB.OpenRecordset("SELECT * FROM Draft WHERE SeasonID = " & League.SeasonID - 5)
                Do While DraftRS.EOF = False
                    If DraftRS.Fields("Round").Value = PlayerList.Item(i).DraftRound And DraftRS.Fields("Pick").Value = PlayerList.Item(i).DraftPick Then
                        DoOn = True
                        NewStatStr = "The " & DraftRS.Fields("Team").Value & " chose " & DraftRS.Fields("PlayerName").Value & _
                    " with that pick in the " & DraftRS.Fields("SeasonID").Value & " draft"
                        DraftRS.MoveLast()
                    End If
                    DraftRS.MoveNext()
                Loop
                DraftRS.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(DraftRS)
                dbPB.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbPB)

            ElseIf ss = 41 Then
                ' Look for same draft pick ten seasons ago
                DoOn = False
                dbPB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
                ' Same as the five-season lookup, but ten seasons back.
                DraftRS = dbPB.OpenRecordset("SELECT * FROM Draft WHERE SeasonID = " & League.SeasonID - 10)
                Do While DraftRS.EOF = False
                    If DraftRS.Fields("Round").Value = PlayerList.Item(i).DraftRound And DraftRS.Fields("Pick").Value = PlayerList.Item(i).DraftPick Then
                        DoOn = True
                        NewStatStr = "The " & DraftRS.Fields("Team").Value & " chose " & DraftRS.Fields("PlayerName").Value & _
                    " with that pick in the " & DraftRS.Fields("SeasonID").Value & " draft"
                        DraftRS.MoveLast()
                    End If
                    DraftRS.MoveNext()
                Loop
                DraftRS.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(DraftRS)
                dbPB.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbPB)

            ElseIf ss <= 43 Then
                ' Find last player chosen from HS, AAU, UC, Country
                If CollegeList.Item(PlayerList.Item(i).GetCollege) Is Nothing Then
                    If CountryList.Item(PlayerList.Item(i).GetCollege) Is Nothing Then
                        DoOn = False
                        ' The "none" value is never used, because DoOn is False and the query
                        ' block below is skipped.
                        college = "none"
                    Else
                        DoOn = True
                        college = PlayerList.Item(i).GetCollege
                    End If
                Else
                    DoOn = True
                    college = PlayerList.Item(i).GetCollege
                End If

                If DoOn = True Then
                    ' DoOn is reset so that success now depends only on finding an earlier-season
                    ' row.
                    DoOn = False
                    dbPB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
                    ' Doubling apostrophes keeps a name containing ' a valid SQL string literal.
                    DraftRS = dbPB.OpenRecordset("SELECT * FROM Draft WHERE College = '" & Replace(college, "'", "''") & "' ORDER BY SeasonID Desc")
                    Do While DraftRS.EOF = False
                        ' The current season is skipped, so the newest earlier row becomes the
                        ' "last player chosen". The scan then stops.
                        If DraftRS.Fields("SeasonID").Value < League.SeasonID Then
                            DoOn = True
                            NewStatStr = DraftRS.Fields("PlayerName").Value & " - last player chosen from " & college & " - Rnd " & _
                                DraftRS.Fields("Round").Value & ", Pick " & DraftRS.Fields("Pick").Value & _
                                " in " & DraftRS.Fields("SeasonID").Value
                            DraftRS.MoveLast()
                        End If
                        DraftRS.MoveNext()
                    Loop
                    DraftRS.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(DraftRS)
                    dbPB.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(dbPB)
                End If

            ElseIf ss <= 45 Then
                ' Find top player chosen from HS, AAU, UC, Country
                SS1 = 100
                SS2 = 100
                If CollegeList.Item(PlayerList.Item(i).GetCollege) Is Nothing Then
                    If CountryList.Item(PlayerList.Item(i).GetCollege) Is Nothing Then
                        DoOn = False
                        college = "none"
                    Else
                        DoOn = True
                        college = PlayerList.Item(i).GetCollege
                    End If
                Else
                    DoOn = True
                    college = PlayerList.Item(i).GetCollege
                End If

                If DoOn = True Then
                    DoOn = False
                    dbPB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
                    DraftRS = dbPB.OpenRecordset("SELECT * FROM Draft WHERE College = '" & Replace(college, "'", "''") & "' ORDER BY SeasonID Desc")
                    Do While DraftRS.EOF = False
                        If DraftRS.Fields("SeasonID").Value < League.SeasonID Then
                            ' Any earlier-season row makes the fact succeed. The first such row
                            ' always sets the text, because the start values of 100 are beaten.
                            DoOn = True
                            ' A row becomes the new best if its round is lower, or its round is
                            ' the same and its pick is lower. After a 1-10, 1-5 replaces it but 2-3 does not.
                            ' The start values of 100 let the first earlier-season row always win.
                            If DraftRS.Fields("Round").Value < SS1 OrElse (DraftRS.Fields("Round").Value = SS1 AndAlso DraftRS.Fields("Pick").Value < SS2) Then
                                SS1 = DraftRS.Fields("Round").Value
                                SS2 = DraftRS.Fields("Pick").Value
                                ' The current best is compared with this player's pick. Example:
                                ' this player went 1-8. A best of 1-3 gives the "Top player" text.
                                ' A best of 2-1 gives the "former top player" text, because this
                                ' player went higher.
                                If SS1 < PlayerList.Item(i).DraftRound OrElse (SS1 = PlayerList.Item(i).DraftRound AndAlso SS2 <= PlayerList.Item(i).DraftPick) Then
                                    NewStatStr = "Top player chosen from " & college & " was " & DraftRS.Fields("PlayerName").Value & " by the " & DraftRS.Fields("Team").Value & " in the " & DraftRS.Fields("SeasonID").Value & _
                                    " draft (" & DraftRS.Fields("Round").Value & "-" & DraftRS.Fields("Pick").Value & ")"
                                Else
                                    NewStatStr = DraftRS.Fields("PlayerName").Value & " was former top player chosen from " & college & " -- " & DraftRS.Fields("Team").Value & _
                                    " in " & DraftRS.Fields("SeasonID").Value & " (" & DraftRS.Fields("Round").Value & "-" & DraftRS.Fields("Pick").Value & ")"

                                End If
                            End If
                        End If
                        ' Unlike the other history scans, this loop never jumps to the end,
                        ' because every earlier row must be checked for a better pick.
                        DraftRS.MoveNext()
                    Loop

                    DraftRS.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(DraftRS)
                    dbPB.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(dbPB)

                End If
            End If
        Loop

        ' Holds the text from the last successful pass, which can be empty after a roll of 1 or 2.
        GetDraftFact = NewStatStr

    End Function

	
End Class
