' Switches the almanac form between its record sections and fills the player and coach record
' views. Each section button hides itself, shows the other section buttons, and shows its own
' frame while hiding the others. The league combos write the shared League.LeagueLoaded, swap the
' logo and, once bFormLoaded is True, refill their grid. Changing the record type rebuilds the
' category list, and the new category selection then drives fillPlayerRecordsGrid. That method
' reads up to 30 ranked entries for the loaded league from the game, season or career record lists
' into PlayerDataTable1.
Partial Public Class frmAlmanac
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While False, a league combo change still sets the league and logo but skips the grid refill.
    ''' A Boolean field starts False.
    ''' </summary>
    Private bFormLoaded As Boolean

    ''' <summary>
    ''' Each row added here holds seven values in this order: rank label, player name, team name,
    ''' formatted value, year, opponent, rank number. The table's columns must match that order
    ''' before fillPlayerRecordsGrid adds rows.
    ''' </summary>
    Private PlayerDataTable1 As New DataTable

    ''' <summary>
    ''' The clicked button is hidden so the section already on screen cannot be picked again. Every
    ''' other section button is shown, and among the listed frames only fraStandings stays visible.
    ''' </summary>
    Private Sub butHistStand_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles butHistStand.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHOF.Visible = True
        butHistStand.Visible = False
        butChamp.Visible = True
        butAwards.Visible = True
        butDraft.Visible = True
        butQuery.Visible = True

        fraStandings.Visible = True

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = False
        fraHOF.Visible = False
        fraChampions.Visible = False
        fraAwards.Visible = False
        fraDraft.Visible = False
        fraPlayerQuery.Visible = False
    End Sub

    ''' <summary>
    ''' Same pattern as butHistStand_Click, with fraChampions as the only listed frame left visible.
    ''' </summary>
    Private Sub butChamp_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles butChamp.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHOF.Visible = True
        butHistStand.Visible = True
        butChamp.Visible = False
        butAwards.Visible = True
        butDraft.Visible = True
        butQuery.Visible = True

        fraChampions.Visible = True

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = False
        fraHOF.Visible = False
        fraStandings.Visible = False
        fraAwards.Visible = False
        fraDraft.Visible = False
        fraPlayerQuery.Visible = False
    End Sub

    ''' <summary>
    ''' Same pattern, with fraAwards as the only listed frame left visible.
    ''' </summary>
    Private Sub butAwards_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles butAwards.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHOF.Visible = True
        butHistStand.Visible = True
        butChamp.Visible = True
        butAwards.Visible = False
        butDraft.Visible = True
        butQuery.Visible = True

        fraAwards.Visible = True

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = False
        fraHOF.Visible = False
        fraStandings.Visible = False
        fraChampions.Visible = False
        fraDraft.Visible = False
        fraPlayerQuery.Visible = False
    End Sub

    ''' <summary>
    ''' Same pattern, with fraDraft as the only listed frame left visible.
    ''' </summary>
    Private Sub butDraft_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles butDraft.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHOF.Visible = True
        butHistStand.Visible = True
        butChamp.Visible = True
        butAwards.Visible = True
        butDraft.Visible = False
        butQuery.Visible = True

        fraDraft.Visible = True

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = False
        fraHOF.Visible = False
        fraStandings.Visible = False
        fraChampions.Visible = False
        fraAwards.Visible = False
        fraPlayerQuery.Visible = False
    End Sub

    ''' <summary>
    ''' Same pattern, with fraPlayerQuery as the only listed frame left visible.
    ''' </summary>
    Private Sub butQuery_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles butQuery.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHOF.Visible = True
        butHistStand.Visible = True
        butChamp.Visible = True
        butAwards.Visible = True
        butDraft.Visible = True
        butQuery.Visible = False

        fraPlayerQuery.Visible = True

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = False
        fraHOF.Visible = False
        fraStandings.Visible = False
        fraChampions.Visible = False
        fraAwards.Visible = False
        fraDraft.Visible = False
    End Sub

    Private Sub cmbPlayerRecordsLeagues_SelectedIndexChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmbPlayerRecordsLeagues.SelectedIndexChanged

        ' Index 0 maps to LIDDSL and 1 to LIMegaLeague. Any other index, including -1 when nothing
        ' is selected, falls to LINBDL. League.LeagueLoaded is shared, so this choice also sets
        ' the league the coach view uses.
        If cmbPlayerRecordsLeagues.SelectedIndex = 0 Then
            League.LeagueLoaded = LeagueIndex.LIDDSL
        ElseIf cmbPlayerRecordsLeagues.SelectedIndex = 1 Then
            League.LeagueLoaded = LeagueIndex.LIMegaLeague
        Else
            League.LeagueLoaded = LeagueIndex.LINBDL
        End If

        'set up logo picture
        If imgLeagueLogo1.Image IsNot Nothing Then imgLeagueLogo1.Image.Dispose()
        ' The path is the logo folder plus the league's logo file. Image.FromFile keeps the file
        ' locked until the image is disposed, which is why the previous image is disposed first.
        If fileExists(League.GetLogoPath & League.GetLeagueLogoPath(League.LeagueLoaded)) Then 'has a logo
            imgLeagueLogo1.Image = Image.FromFile(League.GetLogoPath & League.GetLeagueLogoPath(League.LeagueLoaded))
        Else
            ' Clearing the reference after the dispose above keeps the box from holding an image
            ' that is already disposed.
            imgLeagueLogo1.Image = Nothing
        End If

        ' A league change refills the grid only while bFormLoaded is True. A category change refills it
        ' every time.
        If bFormLoaded = True Then
            fillPlayerRecordsGrid()
        End If
    End Sub

    Private Sub cmbPlayerRecordsCategory_SelectedIndexChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmbPlayerRecordsCategory.SelectedIndexChanged
        ' This also runs when the type handler sets SelectedIndex on the rebuilt list, so changing
        ' the record type refills the grid through here.
        fillPlayerRecordsGrid()
    End Sub

    Private Sub cmbPlayerRecordsType_SelectedIndexChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmbPlayerRecordsType.SelectedIndexChanged
        Dim intTempCat As Short

        ' The category index is saved before the list is cleared, so the same statistic can stay
        ' selected across record types when it exists in both lists.
        intTempCat = CShort(cmbPlayerRecordsCategory.SelectedIndex)
        ' Items cannot be changed while a DataSource is bound, so the binding is dropped before
        ' the clear.
        cmbPlayerRecordsCategory.DataSource = Nothing
        cmbPlayerRecordsCategory.Items.Clear()

        ' Type indices above 0 get 17 categories, adding Double Doubles, Triple Doubles and Games.
        ' Index 0 (or -1) gets the first 14.
        If cmbPlayerRecordsType.SelectedIndex > 0 Then
            cmbPlayerRecordsCategory.Items.Add("Field Goals Made")
            cmbPlayerRecordsCategory.Items.Add("Field Goals Attempted")
            cmbPlayerRecordsCategory.Items.Add("Free Throws Made")
            cmbPlayerRecordsCategory.Items.Add("Free Throws Attempted")
            cmbPlayerRecordsCategory.Items.Add("3 Pointers Made")
            cmbPlayerRecordsCategory.Items.Add("3 Pointers Attempted")
            cmbPlayerRecordsCategory.Items.Add("Field Goal Pct.")
            cmbPlayerRecordsCategory.Items.Add("Free Throw Pct.")
            cmbPlayerRecordsCategory.Items.Add("3 Point Pct.")
            cmbPlayerRecordsCategory.Items.Add("Points")
            cmbPlayerRecordsCategory.Items.Add("Assists")
            cmbPlayerRecordsCategory.Items.Add("Rebounds")
            cmbPlayerRecordsCategory.Items.Add("Steals")
            cmbPlayerRecordsCategory.Items.Add("Blocks")
            cmbPlayerRecordsCategory.Items.Add("Double Doubles")
            cmbPlayerRecordsCategory.Items.Add("Triple Doubles")
            cmbPlayerRecordsCategory.Items.Add("Games")

            ' A saved index of -1 from an empty list falls back to the first category.
            If intTempCat <= 0 Then
                cmbPlayerRecordsCategory.SelectedIndex = 0
            Else
                cmbPlayerRecordsCategory.SelectedIndex = intTempCat
            End If
        Else
            cmbPlayerRecordsCategory.Items.Add("Field Goals Made")
            cmbPlayerRecordsCategory.Items.Add("Field Goals Attempted")
            cmbPlayerRecordsCategory.Items.Add("Free Throws Made")
            cmbPlayerRecordsCategory.Items.Add("Free Throws Attempted")
            cmbPlayerRecordsCategory.Items.Add("3 Pointers Made")
            cmbPlayerRecordsCategory.Items.Add("3 Pointers Attempted")
            cmbPlayerRecordsCategory.Items.Add("Field Goal Pct.")
            cmbPlayerRecordsCategory.Items.Add("Free Throw Pct.")
            cmbPlayerRecordsCategory.Items.Add("3 Point Pct.")
            cmbPlayerRecordsCategory.Items.Add("Points")
            cmbPlayerRecordsCategory.Items.Add("Assists")
            cmbPlayerRecordsCategory.Items.Add("Rebounds")
            cmbPlayerRecordsCategory.Items.Add("Steals")
            cmbPlayerRecordsCategory.Items.Add("Blocks")

            ' The 14-item list has indices 0 to 13, so an earlier pick of 14 to 16 cannot carry
            ' over. For example, Games (16) resets to Field Goals Made (0).
            If intTempCat <= 0 Or intTempCat >= 14 Then
                cmbPlayerRecordsCategory.SelectedIndex = 0
            Else
                cmbPlayerRecordsCategory.SelectedIndex = intTempCat
            End If
        End If
    End Sub

    ''' <summary>
    ''' The record key comes from getRecName(category index + 1), so categories are numbered from 1.
    ''' Numbers 7 to 9 are the three percentage stats and are shown with three decimals. For
    ''' example, "Field Goal Pct." at index 6 becomes 7, and a value of 0.5123 shows as ".512".
    ''' Points at index 9 becomes 10 and is shown as-is.
    ''' </summary>
    Private Sub fillPlayerRecordsGrid()
        Dim strTest As String

        Dim intTempcount As Integer

        ' Only the rows are cleared and the columns stay. If the type index is -1, none of the
        ' branches runs and the grid stays empty.
        PlayerDataTable1.Clear()

        If cmbPlayerRecordsType.SelectedIndex = 0 Then 'display game leaders
            ' Ranks 1 to 30 are looked up with Short keys. Slots whose value is 0 or less are
            ' skipped, but rows keep their own rank number, so a skipped slot leaves a gap in the
            ' numbering.
            For intTempcount = 1 To 30
                If LeagueGameRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordValue(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)) > 0 Then
                    If (cmbPlayerRecordsCategory.SelectedIndex + 1) > 6 And (cmbPlayerRecordsCategory.SelectedIndex + 1) < 10 Then 'percent
                        strTest = Format(LeagueGameRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordValue(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)), ".000")
                    Else 'not percent
                        strTest = CStr(LeagueGameRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordValue(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)))
                    End If

                    ' Game records resolve both the player's team and the opponent through
                    ' TeamList using the team keys stored in the record.
                    PlayerDataTable1.Rows.Add(New Object() {"  " & CStr(intTempcount) & ".", LeagueGameRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordFullName(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)), TeamList.Item(LeagueGameRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordTeam(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1))).GetTeamName, strTest, LeagueGameRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordYear(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)), TeamList.Item(LeagueGameRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordOpp(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1))).GetTeamName, intTempcount})
                End If
            Next intTempcount
        ElseIf cmbPlayerRecordsType.SelectedIndex = 1 Then 'display season leaders
            For intTempcount = 1 To 30
                If LeagueSeasonRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordValue(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)) > 0 Then
                    If (cmbPlayerRecordsCategory.SelectedIndex + 1) > 6 And (cmbPlayerRecordsCategory.SelectedIndex + 1) < 10 Then 'percent
                        strTest = Format(LeagueSeasonRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordValue(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)), ".000")
                    Else 'not percent
                        strTest = CStr(LeagueSeasonRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordValue(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)))
                    End If

                    ' Season records keep the team and year, but the opponent column is a single
                    ' space.
                    PlayerDataTable1.Rows.Add(New Object() {"  " & CStr(intTempcount) & ".", LeagueSeasonRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordFullName(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)), TeamList.Item(LeagueSeasonRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordTeam(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1))).GetTeamName, strTest, LeagueSeasonRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordYear(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)), " ", intTempcount})
                End If
            Next intTempcount
        ElseIf cmbPlayerRecordsType.SelectedIndex = 2 Then 'display career leaders
            For intTempcount = 1 To 30
                If LeagueCareerRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordValue(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)) > 0 Then
                    If (cmbPlayerRecordsCategory.SelectedIndex + 1) > 6 And (cmbPlayerRecordsCategory.SelectedIndex + 1) < 10 Then 'percent
                        strTest = Format(LeagueCareerRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordValue(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)), ".000")
                    Else 'not percent
                        strTest = CStr(LeagueCareerRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordValue(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)))
                    End If

                    ' Career records leave the team empty and the opponent a single space. The
                    ' year column still comes from GetRecordYear.
                    PlayerDataTable1.Rows.Add(New Object() {"  " & CStr(intTempcount) & ".", LeagueCareerRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordFullName(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)), "", strTest, LeagueCareerRecordList.Item(League.LeagueLoaded).Item(CShort(intTempcount)).GetRecordYear(getRecName(cmbPlayerRecordsCategory.SelectedIndex + 1)), " ", intTempcount})
                End If
            Next intTempcount
        End If
    End Sub

    Private Sub cmbCoachRecordsLeagues_SelectedIndexChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmbCoachRecordsLeagues.SelectedIndexChanged

        ' Uses the same index-to-league mapping as the player combo and writes the same shared
        ' League.LeagueLoaded. Switching the league here also changes which league
        ' fillPlayerRecordsGrid reads.
        If cmbCoachRecordsLeagues.SelectedIndex = 0 Then
            League.LeagueLoaded = LeagueIndex.LIDDSL
        ElseIf cmbCoachRecordsLeagues.SelectedIndex = 1 Then
            League.LeagueLoaded = LeagueIndex.LIMegaLeague
        Else
            League.LeagueLoaded = LeagueIndex.LINBDL
        End If

        'set up logo picture
        If imgLeagueLogo2.Image IsNot Nothing Then imgLeagueLogo2.Image.Dispose()
        If fileExists(League.GetLogoPath & League.GetLeagueLogoPath(League.LeagueLoaded)) Then 'has a logo
            imgLeagueLogo2.Image = Image.FromFile(League.GetLogoPath & League.GetLeagueLogoPath(League.LeagueLoaded))
        Else
            imgLeagueLogo2.Image = Nothing
        End If

        ' A league change refills the coach grid only while bFormLoaded is True.
        If bFormLoaded = True Then
            ChangeCoachRecordsCategory()
        End If
    End Sub

    Private Sub cmbCoachRecordsCategory_SelectedIndexChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmbCoachRecordsCategory.SelectedIndexChanged
        ' Unlike the league combo, a category change refreshes the coach records whether or not
        ' bFormLoaded is set.
        ChangeCoachRecordsCategory()
    End Sub
End Class
