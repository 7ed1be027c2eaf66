Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports DAO.DBEngine
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    Dim err As Short 'Stats 1 Row
    Dim ers As Short 'Stats 2 Row
    Dim ert As Short 'Stats 3 Row

    'Subs

    'Depth

    Dim esc As Boolean

    Dim ese As Short
    ''' <summary>
    ''' Indexed as (column 1 to 5, row 1 to 6) and holding player IDs, with zero for an empty slot.
    ''' </summary>
    Dim esf(5, 6) As Short 'Submatrix IDs

    ''' <summary>
    ''' The backing list bound to cmbSituation. It is rebuilt on every reset.
    ''' </summary>
    Dim esu As New ArrayList

    Private Sub cmbSituation_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbSituation.SelectedIndexChanged
        Dim i As Short

        'Loads Submatrix

        DummyTeamList = Nothing
        ' When esp is True the summer roster is read instead of the regular one. The same choice
        ' is made in ShowDepthChart.
        If esp = False Then
            DummyTeamList = TeamList
        Else
            DummyTeamList = SummerTeamList
        End If
        Dim oldImage As System.Drawing.Image = fraSubMatrix.BackgroundImage
        fraSubMatrix.BackgroundImage = Nothing
        If oldImage IsNot Nothing Then oldImage.Dispose()
        With DummyTeamList.Item(League.TeamLoaded)
            If cmbSituation.SelectedIndex < 4 Then
                If League.TeamLoaded <= 48 Then
                    fraSubMatrix.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/matrix.res")

                    For i = 1 To 6
                        ' Slot index is SelectedValue * 6 + row, so each situation owns six slots.
                        ' For example, the 3rd quarter (value 2), row 4 reads slot 16, and Special
                        ' (value 4) reads slots 25 and 26.
                        esf(1, i) = .GetSubMatrix(1, CShort(cmbSituation.SelectedValue * 6 + i))
                        esf(2, i) = .GetSubMatrix(2, CShort(cmbSituation.SelectedValue * 6 + i))
                        esf(3, i) = .GetSubMatrix(3, CShort(cmbSituation.SelectedValue * 6 + i))
                        esf(4, i) = .GetSubMatrix(4, CShort(cmbSituation.SelectedValue * 6 + i))
                        esf(5, i) = .GetSubMatrix(5, CShort(cmbSituation.SelectedValue * 6 + i))
                    Next i

                    For i = 1 To 6
                        ' A value above zero is a player ID. Zero or below shows <EMPTY> with no
                        ' jersey number.
                        If esf(1, i) > 0 Then
                            etd(i).Text = PlayerList.Item(esf(1, i)).GetLastName()
                            etc(i).Text = CStr(PlayerList.Item(esf(1, i)).JerseyNum)
                        Else
                            etd(i).Text = "<EMPTY>"
                            etc(i).Text = ""
                        End If
                        If esf(2, i) > 0 Then
                            etf(i).Text = PlayerList.Item(esf(2, i)).GetLastName()
                            ete(i).Text = CStr(PlayerList.Item(esf(2, i)).JerseyNum)
                        Else
                            etf(i).Text = "<EMPTY>"
                            ete(i).Text = ""
                        End If
                        If esf(3, i) > 0 Then
                            eth(i).Text = PlayerList.Item(esf(3, i)).GetLastName()
                            etg(i).Text = CStr(PlayerList.Item(esf(3, i)).JerseyNum)
                        Else
                            eth(i).Text = "<EMPTY>"
                            etg(i).Text = ""
                        End If
                        If esf(4, i) > 0 Then
                            etj(i).Text = PlayerList.Item(esf(4, i)).GetLastName()
                            eti(i).Text = CStr(PlayerList.Item(esf(4, i)).JerseyNum)
                        Else
                            etj(i).Text = "<EMPTY>"
                            eti(i).Text = ""
                        End If
                        If esf(5, i) > 0 Then
                            etl(i).Text = PlayerList.Item(esf(5, i)).GetLastName()
                            etk(i).Text = CStr(PlayerList.Item(esf(5, i)).JerseyNum)
                        Else
                            etl(i).Text = "<EMPTY>"
                            etk(i).Text = ""
                        End If
                    Next i
                Else
                    ' Teams above 48 get only five quarter rows. Row 6 is blanked below so a sixth
                    ' entry from an earlier team does not linger.
                    fraSubMatrix.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/matrixe.res")
                    For i = 1 To 5
                        esf(1, i) = .GetSubMatrix(1, CShort(cmbSituation.SelectedValue * 6 + i))
                        esf(2, i) = .GetSubMatrix(2, CShort(cmbSituation.SelectedValue * 6 + i))
                        esf(3, i) = .GetSubMatrix(3, CShort(cmbSituation.SelectedValue * 6 + i))
                        esf(4, i) = .GetSubMatrix(4, CShort(cmbSituation.SelectedValue * 6 + i))
                        esf(5, i) = .GetSubMatrix(5, CShort(cmbSituation.SelectedValue * 6 + i))
                    Next i
                    For i = 1 To 5
                        If esf(1, i) > 0 Then
                            etd(i).Text = PlayerList.Item(esf(1, i)).GetLastName()
                            etc(i).Text = CStr(PlayerList.Item(esf(1, i)).JerseyNum)
                        Else
                            etd(i).Text = "<EMPTY>"
                            etc(i).Text = ""
                        End If
                        If esf(2, i) > 0 Then
                            etf(i).Text = PlayerList.Item(esf(2, i)).GetLastName()
                            ete(i).Text = CStr(PlayerList.Item(esf(2, i)).JerseyNum)
                        Else
                            etf(i).Text = "<EMPTY>"
                            ete(i).Text = ""
                        End If
                        If esf(3, i) > 0 Then
                            eth(i).Text = PlayerList.Item(esf(3, i)).GetLastName()
                            etg(i).Text = CStr(PlayerList.Item(esf(3, i)).JerseyNum)
                        Else
                            eth(i).Text = "<EMPTY>"
                            etg(i).Text = ""
                        End If
                        If esf(4, i) > 0 Then
                            etj(i).Text = PlayerList.Item(esf(4, i)).GetLastName()
                            eti(i).Text = CStr(PlayerList.Item(esf(4, i)).JerseyNum)
                        Else
                            etj(i).Text = "<EMPTY>"
                            eti(i).Text = ""
                        End If
                        If esf(5, i) > 0 Then
                            etl(i).Text = PlayerList.Item(esf(5, i)).GetLastName()
                            etk(i).Text = CStr(PlayerList.Item(esf(5, i)).JerseyNum)
                        Else
                            etl(i).Text = "<EMPTY>"
                            etk(i).Text = ""
                        End If
                    Next i
                    etd(6).Text = ""
                    etc(6).Text = ""
                    etf(6).Text = ""
                    ete(6).Text = ""
                    eth(6).Text = ""
                    etg(6).Text = ""
                    etj(6).Text = ""
                    eti(6).Text = ""
                    etl(6).Text = ""
                    etk(6).Text = ""
                End If
            Else
                ' Special uses only the first two rows. Rows 3 to 6 are blanked and their number
                ' labels disabled further down.
                fraSubMatrix.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/matrixo.res")
                For i = 1 To 2
                    esf(1, i) = .GetSubMatrix(1, CShort(cmbSituation.SelectedValue * 6 + i))
                    esf(2, i) = .GetSubMatrix(2, CShort(cmbSituation.SelectedValue * 6 + i))
                    esf(3, i) = .GetSubMatrix(3, CShort(cmbSituation.SelectedValue * 6 + i))
                    esf(4, i) = .GetSubMatrix(4, CShort(cmbSituation.SelectedValue * 6 + i))
                    esf(5, i) = .GetSubMatrix(5, CShort(cmbSituation.SelectedValue * 6 + i))
                Next i
                For i = 1 To 2
                    If esf(1, i) > 0 Then
                        etd(i).Text = PlayerList.Item(esf(1, i)).GetLastName()
                        etc(i).Text = CStr(PlayerList.Item(esf(1, i)).JerseyNum)
                    Else
                        etd(i).Text = "<EMPTY>"
                        etc(i).Text = ""
                    End If
                    If esf(2, i) > 0 Then
                        etf(i).Text = PlayerList.Item(esf(2, i)).GetLastName()
                        ete(i).Text = CStr(PlayerList.Item(esf(2, i)).JerseyNum)
                    Else
                        etf(i).Text = "<EMPTY>"
                        ete(i).Text = ""
                    End If
                    If esf(3, i) > 0 Then
                        eth(i).Text = PlayerList.Item(esf(3, i)).GetLastName()
                        etg(i).Text = CStr(PlayerList.Item(esf(3, i)).JerseyNum)
                    Else
                        eth(i).Text = "<EMPTY>"
                        etg(i).Text = ""
                    End If
                    If esf(4, i) > 0 Then
                        etj(i).Text = PlayerList.Item(esf(4, i)).GetLastName()
                        eti(i).Text = CStr(PlayerList.Item(esf(4, i)).JerseyNum)
                    Else
                        etj(i).Text = "<EMPTY>"
                        eti(i).Text = ""
                    End If
                    If esf(5, i) > 0 Then
                        etl(i).Text = PlayerList.Item(esf(5, i)).GetLastName()
                        etk(i).Text = CStr(PlayerList.Item(esf(5, i)).JerseyNum)
                    Else
                        etl(i).Text = "<EMPTY>"
                        etk(i).Text = ""
                    End If
                Next i
                For i = 3 To 6
                    etd(i).Text = " "
                    etf(i).Text = " "
                    eth(i).Text = " "
                    etj(i).Text = " "
                    etl(i).Text = " "
                    etc(i).Text = " "
                    ete(i).Text = " "
                    etg(i).Text = " "
                    eti(i).Text = " "
                    etk(i).Text = " "
                Next i

            End If
        End With

        ' Rows 1 and 2 are used by every situation, so their number labels are always enabled.
        ' Rows 3 to 6 follow the situation index.
        For i = 1 To 2
            etc(i).Enabled = True
            ete(i).Enabled = True
            etg(i).Enabled = True
            eti(i).Enabled = True
            etk(i).Enabled = True
        Next i

        If cmbSituation.SelectedIndex < 4 Then
            For i = 3 To 6
                etc(i).Enabled = True
                ete(i).Enabled = True
                etg(i).Enabled = True
                eti(i).Enabled = True
                etk(i).Enabled = True
            Next i
        Else
            For i = 3 To 6
                etc(i).Enabled = False
                ete(i).Enabled = False
                etg(i).Enabled = False
                eti(i).Enabled = False
                etk(i).Enabled = False
            Next i
        End If

        ' Recorded after the grid is filled, so ese still holds the previous situation while the
        ' new one loads.
        ese = cmbSituation.SelectedIndex

    End Sub

    Private Sub ShowDepthChart()
        Dim i As Short
        Dim notOnAffiliate As Boolean
        Dim j As Short

        ' esc stays False while the depth rows are reset and refilled, and is set True only at the
        ' end.
        esc = False
        ' Every row is cleared and disabled first, so slots that are empty for this team show
        ' nothing from a team loaded before.
        For i = 1 To 15
            B21AA(i).Text = " "
            B21AA(i).Enabled = False
            C21A1(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            etm(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            etn(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            eto(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            etp(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            C21A1(i).Enabled = False
            etm(i).Enabled = False
            etn(i).Enabled = False
            eto(i).Enabled = False
            etp(i).Enabled = False
            C21A1(i).Visible = True
            etm(i).Visible = True
            etn(i).Visible = True
            eto(i).Visible = True
            etp(i).Visible = True
            etq(i).Text = " "
            etq(i).Enabled = False
        Next i

        DummyTeamList = Nothing
        If esp = False Then
            DummyTeamList = TeamList
        Else
            DummyTeamList = SummerTeamList
        End If
        With DummyTeamList.Item(League.TeamLoaded)
            For i = 1 To 15
                If .GetDepthChart(i) > 0 Then
                    B21AA(i).Text = PlayerList.Item(.GetDepthChart(i)).GetFirstName & " " & PlayerList.Item(.GetDepthChart(i)).GetLastName
                    B21AA(i).Enabled = True

                    If PlayerList.Item(.GetDepthChart(i)).DepthPG = True Then C21A1(i).CheckState = System.Windows.Forms.CheckState.Checked
                    If PlayerList.Item(.GetDepthChart(i)).DepthSG = True Then etm(i).CheckState = System.Windows.Forms.CheckState.Checked
                    If PlayerList.Item(.GetDepthChart(i)).DepthSF = True Then etn(i).CheckState = System.Windows.Forms.CheckState.Checked
                    If PlayerList.Item(.GetDepthChart(i)).DepthPF = True Then eto(i).CheckState = System.Windows.Forms.CheckState.Checked
                    If PlayerList.Item(.GetDepthChart(i)).DepthC = True Then etp(i).CheckState = System.Windows.Forms.CheckState.Checked

                    C21A1(i).Enabled = True
                    etm(i).Enabled = True
                    etn(i).Enabled = True
                    eto(i).Enabled = True
                    etp(i).Enabled = True

                    etq(i).Text = PlayerList.Item(.GetDepthChart(i)).SubOut
                    etq(i).Enabled = True
                Else
                    ' An empty slot keeps its name label enabled, but its position boxes and
                    ' SubOut field stay disabled.
                    B21AA(i).Text = "<empty>"
                    B21AA(i).Enabled = True
                End If
            Next i
        End With

        ' Without esn, every row is made read-only, including the empty slots enabled above.
        If esn = False Then
            For i = 1 To 15
                B21AA(i).Enabled = False
                C21A1(i).Enabled = False
                etm(i).Enabled = False
                etn(i).Enabled = False
                eto(i).Enabled = False
                etp(i).Enabled = False
                etq(i).Enabled = False
            Next i
        End If

        ' Only for the regular roster of teams 1 to 32. The loop stops at 15 because there are
        ' only 15 depth rows, even when NumPlayers is larger.
        If esp = False And League.TeamLoaded <= 32 Then
            For i = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
                If i <= 15 Then
                    If TeamList.Item(League.TeamLoaded).GetDepthChart(i) > 0 Then
                        notOnAffiliate = True
                        ' A depth-chart player also found on the affiliate's current roster gets
                        ' his name label disabled. The position boxes stay as set above.
                        For j = 1 To TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).NumPlayers
                            If TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GetCurrentPlayers(j) = TeamList.Item(League.TeamLoaded).GetDepthChart(i) Then
                                notOnAffiliate = False
                            End If
                        Next j
                        If notOnAffiliate = False Then
                            B21AA(i).Enabled = False
                        End If
                    End If
                End If
            Next i
        End If
        esc = True

    End Sub

    Private Sub ClearSubMatrix()
        Dim i As Short
        Dim j As Short

        ' -1 marks that no situation has been loaded since the reset.
        ese = -1
        esc = False
        For i = 1 To 5
            For j = 1 To 6
                esf(i, j) = 0
            Next j
        Next i

        ' Disabled while the panel is cleared and re-enabled before the list is rebound.
        cmbSituation.Enabled = False

        For i = 1 To 6
            etd(i).Text = " "
            etf(i).Text = " "
            eth(i).Text = " "
            etj(i).Text = " "
            etl(i).Text = " "
            etc(i).Text = " "
            ete(i).Text = " "
            etg(i).Text = " "
            eti(i).Text = " "
            etk(i).Text = " "
            etc(i).Enabled = False
            ete(i).Enabled = False
            etg(i).Enabled = False
            eti(i).Enabled = False
            etk(i).Enabled = False
        Next i

        butAISuggest.Enabled = False
        butLock.Enabled = False
        butRestore.Enabled = False
        cmbSituation.Enabled = True

        esu.Clear()
        ' The DataSource must be released first, because Items cannot be changed while the combo
        ' box is bound.
        cmbSituation.DataSource = Nothing
        cmbSituation.Items.Clear()

        'Add Items to the comboBox
        esu.Add(New ValueDescriptionPair(0, "1st Quarter"))
        esu.Add(New ValueDescriptionPair(1, "2nd Quarter"))
        esu.Add(New ValueDescriptionPair(2, "3rd Quarter"))
        esu.Add(New ValueDescriptionPair(3, "4th Quarter"))
        esu.Add(New ValueDescriptionPair(4, "Special"))
        ' DisplayMember and ValueMember are set before DataSource because binding and the
        ' SelectedIndex assignment raise SelectedIndexChanged. cmbSituation_SelectedIndexChanged multiplies SelectedValue, so
        ' that value must already be the Value number.
        With cmbSituation
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = esu
        End With
        cmbSituation.SelectedIndex = 0

        ' With a head coach assigned, the buttons open for user 0, for that coach, or for the GM
        ' when not in local mode. Without a coach, only user 0 or the GM outside local mode can
        ' use them.
        If TeamList.Item(League.TeamLoaded).GetCoachID(1) > 0 Then
            If UserLoaded = 0 Or
                    TeamList.Item(League.TeamLoaded).GetCoachID(1) = UserLoaded Or
                            (TeamList.Item(League.TeamLoaded).GMID = UserLoaded And League.LocalMode = False) Then

                butAISuggest.Enabled = True
                butLock.Enabled = True
                butRestore.Enabled = True
            End If
        Else
            If UserLoaded = 0 Or
                    (TeamList.Item(League.TeamLoaded).GMID = UserLoaded And League.LocalMode = False) Then
                butAISuggest.Enabled = True
                butLock.Enabled = True
                butRestore.Enabled = True
            End If
        End If

        'away games, only
        For i = 1 To 6
            ' AwayNoColor is stored as an OLE color value, hence FromOle.
            etc(i).ForeColor = System.Drawing.ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).AwayNoColor)
            ete(i).ForeColor = System.Drawing.ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).AwayNoColor)
            etg(i).ForeColor = System.Drawing.ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).AwayNoColor)
            eti(i).ForeColor = System.Drawing.ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).AwayNoColor)
            etk(i).ForeColor = System.Drawing.ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).AwayNoColor)
        Next i

        esc = True
    End Sub
    Private Sub FillGeneralGrid()
        Dim experience As Short
        Dim i As Short
        Dim fullName As String
        Dim player As clsPlayer
        ' The list always shows the regular roster, so the summer flag is cleared before anything
        ' else reads it.
        esp = False
        'Clear Rows
        esx.Clear()

        ' esa is read from index 1 up to NumPlayers. Entries of zero or below are skipped, so gaps
        ' leave no blank rows.
        For i = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
            If esa(i) > 0 Then
                player = PlayerList.Item(esa(i))
                fullName = player.GetFirstName & " " & player.GetLastName
                ' Injured players are marked by a " (+)" suffix on the name.
                If player.InjuryID > 0 Then fullName = fullName & " (+)"
                ' Players on teams 1 to 48 use experience set 1 and all others set 2, the same 48
                ' cutoff as the sub matrix.
                If player.TeamID <= 48 Then
                    experience = player.GetExperience(1)
                Else
                    experience = player.GetExperience(2)
                End If
                ' The values must follow esx's column order. The trailing raw ID, position,
                ' height, weight and last name sit after the display text.
                esx.Rows.Add(player.JerseyNum, ConvertPosition(player.Position), fullName, player.GetDisplayHeight(), CStr(player.Weight) & " lbs", player.Age, experience, player.GetCollege(), player.PlayerID, player.Position, player.Height, player.Weight, player.GetLastName)
                player = Nothing
            End If
        Next i

        ' Only the roster list stays in view. Every other grid, the strategies panel and all stats
        ' tabs are hidden.
        RatingsGrid.Visible = False
        StatsGrid1.Visible = False
        StatsGrid2.Visible = False
        StatsGrid3.Visible = False
        ContractsGrid.Visible = False
        TeamStatsGrid.Visible = False
        fraStrategies.Visible = False
        imgStats1Tab1.Visible = False
        imgStats1Tab2.Visible = False
        imgStats2Tab1.Visible = False
        imgStats2Tab2.Visible = False
        imgStats3Tab1.Visible = False
        imgStats3Tab2.Visible = False
        imgStatsType1Tab1.Visible = False
        imgStatsType1Tab2.Visible = False
        imgStatsType2Tab1.Visible = False
        imgStatsType2Tab2.Visible = False
        imgStatsType3Tab1.Visible = False
        imgStatsType3Tab2.Visible = False
        imgStatsSeasonTab1.Visible = False
        imgStatsSeasonTab2.Visible = False
        imgStatsPostSeasonTab1.Visible = False
        imgStatsPostSeasonTab2.Visible = False

        ' The stats row selectors start again at row 1 each time the roster is listed.
        err = 1
        ert = 1
        ers = 1


    End Sub

End Class
