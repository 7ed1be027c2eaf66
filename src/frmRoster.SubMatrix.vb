' Runs the roster form's substitution matrix and depth chart panels, and fills the general roster
' grid. ClearSubMatrix clears the matrix, rebuilds the five situation entries bound to
' cmbSituation and selects the first. That selection makes cmbSituation_SelectedIndexChanged read
' the loaded team's sub-matrix slots into iSubMatrixPIDs and the position labels. ShowDepthChart
' refills fifteen depth rows from the same team and picks the summer or regular team list by
' bShowSummer, as the matrix loader does. FillGeneralGrid sets bShowSummer to False, rebuilds
' dtGeneral from iRosterPIDs and hides the other grids and tabs. bDepthReady and iLoadedSituation
' are shared flags that these routines clear and set around each refill.
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports DAO.DBEngine
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FillGeneralGrid resets all three of these rows to 1.
    ''' </summary>
    Dim err As Short 'Stats 1 Row
    Dim ers As Short 'Stats 2 Row
    Dim ert As Short 'Stats 3 Row

    'Subs

    'Depth

    Dim bDepthReady As Boolean

    ''' <summary>
    ''' Index of the situation last drawn in the sub-matrix; ClearSubMatrix sets it to -1 so no
    ''' situation counts as loaded until the handler has finished.
    ''' </summary>
    Dim iLoadedSituation As Short
    ''' <summary>
    ''' Rows 1 to 5 hold PG, SG, SF, PF and C, matching the label arrays they feed, and columns 1 to
    ''' 6 are matrix rows; index 0 of both dimensions is not used. A value of 0 or below means an
    ''' empty slot.
    ''' </summary>
    Dim iSubMatrixPIDs(5, 6) As Short 'Submatrix IDs

    ''' <summary>
    ''' Backing list of ValueDescriptionPair items bound to cmbSituation; ClearSubMatrix empties and
    ''' refills it each time it runs.
    ''' </summary>
    Dim alSituations As New ArrayList

    ''' <summary>
    ''' Reads the sub-matrix for the chosen situation into iSubMatrixPIDs and shows each player's
    ''' last name and jersey number. The layout depends on the case: quarters use six rows, or five
    ''' for teams numbered above 48, and Special uses two. Each situation owns six consecutive slots
    ''' starting at SelectedValue * 6 + 1, so 3rd Quarter (value 2), row 4 reads slot 16, and
    ''' Special (value 4) reads slots 25 and 26.
    ''' </summary>
    Private Sub cmbSituation_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbSituation.SelectedIndexChanged
        Dim i As Short

        'Loads Submatrix

        DummyTeamList = Nothing
        ' When bShowSummer is True the summer roster is read instead of the regular one. The same choice
        ' is made in ShowDepthChart.
        If bShowSummer = False Then
            DummyTeamList = TeamList
        Else
            DummyTeamList = SummerTeamList
        End If
        ' The old background is detached before it is disposed so the frame never paints a
        ' disposed image, and disposing releases the file Image.FromFile keeps open.
        Dim oldImage As System.Drawing.Image = fraSubMatrix.BackgroundImage
        fraSubMatrix.BackgroundImage = Nothing
        If oldImage IsNot Nothing Then oldImage.Dispose()
        ' The With target is the loaded team from whichever list was chosen above; player names
        ' and numbers still come from PlayerList in every branch.
        With DummyTeamList.Item(League.TeamLoaded)
            If cmbSituation.SelectedIndex < 4 Then
                ' Quarter layout with all six rows, for teams numbered 48 or below.
                If League.TeamLoaded <= 48 Then
                    fraSubMatrix.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/matrix.res")

                    ' All IDs for the six rows are read before any label is set, five positions
                    ' per row.
                    For i = 1 To 6
                        iSubMatrixPIDs(1, i) = .GetSubMatrix(1, CShort(cmbSituation.SelectedValue * 6 + i))
                        iSubMatrixPIDs(2, i) = .GetSubMatrix(2, CShort(cmbSituation.SelectedValue * 6 + i))
                        iSubMatrixPIDs(3, i) = .GetSubMatrix(3, CShort(cmbSituation.SelectedValue * 6 + i))
                        iSubMatrixPIDs(4, i) = .GetSubMatrix(4, CShort(cmbSituation.SelectedValue * 6 + i))
                        iSubMatrixPIDs(5, i) = .GetSubMatrix(5, CShort(cmbSituation.SelectedValue * 6 + i))
                    Next i

                    For i = 1 To 6
                        ' A positive ID is looked up in PlayerList; zero or a negative ID shows
                        ' <EMPTY> with no number.
                        If iSubMatrixPIDs(1, i) > 0 Then
                            labPGNames(i).Text = PlayerList.Item(iSubMatrixPIDs(1, i)).GetLastName()
                            labPGNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(1, i)).JerseyNum)
                        Else
                            labPGNames(i).Text = "<EMPTY>"
                            labPGNums(i).Text = ""
                        End If
                        If iSubMatrixPIDs(2, i) > 0 Then
                            labSGNames(i).Text = PlayerList.Item(iSubMatrixPIDs(2, i)).GetLastName()
                            labSGNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(2, i)).JerseyNum)
                        Else
                            labSGNames(i).Text = "<EMPTY>"
                            labSGNums(i).Text = ""
                        End If
                        If iSubMatrixPIDs(3, i) > 0 Then
                            labSFNames(i).Text = PlayerList.Item(iSubMatrixPIDs(3, i)).GetLastName()
                            labSFNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(3, i)).JerseyNum)
                        Else
                            labSFNames(i).Text = "<EMPTY>"
                            labSFNums(i).Text = ""
                        End If
                        If iSubMatrixPIDs(4, i) > 0 Then
                            labPFNames(i).Text = PlayerList.Item(iSubMatrixPIDs(4, i)).GetLastName()
                            labPFNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(4, i)).JerseyNum)
                        Else
                            labPFNames(i).Text = "<EMPTY>"
                            labPFNums(i).Text = ""
                        End If
                        If iSubMatrixPIDs(5, i) > 0 Then
                            labCNames(i).Text = PlayerList.Item(iSubMatrixPIDs(5, i)).GetLastName()
                            labCNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(5, i)).JerseyNum)
                        Else
                            labCNames(i).Text = "<EMPTY>"
                            labCNums(i).Text = ""
                        End If
                    Next i
                Else
                    ' Teams numbered above 48 get a five-row background, so slots 6, 12, 18 and 24
                    ' are not read and column 6 of iSubMatrixPIDs keeps its earlier value.
                    fraSubMatrix.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/matrixe.res")
                    For i = 1 To 5
                        iSubMatrixPIDs(1, i) = .GetSubMatrix(1, CShort(cmbSituation.SelectedValue * 6 + i))
                        iSubMatrixPIDs(2, i) = .GetSubMatrix(2, CShort(cmbSituation.SelectedValue * 6 + i))
                        iSubMatrixPIDs(3, i) = .GetSubMatrix(3, CShort(cmbSituation.SelectedValue * 6 + i))
                        iSubMatrixPIDs(4, i) = .GetSubMatrix(4, CShort(cmbSituation.SelectedValue * 6 + i))
                        iSubMatrixPIDs(5, i) = .GetSubMatrix(5, CShort(cmbSituation.SelectedValue * 6 + i))
                    Next i
                    For i = 1 To 5
                        If iSubMatrixPIDs(1, i) > 0 Then
                            labPGNames(i).Text = PlayerList.Item(iSubMatrixPIDs(1, i)).GetLastName()
                            labPGNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(1, i)).JerseyNum)
                        Else
                            labPGNames(i).Text = "<EMPTY>"
                            labPGNums(i).Text = ""
                        End If
                        If iSubMatrixPIDs(2, i) > 0 Then
                            labSGNames(i).Text = PlayerList.Item(iSubMatrixPIDs(2, i)).GetLastName()
                            labSGNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(2, i)).JerseyNum)
                        Else
                            labSGNames(i).Text = "<EMPTY>"
                            labSGNums(i).Text = ""
                        End If
                        If iSubMatrixPIDs(3, i) > 0 Then
                            labSFNames(i).Text = PlayerList.Item(iSubMatrixPIDs(3, i)).GetLastName()
                            labSFNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(3, i)).JerseyNum)
                        Else
                            labSFNames(i).Text = "<EMPTY>"
                            labSFNums(i).Text = ""
                        End If
                        If iSubMatrixPIDs(4, i) > 0 Then
                            labPFNames(i).Text = PlayerList.Item(iSubMatrixPIDs(4, i)).GetLastName()
                            labPFNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(4, i)).JerseyNum)
                        Else
                            labPFNames(i).Text = "<EMPTY>"
                            labPFNums(i).Text = ""
                        End If
                        If iSubMatrixPIDs(5, i) > 0 Then
                            labCNames(i).Text = PlayerList.Item(iSubMatrixPIDs(5, i)).GetLastName()
                            labCNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(5, i)).JerseyNum)
                        Else
                            labCNames(i).Text = "<EMPTY>"
                            labCNums(i).Text = ""
                        End If
                    Next i
                    ' Row 6 is blanked with an empty string, not the single space used in the
                    ' other branches.
                    labPGNames(6).Text = ""
                    labPGNums(6).Text = ""
                    labSGNames(6).Text = ""
                    labSGNums(6).Text = ""
                    labSFNames(6).Text = ""
                    labSFNums(6).Text = ""
                    labPFNames(6).Text = ""
                    labPFNums(6).Text = ""
                    labCNames(6).Text = ""
                    labCNums(6).Text = ""
                End If
            Else
                ' Special (index 4 and above) uses two rows, and only columns 1 and 2 of
                ' iSubMatrixPIDs are rewritten.
                fraSubMatrix.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/matrixo.res")
                For i = 1 To 2
                    iSubMatrixPIDs(1, i) = .GetSubMatrix(1, CShort(cmbSituation.SelectedValue * 6 + i))
                    iSubMatrixPIDs(2, i) = .GetSubMatrix(2, CShort(cmbSituation.SelectedValue * 6 + i))
                    iSubMatrixPIDs(3, i) = .GetSubMatrix(3, CShort(cmbSituation.SelectedValue * 6 + i))
                    iSubMatrixPIDs(4, i) = .GetSubMatrix(4, CShort(cmbSituation.SelectedValue * 6 + i))
                    iSubMatrixPIDs(5, i) = .GetSubMatrix(5, CShort(cmbSituation.SelectedValue * 6 + i))
                Next i
                For i = 1 To 2
                    If iSubMatrixPIDs(1, i) > 0 Then
                        labPGNames(i).Text = PlayerList.Item(iSubMatrixPIDs(1, i)).GetLastName()
                        labPGNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(1, i)).JerseyNum)
                    Else
                        labPGNames(i).Text = "<EMPTY>"
                        labPGNums(i).Text = ""
                    End If
                    If iSubMatrixPIDs(2, i) > 0 Then
                        labSGNames(i).Text = PlayerList.Item(iSubMatrixPIDs(2, i)).GetLastName()
                        labSGNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(2, i)).JerseyNum)
                    Else
                        labSGNames(i).Text = "<EMPTY>"
                        labSGNums(i).Text = ""
                    End If
                    If iSubMatrixPIDs(3, i) > 0 Then
                        labSFNames(i).Text = PlayerList.Item(iSubMatrixPIDs(3, i)).GetLastName()
                        labSFNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(3, i)).JerseyNum)
                    Else
                        labSFNames(i).Text = "<EMPTY>"
                        labSFNums(i).Text = ""
                    End If
                    If iSubMatrixPIDs(4, i) > 0 Then
                        labPFNames(i).Text = PlayerList.Item(iSubMatrixPIDs(4, i)).GetLastName()
                        labPFNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(4, i)).JerseyNum)
                    Else
                        labPFNames(i).Text = "<EMPTY>"
                        labPFNums(i).Text = ""
                    End If
                    If iSubMatrixPIDs(5, i) > 0 Then
                        labCNames(i).Text = PlayerList.Item(iSubMatrixPIDs(5, i)).GetLastName()
                        labCNums(i).Text = CStr(PlayerList.Item(iSubMatrixPIDs(5, i)).JerseyNum)
                    Else
                        labCNames(i).Text = "<EMPTY>"
                        labCNums(i).Text = ""
                    End If
                Next i
                ' Rows 3 to 6 are blanked with a single space, as ClearSubMatrix does.
                For i = 3 To 6
                    labPGNames(i).Text = " "
                    labSGNames(i).Text = " "
                    labSFNames(i).Text = " "
                    labPFNames(i).Text = " "
                    labCNames(i).Text = " "
                    labPGNums(i).Text = " "
                    labSGNums(i).Text = " "
                    labSFNums(i).Text = " "
                    labPFNums(i).Text = " "
                    labCNums(i).Text = " "
                Next i

            End If
        End With

        ' Number labels in rows 1 and 2 are enabled in every situation; rows 3 to 6 follow the
        ' quarter or Special split, so in the five-row quarter layout row 6 is enabled while
        ' blank.
        For i = 1 To 2
            labPGNums(i).Enabled = True
            labSGNums(i).Enabled = True
            labSFNums(i).Enabled = True
            labPFNums(i).Enabled = True
            labCNums(i).Enabled = True
        Next i

        If cmbSituation.SelectedIndex < 4 Then
            For i = 3 To 6
                labPGNums(i).Enabled = True
                labSGNums(i).Enabled = True
                labSFNums(i).Enabled = True
                labPFNums(i).Enabled = True
                labCNums(i).Enabled = True
            Next i
        Else
            For i = 3 To 6
                labPGNums(i).Enabled = False
                labSGNums(i).Enabled = False
                labSFNums(i).Enabled = False
                labPFNums(i).Enabled = False
                labCNums(i).Enabled = False
            Next i
        End If

        ' Recorded after the grid is filled, so iLoadedSituation still holds the previous situation while the
        ' new one loads.
        iLoadedSituation = cmbSituation.SelectedIndex

    End Sub

    ''' <summary>
    ''' Rebuilds the fifteen depth-chart rows of the loaded team. A filled slot shows the player's
    ''' full name, position checkboxes taken from the player's Depth flags and the SubOut value. An
    ''' empty slot shows &lt;empty&gt; and leaves its checkboxes and box disabled. The rights and
    ''' affiliate checks then disable rows after the fill.
    ''' </summary>
    Private Sub ShowDepthChart()
        Dim i As Short
        Dim notOnAffiliate As Boolean
        Dim j As Short

        ' bDepthReady stays False while the depth rows are reset and refilled, and is set True only at the
        ' end.
        bDepthReady = False
        ' Every row is first reset to blank, unchecked and disabled, so rows for empty slots keep
        ' nothing from a previous team; Visible is set True on all five checkboxes even for rows
        ' that stay empty.
        For i = 1 To 15
            labDepthPlayers(i).Text = " "
            labDepthPlayers(i).Enabled = False
            chkPGs(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            chkSGs(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            chkSFs(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            chkPFs(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            chkCs(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            chkPGs(i).Enabled = False
            chkSGs(i).Enabled = False
            chkSFs(i).Enabled = False
            chkPFs(i).Enabled = False
            chkCs(i).Enabled = False
            chkPGs(i).Visible = True
            chkSGs(i).Visible = True
            chkSFs(i).Visible = True
            chkPFs(i).Visible = True
            chkCs(i).Visible = True
            txtSubOuts(i).Text = " "
            txtSubOuts(i).Enabled = False
        Next i

        ' Same list choice as the matrix loader; the affiliate check below reads TeamList directly
        ' and runs only when bShowSummer is False.
        DummyTeamList = Nothing
        If bShowSummer = False Then
            DummyTeamList = TeamList
        Else
            DummyTeamList = SummerTeamList
        End If
        With DummyTeamList.Item(League.TeamLoaded)
            For i = 1 To 15
                ' GetDepthChart(i) gives the player ID in slot i; it is called again for each
                ' property rather than kept in a local.
                If .GetDepthChart(i) > 0 Then
                    labDepthPlayers(i).Text = PlayerList.Item(.GetDepthChart(i)).GetFirstName & " " & PlayerList.Item(.GetDepthChart(i)).GetLastName
                    labDepthPlayers(i).Enabled = True

                    ' Only True flags are applied; the reset above left every box unchecked, so a
                    ' False flag needs no step.
                    If PlayerList.Item(.GetDepthChart(i)).DepthPG = True Then chkPGs(i).CheckState = System.Windows.Forms.CheckState.Checked
                    If PlayerList.Item(.GetDepthChart(i)).DepthSG = True Then chkSGs(i).CheckState = System.Windows.Forms.CheckState.Checked
                    If PlayerList.Item(.GetDepthChart(i)).DepthSF = True Then chkSFs(i).CheckState = System.Windows.Forms.CheckState.Checked
                    If PlayerList.Item(.GetDepthChart(i)).DepthPF = True Then chkPFs(i).CheckState = System.Windows.Forms.CheckState.Checked
                    If PlayerList.Item(.GetDepthChart(i)).DepthC = True Then chkCs(i).CheckState = System.Windows.Forms.CheckState.Checked

                    chkPGs(i).Enabled = True
                    chkSGs(i).Enabled = True
                    chkSFs(i).Enabled = True
                    chkPFs(i).Enabled = True
                    chkCs(i).Enabled = True

                    txtSubOuts(i).Text = PlayerList.Item(.GetDepthChart(i)).SubOut
                    txtSubOuts(i).Enabled = True
                Else
                    ' Empty slots get an enabled label but leave their checkboxes and SubOut box
                    ' disabled.
                    labDepthPlayers(i).Text = "<empty>"
                    labDepthPlayers(i).Enabled = True
                End If
            Next i
        End With

        ' Without bCoachRights, every row is made read-only, including the empty slots enabled above.
        If bCoachRights = False Then
            For i = 1 To 15
                labDepthPlayers(i).Enabled = False
                chkPGs(i).Enabled = False
                chkSGs(i).Enabled = False
                chkSFs(i).Enabled = False
                chkPFs(i).Enabled = False
                chkCs(i).Enabled = False
                txtSubOuts(i).Enabled = False
            Next i
        End If

        ' Only for the regular roster of teams numbered 32 or below, a depth-chart player who also
        ' appears among the affiliate team's current players gets a disabled name label, while his
        ' checkboxes and SubOut box keep their state. The loop runs to NumPlayers and is capped at
        ' 15, so with 12 players slots 13 to 15 are not checked.
        If bShowSummer = False And League.TeamLoaded <= 32 Then
            For i = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
                If i <= 15 Then
                    If TeamList.Item(League.TeamLoaded).GetDepthChart(i) > 0 Then
                        notOnAffiliate = True
                        ' Linear search of the affiliate roster found through AffilID; a match
                        ' anywhere clears the flag, and the search does not stop at the first
                        ' match.
                        For j = 1 To TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).NumPlayers
                            If TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GetCurrentPlayers(j) = TeamList.Item(League.TeamLoaded).GetDepthChart(i) Then
                                notOnAffiliate = False
                            End If
                        Next j
                        If notOnAffiliate = False Then
                            labDepthPlayers(i).Enabled = False
                        End If
                    End If
                End If
            Next i
        End If
        bDepthReady = True

    End Sub

    ''' <summary>
    ''' Puts the sub-matrix into a blank, unloaded state, rebinds the situation list, selects the
    ''' first quarter and enables the edit buttons when the user may edit. Selecting index 0 runs
    ''' cmbSituation_SelectedIndexChanged, which fills the grid cleared here. After that the number
    ''' labels take the team's away number colour.
    ''' </summary>
    Private Sub ClearSubMatrix()
        Dim i As Short
        Dim j As Short

        ' -1 marks that no situation is loaded while the combo box is rebuilt.
        iLoadedSituation = -1
        bDepthReady = False
        For i = 1 To 5
            For j = 1 To 6
                iSubMatrixPIDs(i, j) = 0
            Next j
        Next i

        cmbSituation.Enabled = False

        For i = 1 To 6
            labPGNames(i).Text = " "
            labSGNames(i).Text = " "
            labSFNames(i).Text = " "
            labPFNames(i).Text = " "
            labCNames(i).Text = " "
            labPGNums(i).Text = " "
            labSGNums(i).Text = " "
            labSFNums(i).Text = " "
            labPFNums(i).Text = " "
            labCNums(i).Text = " "
            labPGNums(i).Enabled = False
            labSGNums(i).Enabled = False
            labSFNums(i).Enabled = False
            labPFNums(i).Enabled = False
            labCNums(i).Enabled = False
        Next i

        ' The three buttons stay disabled unless the checks below grant access.
        butAISuggest.Enabled = False
        butLock.Enabled = False
        butRestore.Enabled = False
        cmbSituation.Enabled = True

        ' DataSource is cleared before Items.Clear because a bound ComboBox does not allow its
        ' Items collection to be changed.
        alSituations.Clear()
        cmbSituation.DataSource = Nothing
        cmbSituation.Items.Clear()

        'Add Items to the comboBox
        alSituations.Add(New ValueDescriptionPair(0, "1st Quarter"))
        alSituations.Add(New ValueDescriptionPair(1, "2nd Quarter"))
        alSituations.Add(New ValueDescriptionPair(2, "3rd Quarter"))
        alSituations.Add(New ValueDescriptionPair(3, "4th Quarter"))
        alSituations.Add(New ValueDescriptionPair(4, "Special"))
        ' DisplayMember and ValueMember are set before DataSource because binding and the
        ' SelectedIndex assignment raise SelectedIndexChanged. cmbSituation_SelectedIndexChanged multiplies SelectedValue, so
        ' that value must already be the Value number.
        With cmbSituation
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = alSituations
        End With
        cmbSituation.SelectedIndex = 0

        ' When coach 1 is set, user 0, that coach, or the GM when LocalMode is False may edit;
        ' with no coach, only user 0 or the GM when LocalMode is False. VB's Or and And evaluate
        ' every operand, so each TeamList lookup runs.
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
            ' AwayNoColor is an OLE colour value converted by ColorTranslator.FromOle, and the
            ' same colour goes to all thirty number labels.
            labPGNums(i).ForeColor = System.Drawing.ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).AwayNoColor)
            labSGNums(i).ForeColor = System.Drawing.ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).AwayNoColor)
            labSFNums(i).ForeColor = System.Drawing.ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).AwayNoColor)
            labPFNums(i).ForeColor = System.Drawing.ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).AwayNoColor)
            labCNums(i).ForeColor = System.Drawing.ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).AwayNoColor)
        Next i

        ' bDepthReady ends True here even though it was set False at the start of this method.
        bDepthReady = True
    End Sub
    ''' <summary>
    ''' Rebuilds dtGeneral with one row per roster player and switches the view to the general grid
    ''' by hiding the ratings, stats, contracts, team stats and strategy panels and every stats tab
    ''' image. It also sets bShowSummer to False, so later matrix and depth loads read TeamList.
    ''' </summary>
    Private Sub FillGeneralGrid()
        Dim experience As Short
        Dim i As Short
        Dim fullName As String
        Dim player As clsPlayer
        bShowSummer = False
        'Clear Rows
        dtGeneral.Clear()

        ' iRosterPIDs is read from index 1 up to NumPlayers. Entries of zero or below are skipped, so gaps
        ' leave no blank rows.
        For i = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
            If iRosterPIDs(i) > 0 Then
                player = PlayerList.Item(iRosterPIDs(i))
                fullName = player.GetFirstName & " " & player.GetLastName
                ' Injured players (InjuryID above 0) get " (+)" after the name shown in the grid.
                If player.InjuryID > 0 Then fullName = fullName & " (+)"
                ' GetExperience(1) is used for players whose TeamID is 48 or below and
                ' GetExperience(2) otherwise, so a player with TeamID 50 reads index 2.
                If player.TeamID <= 48 Then
                    experience = player.GetExperience(1)
                Else
                    experience = player.GetExperience(2)
                End If
                ' The values must follow dtGeneral's column order. The trailing raw ID, position,
                ' height, weight and last name sit after the display text.
                dtGeneral.Rows.Add(player.JerseyNum, ConvertPosition(player.Position), fullName, player.GetDisplayHeight(), CStr(player.Weight) & " lbs", player.Age, experience, player.GetCollege(), player.PlayerID, player.Position, player.Height, player.Weight, player.GetLastName)
                player = Nothing
            End If
        Next i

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

        ' Each stats row goes back to 1 whenever the general grid is shown.
        err = 1
        ert = 1
        ers = 1


    End Sub

End Class
