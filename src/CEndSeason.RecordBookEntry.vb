' Enters one player's record-book candidate for a single stat key into one of four record tables,
' chosen by scope (team or league) and span (season or career). Each branch first scans places 1
' to 30 for the first stored value the new value beats. It then fills place 0 of that table with
' the player's names, team, value and the current SeasonID. Only when a beaten place was found
' does it pass the key and that place to the table's CascadeRecords. The branches differ only in
' which list they use and how the stored team is picked.
Partial Public Class CEndSeason
    ''' <summary>
    ''' Every argument is ByRef, and league branches overwrite intTeamIndex with the player's team,
    ''' so the caller sees that change. A RecordType other than "team" or "league", or an stype
    ''' other than "season" or "career", leaves every table untouched.
    ''' </summary>
    Private Sub EndPlayerSeasonRecord(ByRef strRecKey As String, ByRef intPlayerIndex As Short, ByRef intTeamIndex As Short, ByRef dblRecValue As Double, ByRef stype As String, ByRef RecordType As String)
        Dim dblNewRecord As Double
        Dim newStart, newHome, newOpp, intRecPlace, i As Short

        ' For league records, the incoming index is kept as the index into the league lists before
        ' intTeamIndex is reused for the player's own team.
        If RecordType = "league" Then newStart = intTeamIndex
        dblNewRecord = dblRecValue     ' Set what will be the new record thus far
        If RecordType = "team" Then
            If stype = "season" Then
                intRecPlace = 0
                ' The scan stops at the first place whose value is strictly lower, so a tie does
                ' not displace. For example, with places 1 to 3 holding 50, 42 and 40, a new 42
                ' gives intRecPlace 3. If no place is lower, intRecPlace stays 0.
                For i = 1 To 30
                    If TeamSeasonRecordList.Item(intTeamIndex).Item(i).GetRecordValue(strRecKey) < dblNewRecord Then
                        intRecPlace = i
                        Exit For
                    End If
                Next i
                ' Home and opponent are stored as zero in every branch.
                newHome = 0
                newOpp = 0
                ' Place 0 is written whether or not any place was beaten, so each call for this
                ' key overwrites it.
                With PlayerList.Item(CStr(intPlayerIndex))
                    TeamSeasonRecordList.Item(intTeamIndex).Item(0).SetRecordFirstName(strRecKey, .GetFirstName)
                    TeamSeasonRecordList.Item(intTeamIndex).Item(0).SetRecordLastName(strRecKey, .GetLastName)
                    TeamSeasonRecordList.Item(intTeamIndex).Item(0).SetRecordHome(strRecKey, newHome)
                    TeamSeasonRecordList.Item(intTeamIndex).Item(0).SetRecordOpp(strRecKey, newOpp)
                    TeamSeasonRecordList.Item(intTeamIndex).Item(0).SetRecordTeam(strRecKey, intTeamIndex)
                    TeamSeasonRecordList.Item(intTeamIndex).Item(0).SetRecordValue(strRecKey, dblRecValue)
                End With
                TeamSeasonRecordList.Item(intTeamIndex).Item(0).SetRecordYear(strRecKey, League.SeasonID)
                ' This runs only after place 0 is fully filled, including the year. With
                ' intRecPlace 0 it is skipped, and places 1 to 30 are not touched here.
                If (intRecPlace > 0) Then TeamSeasonRecordList.Item(intTeamIndex).CascadeRecords(strRecKey, intRecPlace)
            ElseIf stype = "career" Then    ' Handles if the record is for the career of the players
                intRecPlace = 0
                For i = 1 To 30
                    ' These are the same steps as the team season branch, but against the team
                    ' career table.
                    If TeamCareerRecordList.Item(intTeamIndex).Item(i).GetRecordValue(strRecKey) < dblNewRecord Then
                        intRecPlace = i
                        Exit For
                    End If
                Next i
                newOpp = 0
                newHome = 0
                With PlayerList.Item(CStr(intPlayerIndex))
                    TeamCareerRecordList.Item(intTeamIndex).Item(0).SetRecordFirstName(strRecKey, .GetFirstName)
                    TeamCareerRecordList.Item(intTeamIndex).Item(0).SetRecordLastName(strRecKey, .GetLastName)
                    TeamCareerRecordList.Item(intTeamIndex).Item(0).SetRecordHome(strRecKey, newHome)
                    TeamCareerRecordList.Item(intTeamIndex).Item(0).SetRecordOpp(strRecKey, newOpp)
                    TeamCareerRecordList.Item(intTeamIndex).Item(0).SetRecordTeam(strRecKey, intTeamIndex)
                    TeamCareerRecordList.Item(intTeamIndex).Item(0).SetRecordValue(strRecKey, dblRecValue)
                End With
                TeamCareerRecordList.Item(intTeamIndex).Item(0).SetRecordYear(strRecKey, League.SeasonID)
                If (intRecPlace > 0) Then TeamCareerRecordList.Item(intTeamIndex).CascadeRecords(strRecKey, intRecPlace)
            End If
        ElseIf RecordType = "league" Then
            If stype = "season" Then
                intRecPlace = 0
                For i = 1 To 30
                    ' League tables are indexed by newStart, the index passed in, rather than by
                    ' the player's team.
                    If LeagueSeasonRecordList.Item(newStart).Item(i).GetRecordValue(strRecKey) < dblNewRecord Then
                        intRecPlace = i
                        Exit For
                    End If
                Next i
                ' The team stored with a league entry is the player's TeamID, looked up by
                ' intPlayerIndex. This assignment also changes the caller's variable.
                intTeamIndex = PlayerList.Item(intPlayerIndex).TeamID
                newHome = 0
                newOpp = 0
                With PlayerList.Item(CStr(intPlayerIndex))
                    LeagueSeasonRecordList.Item(newStart).Item(0).SetRecordFirstName(strRecKey, .GetFirstName)
                    LeagueSeasonRecordList.Item(newStart).Item(0).SetRecordLastName(strRecKey, .GetLastName)
                    LeagueSeasonRecordList.Item(newStart).Item(0).SetRecordHome(strRecKey, newHome)
                    LeagueSeasonRecordList.Item(newStart).Item(0).SetRecordOpp(strRecKey, newOpp)
                    LeagueSeasonRecordList.Item(newStart).Item(0).SetRecordTeam(strRecKey, intTeamIndex)
                    LeagueSeasonRecordList.Item(newStart).Item(0).SetRecordValue(strRecKey, dblRecValue)
                End With
                LeagueSeasonRecordList.Item(newStart).Item(0).SetRecordYear(strRecKey, League.SeasonID)
                If (intRecPlace > 0) Then LeagueSeasonRecordList.Item(newStart).CascadeRecords(strRecKey, intRecPlace)
            ElseIf stype = "career" Then    ' Handles if the record is for the career of the players
                intRecPlace = 0
                For i = 1 To 30
                    ' These are the same steps as the league season branch, against the league
                    ' career table.
                    If LeagueCareerRecordList.Item(newStart).Item(i).GetRecordValue(strRecKey) < dblNewRecord Then
                        intRecPlace = i
                        Exit For
                    End If
                Next i
                intTeamIndex = PlayerList.Item(intPlayerIndex).TeamID
                newOpp = 0
                newHome = 0
                With PlayerList.Item(CStr(intPlayerIndex))
                    LeagueCareerRecordList.Item(newStart).Item(0).SetRecordFirstName(strRecKey, .GetFirstName)
                    LeagueCareerRecordList.Item(newStart).Item(0).SetRecordLastName(strRecKey, .GetLastName)
                    LeagueCareerRecordList.Item(newStart).Item(0).SetRecordHome(strRecKey, newHome)
                    LeagueCareerRecordList.Item(newStart).Item(0).SetRecordOpp(strRecKey, newOpp)
                    LeagueCareerRecordList.Item(newStart).Item(0).SetRecordTeam(strRecKey, intTeamIndex)
                    LeagueCareerRecordList.Item(newStart).Item(0).SetRecordValue(strRecKey, dblRecValue)
                End With
                ' Career entries are stamped with the current SeasonID as well, not a span of
                ' years.
                LeagueCareerRecordList.Item(newStart).Item(0).SetRecordYear(strRecKey, League.SeasonID)
                If (intRecPlace > 0) Then LeagueCareerRecordList.Item(newStart).CascadeRecords(strRecKey, intRecPlace)
            End If
        End If
    End Sub
End Class
