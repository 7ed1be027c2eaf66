Partial Module modGlobal
    ''' <summary>
    ''' Takes no arguments and reads everything from League, ScheduleList, TeamList, PlayerList and
    ''' NonPlayerList, so call it after any change to GameDate, the schedule or the loaded user to
    ''' keep the caption, ticker and buttons in step.
    ''' </summary>
    Public Sub ShowDate()


        Dim i As Short
        Dim v As Short
        Dim whatday As String = ""
        Dim thisdate As String
        Dim tx As Object

        ' v is the number of whole weeks, so i becomes GameDate mod 7 in the range 0 to 6; for
        ' GameDate 135, v = 19 and i = 135 - 133 = 2.
        v = Int(League.GameDate / 7)
        i = League.GameDate - (7 * v)
        ' Day 0 of each week counts as Monday, so i = 2 gives Wednesday and i = 6 gives Sunday;
        ' whatday starts as "" so the caption never holds Nothing.
        If i = 6 Then
            whatday = "Sunday"
        ElseIf i = 0 Then
            whatday = "Monday"
        ElseIf i = 1 Then
            whatday = "Tuesday"
        ElseIf i = 2 Then
            whatday = "Wednesday"
        ElseIf i = 3 Then
            whatday = "Thursday"
        ElseIf i = 4 Then
            whatday = "Friday"
        ElseIf i = 5 Then
            whatday = "Saturday"
        End If

        thisdate = ConvertFullDate(League.GameDate)
        ' The caption joins the fixed title, the save name from GetSaveName(0), the weekday and
        ' the full date; the top-bar label below shows only the date.
        frmBackground.Text = "Draft Day Sports : Pro Basketball 2      " & League.GetSaveName(0) & " - " & whatday & ", " & thisdate
        frmTopBar.labCurrentDate.Text = ConvertFullDate(League.GameDate)

        ' Day 134 has no previous game day to report, so the ticker lists only today's games with
        ' each team's record, then the footer; with 5 games TickerCount is 6 and entries 1 to 5
        ' are games.
        If League.GameDate = 134 Then
            TickerCount = ScheduleList(134).Count + 1

            ' Column 2 carries the matchup text, and columns 3 and 4 get a single space so every
            ' ticker slot is filled.
            For tx = 1 To ScheduleList(134).Count
                TickerList1(tx) = "Today's Games: "
                TickerList2(tx) = TeamList(ScheduleList(134).Item(tx).Visitor).GetCityName & " " & TeamList(ScheduleList(134).Item(tx).Visitor).GetTeamName & " (" & TeamList(ScheduleList(134).Item(tx).Visitor).Wins & "-" & TeamList(ScheduleList(134).Item(tx).Visitor).Losses & ") @ " & TeamList(ScheduleList(134).Item(tx).Home).GetCityName & " " & TeamList(ScheduleList(134).Item(tx).Home).GetTeamName & " (" & TeamList(ScheduleList(134).Item(tx).Home).Wins & "-" & TeamList(ScheduleList(134).Item(tx).Home).Losses & ")"
                TickerList3(tx) = " "
                TickerList4(tx) = " "
            Next

            ' The footer always sits at index TickerCount, one past the last game entry.
            TickerList1(TickerCount) = " "
            TickerList2(TickerCount) = "For more info log onto www.cynono.com"
            TickerList3(TickerCount) = " "
            TickerList4(TickerCount) = " "
        ElseIf League.GameDate > 134 And League.GameDate <> 242 And League.GameDate <> 243 And League.GameDate <> 244 And League.GameDate <> 245 And League.GameDate <= 352 Then
            ' Three slots per game played yesterday (points, assists, rebounds) plus one per game
            ' today plus the footer; with 4 games yesterday and 6 today this is 12 + 6 + 1 = 19.
            TickerCount = (ScheduleList(League.GameDate - 1).Count * 3) + ScheduleList(League.GameDate).Count + 1
            ' tx is the running write position shared by the yesterday loop and the today loop, so
            ' today's entries follow straight after the last yesterday entry.
            tx = 1

            For i = 1 To ScheduleList(League.GameDate - 1).Count
                ' Only games where both sides scored are listed; a game with either score at 0
                ' writes no entries and tx does not move.
                If ScheduleList(League.GameDate - 1).Item(i).VisitorScore > 0 And ScheduleList(League.GameDate - 1).Item(i).HomeScore > 0 Then
                    ' Visitor IDs up to 48 are labelled with team names; higher IDs take the same
                    ' three-entry layout but use city names in the score line.
                    If ScheduleList(League.GameDate - 1).Item(i).Visitor <= 48 Then

                        TickerList1(tx) = "Yesterday's Games: "
                        ' Each of the three entries repeats the same uppercased score line in
                        ' column 2, while columns 3 and 4 give the visitor's and home side's
                        ' leader for one stat, looked up in PlayerList by the stored player key.
                        TickerList2(tx) = UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Visitor).GetTeamName & " " & ScheduleList(League.GameDate - 1).Item(i).VisitorScore & " @ " & TeamList(ScheduleList(League.GameDate - 1).Item(i).Home).GetTeamName & " " & ScheduleList(League.GameDate - 1).Item(i).HomeScore)
                        TickerList3(tx) = "PTS: " & PlayerList.Item(ScheduleList(League.GameDate - 1).Item(i).VisitorHighPointsPlayer).GetLastName & " " & UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Visitor).GetTeamAbbrev) & " (" & ScheduleList(League.GameDate - 1).Item(i).VisitorHighPoints & ")"
                        TickerList4(tx) = "PTS: " & PlayerList.Item(ScheduleList(League.GameDate - 1).Item(i).HomeHighPointsPlayer).GetLastName & " " & UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Home).GetTeamAbbrev) & " (" & ScheduleList(League.GameDate - 1).Item(i).HomeHighPoints & ")"
                        'NEXT ENTRY---------------------------------------------------------------------
                        tx = tx + 1
                        TickerList1(tx) = "Yesterday's Games: "
                        TickerList2(tx) = UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Visitor).GetTeamName & " " & ScheduleList(League.GameDate - 1).Item(i).VisitorScore & " @ " & TeamList(ScheduleList(League.GameDate - 1).Item(i).Home).GetTeamName & " " & ScheduleList(League.GameDate - 1).Item(i).HomeScore)
                        TickerList3(tx) = "AST: " & PlayerList.Item(ScheduleList(League.GameDate - 1).Item(i).VisitorHighAssistsPlayer).GetLastName & " " & UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Visitor).GetTeamAbbrev) & " (" & ScheduleList(League.GameDate - 1).Item(i).VisitorHighAssists & ")"
                        TickerList4(tx) = "AST: " & PlayerList.Item(ScheduleList(League.GameDate - 1).Item(i).HomeHighAssistsPlayer).GetLastName & " " & UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Home).GetTeamAbbrev) & " (" & ScheduleList(League.GameDate - 1).Item(i).HomeHighAssists & ")"
                        'NEXT ENTRY---------------------------------------------------------------------
                        tx = tx + 1
                        TickerList1(tx) = "Yesterday's Games: "
                        TickerList2(tx) = UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Visitor).GetTeamName & " " & ScheduleList(League.GameDate - 1).Item(i).VisitorScore & " @ " & TeamList(ScheduleList(League.GameDate - 1).Item(i).Home).GetTeamName & " " & ScheduleList(League.GameDate - 1).Item(i).HomeScore)
                        TickerList3(tx) = "REB: " & PlayerList.Item(ScheduleList(League.GameDate - 1).Item(i).VisitorHighReboundsPlayer).GetLastName & " " & UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Visitor).GetTeamAbbrev) & " (" & ScheduleList(League.GameDate - 1).Item(i).VisitorHighRebounds & ")"
                        TickerList4(tx) = "REB: " & PlayerList.Item(ScheduleList(League.GameDate - 1).Item(i).HomeHighReboundsPlayer).GetLastName & " " & UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Home).GetTeamAbbrev) & " (" & ScheduleList(League.GameDate - 1).Item(i).HomeHighRebounds & ")"
                        tx = tx + 1
                    Else
                        ' Same three entries as above (points, assists, rebounds), with
                        ' GetCityName instead of GetTeamName in the score line.
                        TickerList1(tx) = "Yesterday's Games: "
                        TickerList2(tx) = UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Visitor).GetCityName & " " & ScheduleList(League.GameDate - 1).Item(i).VisitorScore & " @ " & TeamList(ScheduleList(League.GameDate - 1).Item(i).Home).GetCityName & " " & ScheduleList(League.GameDate - 1).Item(i).HomeScore)
                        TickerList3(tx) = "PTS: " & PlayerList.Item(ScheduleList(League.GameDate - 1).Item(i).VisitorHighPointsPlayer).GetLastName & " " & UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Visitor).GetTeamAbbrev) & " (" & ScheduleList(League.GameDate - 1).Item(i).VisitorHighPoints & ")"
                        TickerList4(tx) = "PTS: " & PlayerList.Item(ScheduleList(League.GameDate - 1).Item(i).HomeHighPointsPlayer).GetLastName & " " & UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Home).GetTeamAbbrev) & " (" & ScheduleList(League.GameDate - 1).Item(i).HomeHighPoints & ")"
                        'NEXT ENTRY
                        tx = tx + 1
                        TickerList1(tx) = "Yesterday's Games: "
                        TickerList2(tx) = UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Visitor).GetCityName & " " & ScheduleList(League.GameDate - 1).Item(i).VisitorScore & " @ " & TeamList(ScheduleList(League.GameDate - 1).Item(i).Home).GetCityName & " " & ScheduleList(League.GameDate - 1).Item(i).HomeScore)
                        TickerList3(tx) = "AST: " & PlayerList.Item(ScheduleList(League.GameDate - 1).Item(i).VisitorHighAssistsPlayer).GetLastName & " " & UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Visitor).GetTeamAbbrev) & " (" & ScheduleList(League.GameDate - 1).Item(i).VisitorHighAssists & ")"
                        TickerList4(tx) = "AST: " & PlayerList.Item(ScheduleList(League.GameDate - 1).Item(i).HomeHighAssistsPlayer).GetLastName & " " & UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Home).GetTeamAbbrev) & " (" & ScheduleList(League.GameDate - 1).Item(i).HomeHighAssists & ")"
                        'NEXT ENTRY
                        tx = tx + 1
                        TickerList1(tx) = "Yesterday's Games: "
                        TickerList2(tx) = UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Visitor).GetCityName & " " & ScheduleList(League.GameDate - 1).Item(i).VisitorScore & " @ " & TeamList(ScheduleList(League.GameDate - 1).Item(i).Home).GetCityName & " " & ScheduleList(League.GameDate - 1).Item(i).HomeScore)
                        TickerList3(tx) = "REB: " & PlayerList.Item(ScheduleList(League.GameDate - 1).Item(i).VisitorHighReboundsPlayer).GetLastName & " " & UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Visitor).GetTeamAbbrev) & " (" & ScheduleList(League.GameDate - 1).Item(i).VisitorHighRebounds & ")"
                        TickerList4(tx) = "REB: " & PlayerList.Item(ScheduleList(League.GameDate - 1).Item(i).HomeHighReboundsPlayer).GetLastName & " " & UCase(TeamList(ScheduleList(League.GameDate - 1).Item(i).Home).GetTeamAbbrev) & " (" & ScheduleList(League.GameDate - 1).Item(i).HomeHighRebounds & ")"
                        tx = tx + 1
                    End If
                End If
            Next

            ' Today's games use the slots after yesterday's; each game takes one slot with blank
            ' columns 3 and 4.
            For i = 1 To ScheduleList(League.GameDate).Count
                TickerList1(tx) = "Today's Games: "
                If League.GameDate < 134 Then
                    TickerList2(tx) = UCase(TeamList(ScheduleList(League.GameDate).Item(i).Visitor).GetCityName & " " & TeamList(ScheduleList(League.GameDate).Item(i).Visitor).GetTeamName & " @ " & TeamList(ScheduleList(League.GameDate).Item(i).Home).GetCityName & " " & TeamList(ScheduleList(League.GameDate).Item(i).Home).GetTeamName)
                Else
                    ' When both IDs are at most 120, a side with an ID of 0 or less is shown as
                    ' TBD, so a game whose opponent is not yet set still appears with the known
                    ' team's record.
                    If ScheduleList(League.GameDate).Item(i).Visitor <= 120 And ScheduleList(League.GameDate).Item(i).Home <= 120 Then
                        If ScheduleList(League.GameDate).Item(i).Visitor > 0 And ScheduleList(League.GameDate).Item(i).Home > 0 Then
                            TickerList2(tx) = UCase(TeamList(ScheduleList(League.GameDate).Item(i).Visitor).GetCityName & " " & TeamList(ScheduleList(League.GameDate).Item(i).Visitor).GetTeamName & " (" & TeamList(ScheduleList(League.GameDate).Item(i).Visitor).Wins & "-" & TeamList(ScheduleList(League.GameDate).Item(i).Visitor).Losses & ") @ " & TeamList(ScheduleList(League.GameDate).Item(i).Home).GetCityName & " " & TeamList(ScheduleList(League.GameDate).Item(i).Home).GetTeamName & " (" & TeamList(ScheduleList(League.GameDate).Item(i).Home).Wins & "-" & TeamList(ScheduleList(League.GameDate).Item(i).Home).Losses & ")")
                        ElseIf ScheduleList(League.GameDate).Item(i).Home > 0 Then
                            ' Home is known but the visitor is not: "TBD @ CITY TEAM (W-L)".
                            TickerList2(tx) = UCase("TBD @ " & TeamList(ScheduleList(League.GameDate).Item(i).Home).GetCityName & " " & TeamList(ScheduleList(League.GameDate).Item(i).Home).GetTeamName & " (" & TeamList(ScheduleList(League.GameDate).Item(i).Home).Wins & "-" & TeamList(ScheduleList(League.GameDate).Item(i).Home).Losses & ")")
                        Else
                            ' Reached when the home ID is 0 or less; the visitor is shown against
                            ' TBD.
                            TickerList2(tx) = UCase(TeamList(ScheduleList(League.GameDate).Item(i).Visitor).GetCityName & " " & TeamList(ScheduleList(League.GameDate).Item(i).Visitor).GetTeamName & " (" & TeamList(ScheduleList(League.GameDate).Item(i).Visitor).Wins & "-" & TeamList(ScheduleList(League.GameDate).Item(i).Visitor).Losses & ") @ TBD")
                        End If
                    End If
                End If

                TickerList3(tx) = " "
                TickerList4(tx) = " "
                tx = tx + 1
            Next

            ' Footer closes the list at TickerCount, uppercased here unlike in the day-134 and
            ' footer-only branches.
            TickerList1(TickerCount) = " "
            TickerList2(TickerCount) = UCase("For more info log onto www.cynono.com")
            TickerList3(TickerCount) = " "
            TickerList4(TickerCount) = " "
        Else
            ' Footer-only ticker: one entry at index 1.
            TickerCount = 1
            TickerList1(TickerCount) = " "
            TickerList2(TickerCount) = "For more info log onto www.cynono.com"
            TickerList3(TickerCount) = " "
            TickerList4(TickerCount) = " "
        End If

        ' SkipStage is recomputed only when a user is loaded, and only days 2 to 5, 27 to 46 and
        ' 108 to 117 can set it to True.
        If UserLoaded > 0 Then
            SkipStage = False

            ' On days 2 to 5 the stage is skipped for users without a team in 1 to 32 or who are
            ' not GM.
            If League.GameDate >= 2 And League.GameDate <= 5 Then
                If NonPlayerList(UserLoaded).TeamID <= 0 Or NonPlayerList(UserLoaded).TeamID > 32 Then
                    SkipStage = True
                ElseIf NonPlayerList(UserLoaded).IsGM = False Then
                    SkipStage = True
                End If
            ElseIf League.GameDate >= 27 And League.GameDate <= 46 Then
                ' And binds tighter than Or, so this reads TeamID <= 0 Or (TeamID > 32 And TeamID
                ' <= 48); IDs above 48 are not skipped by this test and only the GM check applies
                ' to them.
                If NonPlayerList(UserLoaded).TeamID <= 0 Or NonPlayerList(UserLoaded).TeamID > 32 And NonPlayerList(UserLoaded).TeamID <= 48 Then
                    SkipStage = True
                ElseIf NonPlayerList(UserLoaded).IsGM = False Then
                    SkipStage = True
                End If
            ElseIf League.GameDate >= 108 And League.GameDate <= 117 Then
                ' On days 108 to 117 the stage is skipped unless TeamID is 32 to 48; the GM role
                ' is not checked here.
                If NonPlayerList(UserLoaded).TeamID < 32 Or NonPlayerList(UserLoaded).TeamID > 48 Then
                    SkipStage = True
                End If
            End If
        End If

        ' In a multiplayer league with a user loaded, advance is always disabled and the whole
        ' block that follows is bypassed, so the sim button keeps its previous state.
        If League.IsMPLeague = True And UserLoaded > 0 Then
            frmTopBar.butAdvance.Enabled = False
            frmTopBar.imgAdvanceDisabled.Visible = True

        Else
            ' Advance is blocked on fixed stage days (initial-draft day 0, days 1, 9, 12, 14 to
            ' 26, 108 and 133 to 364) and on any skipped stage other than its first day (2, 27 or
            ' 47).
            If ((League.GameDate = 0 And League.InitialDraft = True) Or (League.GameDate = 1) Or (League.GameDate = 9) Or (League.GameDate = 12) Or (League.GameDate >= 14 And League.GameDate <= 26) Or (SkipStage = True And League.GameDate <> 2 And League.GameDate <> 27 And League.GameDate <> 47) Or (League.GameDate = 108) Or (League.GameDate >= 133 And League.GameDate <= 364)) Then
                If UserLoaded > 0 Then
                    ' Day 364 falls inside the blocked range but is reopened for a loaded user who
                    ' has no team (TeamID 0) or is not GM.
                    If League.GameDate = 364 And (NonPlayerList(UserLoaded).TeamID = 0 Or NonPlayerList(UserLoaded).IsGM = False) Then
                        'NON GM OR ALL NATION DRAFT, CAN ADVANCE DURING
                        frmTopBar.butAdvance.Enabled = True
                        frmTopBar.imgAdvanceDisabled.Visible = False
                    Else
                        ' On day 1 the button state is not set here; CheckPhone is called at this
                        ' point and again at the end of the method.
                        If League.GameDate = 1 Then
                            Call CheckPhone()
                        Else
                            frmTopBar.butAdvance.Enabled = False
                            frmTopBar.imgAdvanceDisabled.Visible = True
                        End If
                    End If
                Else
                    ' With no user loaded, day 364 is the only blocked day on which advance is
                    ' reopened.
                    If League.GameDate = 364 Then
                        'NON GM OR ALL NATION DRAFT, CAN ADVANCE DURING
                        frmTopBar.butAdvance.Enabled = True
                        frmTopBar.imgAdvanceDisabled.Visible = False
                    Else
                        frmTopBar.butAdvance.Enabled = False
                        frmTopBar.imgAdvanceDisabled.Visible = True
                    End If
                End If



            Else
                frmTopBar.butAdvance.Enabled = True
                frmTopBar.imgAdvanceDisabled.Visible = False
            End If

            ' Play/sim is enabled only on days 14 to 26 and 134 to 352; for example day 20 and day
            ' 200 enable it, while day 27 and day 353 disable it.
            If League.GameDate < 14 Or (League.GameDate > 26 And League.GameDate < 134) Or League.GameDate > 352 Then
                frmTopBar.butPlaySim.Enabled = False
                frmTopBar.imgPlaySimDisabled.Visible = True
            Else
                frmTopBar.butPlaySim.Enabled = True
                frmTopBar.imgPlaySimDisabled.Visible = False
            End If
        End If

        ' The action button is cleared and disabled first, so any day not matched below leaves it
        ' blank and inactive.
        frmTopBar.butAction.Enabled = False
        frmTopBar.butAction.Text = ""
        ' These labels apply to everyone; only days 108, 353, 363, 9 and 106 enable the button
        ' unconditionally, and the other days rely on the role checks further down.
        If League.GameDate = 0 Then
            'do fantasy
            frmTopBar.butAction.Text = "fantasy draft"
            ' The fantasy draft on day 0 is enabled here only when no user is loaded; a loaded GM
            ' with team 1 to 32 gets it enabled in the role block.
            If UserLoaded <= 0 Then frmTopBar.butAction.Enabled = True
        ElseIf League.GameDate = 107 Then

            frmTopBar.butAction.Text = "d-league assign"
        ElseIf League.GameDate = 108 Then


            frmTopBar.butAction.Text = "d-league draft"
            frmTopBar.butAction.Enabled = True
        ElseIf League.GameDate = 133 Then
            ' The draft-class label names the following season, so SeasonID 5 shows "6 draft
            ' class".
            frmTopBar.butAction.Text = CStr(League.SeasonID + 1) & " draft class"
        ElseIf League.GameDate = 353 Then
            frmTopBar.butAction.Text = "start lottery"
            frmTopBar.butAction.Enabled = True
        ElseIf League.GameDate = 363 Then
            'view awards

            frmTopBar.butAction.Text = "view awards"
            frmTopBar.butAction.Enabled = True
        ElseIf League.GameDate >= 2 And League.GameDate <= 8 Then
            ' Days 2 to 8 share the "coach hire" label; for GMs with team 1 to 32, day 7 is
            ' relabelled "workouts" further down.
            frmTopBar.butAction.Text = "coach hire"
        ElseIf League.GameDate = 9 Then
            'start draft
            frmTopBar.butAction.Text = "start draft"
            frmTopBar.butAction.Enabled = True
        ElseIf League.GameDate = 11 Then
            frmTopBar.butAction.Text = "contract decisions"
        ElseIf League.GameDate = 12 Then

            frmTopBar.butAction.Text = "scheduling"
        ElseIf League.GameDate = 13 Then
            frmTopBar.butAction.Text = "invite players"
        ElseIf League.GameDate >= 27 And League.GameDate <= 46 Then
            frmTopBar.butAction.Text = "free agents"
        ElseIf League.GameDate = 103 Then
            frmTopBar.butAction.Text = "rookie options"
        ElseIf League.GameDate = 106 Then
            frmTopBar.butAction.Text = "training camp"
            frmTopBar.butAction.Enabled = True
        End If


        ' Role overrides: only a loaded GM with TeamID above 0 can enable more buttons here, and
        ' which days apply depends on whether TeamID is 1 to 32, 33 to 48 or above 48.
        If UserLoaded > 0 Then
            If NonPlayerList(UserLoaded).IsGM Then

                If NonPlayerList(UserLoaded).TeamID > 0 Then

                    ' Teams 1 to 32 get the action on days 0, 2 to 5, 7, 11, 13, 27 to 46 and 103.
                    If NonPlayerList(UserLoaded).TeamID <= 32 Then
                        If League.GameDate = 0 Then
                            'do FANTASY
                            frmTopBar.butAction.Enabled = True
                        ElseIf League.GameDate = 107 Then
                            'd-league assign
                            frmTopBar.butAction.Enabled = True
                        ElseIf League.GameDate >= 2 And League.GameDate <= 5 Then
                            frmTopBar.butAction.Enabled = True
                        ElseIf League.GameDate = 7 Then
                            frmTopBar.butAction.Text = "workouts"
                            frmTopBar.butAction.Enabled = True
                        ElseIf League.GameDate = 11 Then
                            frmTopBar.butAction.Enabled = True
                        ElseIf League.GameDate = 13 Then
                            frmTopBar.butAction.Enabled = True
                        ElseIf League.GameDate >= 27 And League.GameDate <= 46 Then
                            frmTopBar.butAction.Enabled = True
                        ElseIf League.GameDate = 103 Then
                            frmTopBar.butAction.Enabled = True
                        End If
                    ElseIf NonPlayerList(UserLoaded).TeamID <= 48 Then
                        If League.GameDate >= 6 And League.GameDate <= 8 Then
                            frmTopBar.butAction.Enabled = True
                        End If
                    Else
                        ' Teams above 48 get the action on days 6 to 8, 11 and 27 to 46.
                        If League.GameDate >= 6 And League.GameDate <= 8 Then
                            frmTopBar.butAction.Enabled = True
                        ElseIf League.GameDate = 11 Then
                            frmTopBar.butAction.Enabled = True
                        ElseIf League.GameDate >= 27 And League.GameDate <= 46 Then
                            frmTopBar.butAction.Enabled = True
                        End If

                    End If
                End If

            ElseIf NonPlayerList(UserLoaded).IsCoach Then

            End If

        Else
            ' With no user loaded, the free-agent action on days 27 to 46 is open.
            If League.GameDate >= 27 And League.GameDate <= 46 Then
                frmTopBar.butAction.Enabled = True
            End If
        End If

        ' Both calls come after the date, ticker and button state are set, so they see the values
        ' this method has just written.
        frmBackground.FixMenu()
        Call CheckPhone()

    End Sub


End Module
