' Drives the almanac's awards, draft history and player search by opening the working save
' database, reading one query's rows through the shared recordset, and pushing them into labels,
' images, a bound player list or DataTables. Each query opens the database exclusive and
' read-only, walks the recordset to EOF, then closes and releases the recordset before closing and
' releasing the database. showAwards turns AwardNum into a title and background, adds the league
' or conference prefix and picks a row by AwardIndex. Player search fills PlayerList, whose
' selected value then drives the season-stats query in butGoPH_Click. The grid header handlers
' only re-sort or renumber rows already loaded.
Imports DAO
Imports System.Runtime.InteropServices.Marshal

Partial Public Class frmAlmanac
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gates fillDraftList on year changes: until something sets it True, selection changes in the
    ''' draft year combo run no query.
    ''' </summary>
    Private loadedaward As Boolean
    ''' <summary>
    ''' ValueDescriptionPair items (PlayerID, PlayerName) bound to cmbHistoryPlayers; rebuilt from
    ''' scratch on every search.
    ''' </summary>
    Private PlayerList As New ArrayList
    ''' <summary>
    ''' Shared by every query in this file; each method assigns it, reads to EOF, then closes and
    ''' releases it before returning.
    ''' </summary>
    Private rs As Recordset
    ''' <summary>
    ''' Filled one row per draft pick in fillDraftList and cleared at the start of each fill, so
    ''' rows from an earlier year never linger.
    ''' </summary>
    Private DraftHistory As New DataTable
    ''' <summary>
    ''' Filled one row per season in butGoPH_Click and cleared on each click, even when no player is
    ''' selected.
    ''' </summary>
    Private PlayerRecordsHistory As New DataTable

    Private Sub showAwards()
        '1=mvp
        '2=dpoy
        '3=roy
        '4=6th
        '5=coy
        Dim x As Short
        ' The year is read once up front, and every lookup below filters on it.
        Dim saveyear As Short = CShort(cmbAwardsYear.SelectedValue)
        Dim prefix As String
        Dim awardname As String = ""
        ' The old images are kept so they can be disposed after replacement, which frees their GDI
        ' handles. If AwardNum is outside 1 to 12, the background is not replaced, so it is not
        ' disposed.
        Dim oldBG As Image = imgAwardBG.Image
        Dim oldLogo As Image = imgAwardTeamLogo.Image
        If AwardNum = 1 Then
            awardname = "Most Valuable Player"
            imgAwardBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/almanacmvp.res")
        ElseIf AwardNum = 2 Then
            awardname = "Defensive Player of the Year"
            imgAwardBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/almanacdpoy.res")
        ElseIf AwardNum = 3 Then
            awardname = "Rookie of the Year"
            imgAwardBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/almanacroy.res")
        ElseIf AwardNum = 4 Then
            awardname = "Sixth Man of the Year"
            imgAwardBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/almanacsixth.res")
        ElseIf AwardNum = 5 Then
            awardname = "Coach of the Year"
            imgAwardBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/almanaccoy.res")
        ElseIf AwardNum = 6 Then
            awardname = "All-League 1st Team"
            imgAwardBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/almanacallleague1.res")
        ElseIf AwardNum = 7 Then
            awardname = "All-League 2nd Team"
            imgAwardBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/almanacallleague2.res")
        ElseIf AwardNum = 8 Then
            awardname = "All-League 3rd Team"
            imgAwardBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/almanacallleague3.res")
        ElseIf AwardNum = 9 Then
            awardname = "All-Defense 1st Team"
            imgAwardBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/almanacalldefense1.res")
        ElseIf AwardNum = 10 Then
            awardname = "All-Defense 2nd Team"
            imgAwardBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/almanacalldefense2.res")
        ElseIf AwardNum = 11 Then
            awardname = "All-Rookie 1st Team"
            imgAwardBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/almanacallrookie1.res")
        ElseIf AwardNum = 12 Then
            awardname = "All-Rookie 2nd Team"
            imgAwardBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/almanacallrookie2.res")
        End If
        ' The identity check keeps the image still on screen from being disposed when no new
        ' background was loaded.
        If oldBG IsNot Nothing AndAlso imgAwardBG.Image IsNot oldBG Then oldBG.Dispose()
        If League.LeagueLoaded <= 2 Then
            prefix = League.GetSaveName(League.LeagueLoaded) & " "
        Else
            prefix = League.GetConfName(League.LeagueLoaded) & " "
        End If

        ' Award rows store the save name (the conference name above level 2), a space and the
        ' title, such as "<save name> Rookie of the Year", so the lookup must build the same string.
        awardname = prefix & awardname
        imgAwardBG.Visible = True
        ' Opened here and closed at the end of the method, after either branch has released its
        ' recordset.
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
        ' An AwardIndex of 0 shows the first matching row, as for single-winner awards. Any other
        ' value selects the row at that 1-based position.
        If AwardIndex = 0 Then
            rs = db.OpenRecordset("SELECT * FROM Awards Where Season = " & saveyear & " AND AwardName = '" & awardname.Replace("'", "''") & "'")
            ' An empty result blanks the labels and logo, so the previous year's winner is not
            ' left on screen.
            If rs.RecordCount > 0 Then
                labAwardPlayer.Text = rs.Fields("PlayerName").Value
                ' TeamID is used directly as the index into TeamList.
                labAwardTeam.Text = TeamList.Item(rs.Fields("TeamID").Value).GetTeamName
                ' Checking the file first avoids the exception Image.FromFile raises for a missing
                ' logo; without a logo the box is cleared.
                If fileExists(League.GetLogoPath() & TeamList.Item(rs.Fields("TeamID").Value).GetLogoPath()) Then
                    imgAwardTeamLogo.Image = Image.FromFile(League.GetLogoPath() & TeamList.Item(rs.Fields("TeamID").Value).GetLogoPath())
                Else
                    imgAwardTeamLogo.Image = Nothing
                End If
            Else
                labAwardPlayer.Text = ""
                labAwardTeam.Text = ""
                imgAwardTeamLogo.Image = Nothing
            End If
            rs.Close()
            ReleaseComObject(rs)

        Else

            ' Rows are counted from 1. With AwardIndex 3 and five team rows, only the third row's
            ' player and team are shown. If fewer rows than AwardIndex match, the labels and logo
            ' keep whatever they held before.
            x = 0
            rs = db.OpenRecordset("SELECT * FROM Awards Where Season = " & saveyear & " AND AwardName = '" & awardname.Replace("'", "''") & "'")
            Do While Not rs.EOF
                x += 1
                If x = AwardIndex Then
                    labAwardPlayer.Text = rs.Fields("PlayerName").Value
                    labAwardTeam.Text = TeamList.Item(rs.Fields("TeamID").Value).GetTeamName
                    If fileExists(League.GetLogoPath() & TeamList.Item(rs.Fields("TeamID").Value).GetLogoPath()) Then
                        imgAwardTeamLogo.Image = Image.FromFile(League.GetLogoPath() & TeamList.Item(rs.Fields("TeamID").Value).GetLogoPath())
                    Else
                        imgAwardTeamLogo.Image = Nothing
                    End If
                End If
                rs.MoveNext()
            Loop
            rs.Close()
            ReleaseComObject(rs)


        End If
        ' Disposed only after the new logo (or Nothing) is in place, mirroring the background
        ' handling above.
        If oldLogo IsNot Nothing AndAlso imgAwardTeamLogo.Image IsNot oldLogo Then oldLogo.Dispose()
        db.Close()
        ReleaseComObject(db)
    End Sub

    Private Sub cmbDraftHistoryYear_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDraftHistoryYear.SelectedIndexChanged
        If loadedaward Then
            fillDraftList()
        End If
    End Sub

    Private Sub fillDraftList()
        ' The league logo is refreshed on every fill, independent of which year is chosen.
        If fileExists(League.GetLogoPath() & League.GetLeagueLogoPath(1)) Then
            imgLeagueLogo5.Image = Image.FromFile(League.GetLogoPath() & League.GetLeagueLogoPath(1))
        Else
            imgLeagueLogo5.Image = Nothing
        End If

        DraftHistory.Clear()

        ' A selected value of 0 or less leaves the table empty and skips opening the database.
        If cmbDraftHistoryYear.SelectedValue > 0 Then

            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
            ' Ordering by Round then Pick keeps the table in draft order, for example round 1 pick
            ' 30 before round 2 pick 1.
            rs = db.OpenRecordset("SELECT PlayerName, Team, Round, Pick, College, Position FROM Draft WHERE SeasonID = " & cmbDraftHistoryYear.SelectedValue & " ORDER BY Round, Pick")
            Do While Not rs.EOF
                Dim position As String
                ' A null position becomes a single space, so the row still gets a string in that
                ' column.
                If rs.Fields("Position").Value Is DBNull.Value Then
                    position = " "
                Else
                    position = rs.Fields("Position").Value
                End If
                ' Pick is written both as the second value and again as the last value of each
                ' row.
                DraftHistory.Rows.Add(
                 rs.Fields("Round").Value,
                 rs.Fields("Pick").Value,
                 position,
                 rs.Fields("PlayerName").Value,
                 rs.Fields("Team").Value,
                 rs.Fields("College").Value,
                 rs.Fields("Pick").Value)
                rs.MoveNext()
            Loop
            rs.Close()
            ReleaseComObject(rs)

            db.Close()
            ReleaseComObject(db)

        End If
    End Sub

    Private Sub butSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSearch.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PlayerList.Clear()
        Dim fplayer As Boolean
        Dim x As Short
        Dim playerindex As Short = 0
        Dim parts() As String
        ' An empty or single-space last name skips the query, so binding below leaves the combo
        ' with an empty list.
        If txtLastName.Text = "" Or txtLastName.Text = " " Then

        Else
            playerindex = -1
            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
            ' SeasonStats holds a row for each season a player played, so one player can appear
            ' many times; sorting by name keeps the resulting list alphabetical.
            rs = db.OpenRecordset("SELECT PlayerName, PlayerID FROM SeasonStats ORDER BY PlayerName")
            Do While Not rs.EOF
                parts = Split(rs.Fields("PlayerName").Value)

                ' Split uses spaces, so the second word is compared without regard to case: "John
                ' Smith" gives "smith". For a three-word name the middle word is the one compared.
                If UBound(parts) >= 1 AndAlso LCase(parts(1)) = LCase(txtLastName.Text) Then ' compare last name

                    fplayer = True
                    ' The PlayerID is compared against everything already added, so a player with
                    ' five seasons is listed once.
                    For x = 0 To PlayerList.Count - 1
                        If rs.Fields("PlayerID").Value = PlayerList.Item(x).value Then
                            fplayer = False
                        End If
                    Next
                    If fplayer = True Then
                        playerindex += 1
                        PlayerList.Add(New ValueDescriptionPair(rs.Fields("PlayerID").Value, rs.Fields("PlayerName").Value))
                    End If


                End If
                rs.MoveNext()
            Loop
            rs.Close()
            ReleaseComObject(rs)

            db.Close()
            ReleaseComObject(db)
        End If

        ' The old DataSource is detached before Items.Clear, since items cannot be cleared while
        ' the combo is data-bound; the list is then rebound.
        cmbHistoryPlayers.DataSource = Nothing
        cmbHistoryPlayers.Items.Clear()
        With cmbHistoryPlayers
            .DisplayMember = "Description"
            .ValueMember = "Value"

            .DataSource = PlayerList
        End With

        If playerindex > 0 Then
            cmbHistoryPlayers.SelectedIndex = 0
        End If

    End Sub

    Private Sub butGoPH_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles butGoPH.Click

        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PlayerRecordsHistory.Clear()

        ' No selection leaves the cleared history table empty.
        If cmbHistoryPlayers.SelectedIndex < 0 Then
            Exit Sub
        End If

        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
        ' Sorting by SeasonID descending puts the most recent season at the top.
        rs = db.OpenRecordset("SELECT * FROM SeasonStats WHERE PlayerID = " & cmbHistoryPlayers.SelectedValue & " ORDER BY SeasonID DESC")
        Do While Not rs.EOF
            ' Made and attempted counts are joined as "7-15". Format gives averages one decimal
            ' (12.345 to "12.3") and percentages three (0.4567 to "0.457").
            PlayerRecordsHistory.Rows.Add(
             rs.Fields("SeasonID").Value,
             rs.Fields("Team").Value,
             rs.Fields("G").Value,
             rs.Fields("GS").Value,
             Format(rs.Fields("MPG").Value, "0.0"),
             rs.Fields("FGM").Value & "-" & rs.Fields("FGA").Value,
             Format(rs.Fields("FGPct").Value, "0.000"),
             rs.Fields("FTM").Value & "-" & rs.Fields("FTA").Value,
             Format(rs.Fields("FTPct").Value, "0.000"),
             rs.Fields("FG3PM").Value & "-" & rs.Fields("FG3PA").Value,
             Format(rs.Fields("FG3PPct").Value, "0.000"),
             Format(rs.Fields("PPG").Value, "0.0"),
             Format(rs.Fields("APG").Value, "0.0"),
             Format(rs.Fields("RPG").Value, "0.0"),
             Format(rs.Fields("SPG").Value, "0.0"),
             Format(rs.Fields("BPG").Value, "0.0"))
            rs.MoveNext()
        Loop
        rs.Close()
        ReleaseComObject(rs)

        db.Close()
        ReleaseComObject(db)

    End Sub

    ''' <summary>
    ''' Maps a record category number from 1 to 17 to its display label; any other number yields an
    ''' empty string.
    ''' </summary>
    Private Function getRecName(ByVal option1 As Integer) As String
        Dim option2 As String = ""

        If option1 = 1 Then
            option2 = "FGM"
        ElseIf option1 = 2 Then
            option2 = "FGA"
        ElseIf option1 = 3 Then
            option2 = "FTM"
        ElseIf option1 = 4 Then
            option2 = "FTA"
        ElseIf option1 = 5 Then
            option2 = "3PM"
        ElseIf option1 = 6 Then
            option2 = "3PA"
        ElseIf option1 = 7 Then
            option2 = "FG%"
        ElseIf option1 = 8 Then
            option2 = "FT%"
        ElseIf option1 = 9 Then
            option2 = "3P%"
        ElseIf option1 = 10 Then
            option2 = "Points"
        ElseIf option1 = 11 Then
            option2 = "Assists"
        ElseIf option1 = 12 Then
            option2 = "Rebounds"
        ElseIf option1 = 13 Then
            option2 = "Steals"
        ElseIf option1 = 14 Then
            option2 = "Blocks"
        ElseIf option1 = 15 Then
            option2 = "DoubleDoubles"
        ElseIf option1 = 16 Then
            option2 = "TripleDoubles"
        ElseIf option1 = 17 Then
            option2 = "Games"
        End If

        Return option2
    End Function

    Private Sub CoachRecordsGrid_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles CoachRecordsGrid.ColumnHeaderMouseClick
        ' A click on any header sorts descending by dStat.
        Me.CoachRecordsGrid.Sort(Me.CoachRecordsGrid.Columns("dStat"), System.ComponentModel.ListSortDirection.Descending)

        ' After sorting, column 0 is rewritten as ranks "1.", "2.", and so on, so the numbering
        ' follows the new order. With three rows, the cells become "1.", "2." and "3.".
        Dim x As Integer = 1
        While x <= Me.CoachRecordsGrid.RowCount
            Me.CoachRecordsGrid.Item(0, x - 1).Value = x & "."
            x += 1
        End While
    End Sub

    Private Sub PlayerRecordsGrid_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles PlayerRecordsGrid.ColumnHeaderMouseClick
        ' Only the first header re-sorts, ascending on the "order" column; clicks on other headers
        ' do not run a sort here.
        If e.ColumnIndex = 0 Then
            Me.PlayerRecordsGrid.Sort(Me.PlayerRecordsGrid.Columns("order"), System.ComponentModel.ListSortDirection.Ascending)
        End If
    End Sub


    Private Sub DraftGrid_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DraftGrid.ColumnHeaderMouseClick
        ' Only the header at index 1 re-sorts, ascending on the "dpick" column.
        If e.ColumnIndex = 1 Then
            Me.DraftGrid.Sort(Me.DraftGrid.Columns("dpick"), System.ComponentModel.ListSortDirection.Ascending)
        End If
    End Sub


End Class
