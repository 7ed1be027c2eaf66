' Shows draft prospects from the save file's Scouted table in a sortable grid, with a selected
' prospect's details, rating bars and a mock draft list, and lets the user spend a limited number
' of workout invites. On load the form counts invites already used, then InitializeDraftGrid
' builds both tables once and calls FillGrid and FillMock. Selecting a row stores PlayerID and
' draftIndex and calls ShowPlayerInfo, which ends with FillPlayerCard highlighting that prospect
' in the mock list. Header_Click raises BeingSorted so SelectionChanged ignores the reordering.
' Each database access opens the save file named after the loaded user and closes and releases the
' DAO objects afterwards.
Imports System.Runtime.InteropServices.Marshal

Public Class frmWorkouts

    ''' <summary>
    ''' Id of the selected prospect, read from hidden grid column 18 ("id"); 0 means nothing chosen,
    ''' which butAdd_Click checks, and other values key into PlayerList and CurrentStatsList.
    ''' </summary>
    Private PlayerID As Short
    Private CurrentPlayer As Short
    ''' <summary>
    ''' Starts at 15 on load, less one for each Scouted row already true, and drops by one per new
    ''' invite; the add button is disabled once it reaches zero or below.
    ''' </summary>
    Private InvitesLeft As Short

    ''' <summary>
    ''' Grid row index of the selection, so ShowPlayerInfo reads the rating columns 14 to 17 from
    ''' the same row that gave PlayerID.
    ''' </summary>
    Private draftIndex As Integer

    ''' <summary>
    ''' True only while Header_Click sorts, so SelectionChanged does not reload player info for rows
    ''' passing under the cursor.
    ''' </summary>
    Private BeingSorted As Boolean
    ''' <summary>
    ''' Backing table for DraftGrid. Its column order fixes the grid indices used elsewhere: 14-17
    ''' ratings, 18 id, 19 posid, 20 Scout, 21-30 hidden sort keys.
    ''' </summary>
    Private DraftTable As New DataTable

    ''' <summary>
    ''' Two columns, Team and Player, bound to MockGrid through MockSource.
    ''' </summary>
    Private MockTable As New DataTable

    ''' <summary>
    ''' Header labels found by the "labHeader" name prefix; entries 1 to 19 are wired to
    ''' Header_Click.
    ''' </summary>
    Private labHead() As Label

    ''' <summary>
    ''' Marks the selected prospect as invited in the Scouted table unless no row is selected or he
    ''' was already invited, and updates the counter, button and grid to match.
    ''' </summary>
    Private Sub butAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAdd.Click

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        If PlayerID > 0 Then

            Dim GameDatabase As DAO.Database
            Dim GameRecordset As DAO.Recordset

            ' The save path is built from the loaded user's first and last names under \saves\
            ' with a .coa extension; Load, FillGrid and FillMock build it the same way.
            Dim strPath As String = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"

            DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
            ' Opened exclusive and writable (third argument False) because this handler edits a
            ' record; the other methods open the file read-only.
            GameDatabase = DAODBEngine_definst.OpenDatabase(strPath, True, False, ";pwd=DB_PASSWORD_PLACEHOLDER")

            ' Only the first row returned for this PlayerID is read and, if needed, edited.
            GameRecordset = GameDatabase.OpenRecordset("SELECT * FROM Scouted WHERE PlayerID = " & PlayerID)
            If GameRecordset.Fields.Item("Scouted").Value = True Then
                MsgBox("You have already invited him for a workout!")
            Else
                GameRecordset.Edit()
                GameRecordset.Fields.Item("Scouted").Value = True
                GameRecordset.Update()
                ' The counter drops only when a new invite is written, so clicking the same player
                ' twice spends nothing.
                InvitesLeft = InvitesLeft - 1
                labInvites.Text = InvitesLeft
                If InvitesLeft <= 0 Then
                    butAdd.Enabled = False
                Else
                    butAdd.Enabled = True
                End If

                ' Column 20 is the visible "Scout" flag; setting it in place keeps the grid in
                ' step with the saved value without running FillGrid again.
                DraftGrid.Item(20, DraftGrid.CurrentRow.Index).Value = "Y"
            End If
            ' The recordset is closed before its database, and each is released afterwards.
            GameRecordset.Close()
            ReleaseComObject(GameRecordset)
            GameDatabase.Close()
            ReleaseComObject(GameDatabase)
        Else
            MsgBox("You did not choose a player!")
        End If

    End Sub

    ''' <summary>
    ''' Maps the clicked header label to a grid column and sorts on it. Label n maps to column n-1,
    ''' except label 19, which maps to column 20 (Scout). Text columns sort ascending and numbers
    ''' descending.
    ''' </summary>
    Private Sub Header_Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim header As Short
        Dim tempIndex As Short

        BeingSorted = True

        header = 0

        ' The sender is matched by control name against labHead(1) to labHead(19).
        For tempIndex = 1 To 19
            If labHead(tempIndex).Name = sender.name Then
                header = tempIndex
            End If
        Next tempIndex

        ' Examples: label 1 gives column 0 (Pos), label 5 gives column 4 (HT), label 19 gives
        ' column 20 (Scout).
        If header = 19 Then
            header = 20
        Else
            header = header - 1
        End If

        ' Display columns holding formatted text (Pos, Name, HT, the per-game stats,
        ' Post/Drive/Three with a "%" suffix) are sorted on their hidden raw copies. Values such
        ' as "9.5" and "12.0" therefore sort as numbers rather than as text.
        If header = 0 Then
            DraftGrid.Sort(DraftGrid.Columns("posid"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf header = 1 Then
            DraftGrid.Sort(DraftGrid.Columns("dLastName"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf header = 2 Then
            DraftGrid.Sort(DraftGrid.Columns("College"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf header = 4 Then
            DraftGrid.Sort(DraftGrid.Columns("dht"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf header = 6 Then
            DraftGrid.Sort(DraftGrid.Columns("dPPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf header = 7 Then
            DraftGrid.Sort(DraftGrid.Columns("dAPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf header = 8 Then
            DraftGrid.Sort(DraftGrid.Columns("dRPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf header = 9 Then
            DraftGrid.Sort(DraftGrid.Columns("dBPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf header = 10 Then
            DraftGrid.Sort(DraftGrid.Columns("dSPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf header = 11 Then
            DraftGrid.Sort(DraftGrid.Columns("dpost"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf header = 12 Then
            DraftGrid.Sort(DraftGrid.Columns("ddrive"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf header = 13 Then
            DraftGrid.Sort(DraftGrid.Columns("dthree"), System.ComponentModel.ListSortDirection.Descending)
        Else
            ' Columns already holding plain numbers or flags (Age 3, WT 5, Cur/Pot/Cur2/Pot2
            ' 14-17, Scout 20) are sorted on themselves, descending.
            DraftGrid.Sort(DraftGrid.Columns(header), System.ComponentModel.ListSortDirection.Descending)
        End If

        BeingSorted = False

    End Sub

    ''' <summary>
    ''' Opens the rookie card for the double-clicked row. First it copies the grid's current row
    ''' order into PlayerOrder, so the card sees prospects in the order shown after any sort.
    ''' </summary>
    Private Sub DraftGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DraftGrid.CellDoubleClick

        ' RowIndex -1 is the column header row.
        If e.RowIndex > -1 Then

            PlayNonLoopSound(True, "\audio\interface\beep.wav")

            ' Column 18 is the hidden player id; only rows with a positive id open a card.
            If DraftGrid.Item(18, e.RowIndex).Value > 0 Then
                Dim ctr As Short
                Dim indexOfCard As Short


                indexOfCard = e.RowIndex
                ' All 1800 slots are cleared first, so ids left over from a longer list in an
                ' earlier call cannot remain past the current row count.
                For ctr = 1 To 1800
                    PlayerOrder(ctr) = 0
                Next

                For ctr = 0 To DraftGrid.RowCount - 1
                    ' PlayerOrder is 1-based: PlayerOrder(1) holds the id of grid row 0,
                    ' PlayerOrder(2) the id of grid row 1, and so on.
                    PlayerOrder(ctr + 1) = DraftGrid.Item(18, ctr).Value
                Next ctr

                ' The id goes into the card's txtPID box before ShowCard is called with the row
                ' index and True.
                frmRookieCard.txtPID.Text = DraftGrid.Item(18, e.RowIndex).Value
                frmRookieCard.Visible = False
                frmRookieCard.ShowCard(indexOfCard, True)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Follows the grid cursor: stores the row's id and index, then refreshes the detail panel
    ''' unless a sort is under way.
    ''' </summary>
    Private Sub DraftGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DraftGrid.SelectionChanged

        If Not BeingSorted Then
            If DraftGrid.CurrentRow.Index >= 0 Then
                PlayerID = DraftGrid.Item(18, DraftGrid.CurrentRow.Index).Value
                draftIndex = DraftGrid.CurrentRow.Index
                ShowPlayerInfo()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Sets up the form inside frmBackground, wires the header labels, counts used invites, builds
    ''' the grids and places the form.
    ''' </summary>
    Private Sub frmWorkouts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ctr As Short

        Dim GameDatabase As DAO.Database
        Dim GameRecordset As DAO.Recordset

        Dim strPath As String

        MdiParent = frmBackground
        BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/workouts.res")

        labPlayerName.Text = " "
        labInfo.Text = " "
        labCollege.Text = " "
        labPPG.Text = " "
        labAPG.Text = " "
        labRPG.Text = " "
        labSPG.Text = " "
        labBPG.Text = " "

        imgCurrent0.Visible = False
        imgPotential0.Visible = False
        imgCurrent1.Visible = False
        imgPotential1.Visible = False

        BeingSorted = False

        ' Entries 1 to 19 of the control array get the click handler.
        labHead = CType(ControlArrayUtils.getControlArray(Me, "labHeader", ""), Label())

        For ctr = 1 To 19
            AddHandler labHead(ctr).Click, AddressOf Header_Click
        Next

        ' Example: 15 allotted and 4 Scouted rows already true leaves 11 and an enabled button; 15
        ' true rows leave 0 and a disabled button.
        InvitesLeft = 15

        If UserLoaded > 0 Then

            strPath = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"

            ' Opened read-only (third argument True), since loading only counts rows.
            GameDatabase = DAODBEngine_definst.OpenDatabase(strPath, True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")

            GameRecordset = GameDatabase.OpenRecordset("Scouted")

            ' Every row of the Scouted table is visited, not only the rows for one player.
            Do Until GameRecordset.EOF
                If GameRecordset.Fields.Item("Scouted").Value = True Then
                    InvitesLeft = InvitesLeft - 1
                End If
                GameRecordset.MoveNext()
            Loop

            GameRecordset.Close()
            ReleaseComObject(GameRecordset)

            GameDatabase.Close()
            ReleaseComObject(GameDatabase)

        End If

        labInvites.Text = InvitesLeft
        If InvitesLeft <= 0 Then
            butAdd.Enabled = False
        Else
            butAdd.Enabled = True
        End If

        ' Reset before the grid is built, so no earlier selection carries over.
        PlayerID = 0

        InitializeDraftGrid()

        ' Fixed position inside the MDI parent.
        Top = 133
        Left = 3

    End Sub

    ''' <summary>
    ''' Builds the DraftTable and MockTable schemas, binds them and fills both grids. The column
    ''' count guard means a second call adds no duplicate columns and does not refill.
    ''' </summary>
    Private Sub InitializeDraftGrid()

        Dim ctr As Short

        If DraftTable.Columns.Count <= 0 Then

            ' The visible display columns come first, in the order Header_Click and the
            ' index-based code elsewhere expect.
            DraftTable.Columns.Add("Pos", GetType(String))
            DraftTable.Columns.Add("Name", GetType(String))
            DraftTable.Columns.Add("College", GetType(String))
            DraftTable.Columns.Add("Age", GetType(Short))
            DraftTable.Columns.Add("HT", GetType(String))
            DraftTable.Columns.Add("WT", GetType(Short))
            DraftTable.Columns.Add("PPG", GetType(String))
            DraftTable.Columns.Add("APG", GetType(String))
            DraftTable.Columns.Add("RPG", GetType(String))
            DraftTable.Columns.Add("SPG", GetType(String))
            DraftTable.Columns.Add("BPG", GetType(String))
            DraftTable.Columns.Add("Post", GetType(String))
            DraftTable.Columns.Add("Drive", GetType(String))
            DraftTable.Columns.Add("Three", GetType(String))
            DraftTable.Columns.Add("Cur", GetType(Short))
            DraftTable.Columns.Add("Pot", GetType(Short))
            DraftTable.Columns.Add("Cur2", GetType(Short))
            DraftTable.Columns.Add("Pot2", GetType(Short))
            DraftTable.Columns.Add("id", GetType(Integer))
            DraftTable.Columns.Add("posid", GetType(Short))
            DraftTable.Columns.Add("Scout", GetType(String))

            ' Hidden raw-value copies of formatted columns, used only as sort keys by
            ' Header_Click.
            DraftTable.Columns.Add("dht", GetType(Short))
            DraftTable.Columns.Add("dpost", GetType(Short))
            DraftTable.Columns.Add("ddrive", GetType(Short))
            DraftTable.Columns.Add("dthree", GetType(Short))
            DraftTable.Columns.Add("dPPG", GetType(Double))
            DraftTable.Columns.Add("dAPG", GetType(Double))
            DraftTable.Columns.Add("dRPG", GetType(Double))
            DraftTable.Columns.Add("dSPG", GetType(Double))
            DraftTable.Columns.Add("dBPG", GetType(Double))
            DraftTable.Columns.Add("dLastName", GetType(String))

            DraftGridSource.DataSource = DraftTable

            DraftGrid.DataSource = DraftGridSource

            ' Widths for the visible columns 0 to 13; 14 to 17 are the narrow rating columns.
            DraftGrid.Columns(0).Width = 25
            DraftGrid.Columns(1).Width = 110
            DraftGrid.Columns(2).Width = 90
            DraftGrid.Columns(3).Width = 20
            DraftGrid.Columns(4).Width = 30
            DraftGrid.Columns(5).Width = 28
            DraftGrid.Columns(6).Width = 32
            DraftGrid.Columns(7).Width = 32
            DraftGrid.Columns(8).Width = 30
            DraftGrid.Columns(9).Width = 28
            DraftGrid.Columns(10).Width = 28
            DraftGrid.Columns(11).Width = 30
            DraftGrid.Columns(12).Width = 30
            DraftGrid.Columns(13).Width = 30
            For ctr = 14 To 17
                DraftGrid.Columns(ctr).Width = 20
            Next ctr
            ' Columns 18 to 30 are hidden except 20, the Scout flag, which stays visible and
            ' narrow.
            For ctr = 18 To 30
                If ctr <> 20 Then
                    DraftGrid.Columns(ctr).Visible = False
                    DraftGrid.Columns(ctr).Visible = False
                End If
            Next ctr
            DraftGrid.Columns(20).Width = 20

            DraftGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            DraftGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            DraftGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            DraftGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            ' The mock draft table has a "rank. city" cell and a player description cell.
            MockTable.Columns.Add("Team", GetType(String))
            MockTable.Columns.Add("Player", GetType(String))

            MockSource.DataSource = MockTable

            MockGrid.DataSource = MockSource

            MockGrid.Columns(0).Width = 94
            MockGrid.Columns(1).Width = 152

            MockGrid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            MockGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            MockGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            MockGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            ' FillGrid fills the prospects and FillMock the mock draft; FillPlayerCard later looks
            ' through MockGrid rows, so the mock list must be filled by then.
            FillGrid()
            FillMock()

            DraftGrid.Visible = True
            MockGrid.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Reloads DraftTable with one row per Scouted record, joining player data from PlayerList and
    ''' stats from CurrentStatsList by the record's PlayerID.
    ''' </summary>
    Private Sub FillGrid()

        Dim scouted As String

        Dim GameDatabase As DAO.Database
        Dim GameRecordset As DAO.Recordset

        Dim strPath As String

        Dim tempIndex As Short
        Dim ctr As Short

        Dim tempPlayer As clsPlayer

        Dim tempRow As DataRow
        Dim tempRows As DataRowCollection

        ctr = 0
        ' Clear removes rows but keeps the columns set up by InitializeDraftGrid.
        DraftTable.Clear()

        If UserLoaded > 0 Then

            strPath = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"

            GameDatabase = DAODBEngine_definst.OpenDatabase(strPath, True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")

            GameRecordset = GameDatabase.OpenRecordset("Scouted")

            Do Until GameRecordset.EOF
                ctr = ctr + 1
                ' This id keys both PlayerList and CurrentStatsList and is also stored in hidden
                ' column 18.
                tempIndex = GameRecordset.Fields.Item("PlayerID").Value
                tempPlayer = PlayerList.Item(tempIndex)

                ' Only a true Scouted field shows "Y"; anything else shows blank.
                If GameRecordset.Fields.Item("Scouted").Value = True Then
                    scouted = "Y"
                Else
                    scouted = ""
                End If

                tempRows = DraftTable.Rows

                ' Values are given in DraftTable column order. Stats appear as "0.0" text and
                ' preferences as a number with "%"; 14-15 come from the scouted rating getters,
                ' and 16-17 from the record's OrigCurrent and OrigPotential. Next come id, raw
                ' position and the Y/blank flag, and the last ten values are the unformatted sort
                ' keys.
                tempRow = tempRows.Add(modGlobal.ConvertPosition(tempPlayer.Position), tempPlayer.GetFirstName & " " & tempPlayer.GetLastName, tempPlayer.GetCollege, tempPlayer.Age, tempPlayer.GetDisplayHeight, tempPlayer.Weight, Format(CurrentStatsList.Item(tempIndex).PPG, "0.0"), Format(CurrentStatsList.Item(tempIndex).APG, "0.0"), Format(CurrentStatsList.Item(tempIndex).RPG, "0.0"), Format(CurrentStatsList.Item(tempIndex).SPG, "0.0"), Format(CurrentStatsList.Item(tempIndex).BPG, "0.0"), tempPlayer.GetPrefPost(1) & "%", tempPlayer.GetPrefDrive(1) & "%", tempPlayer.GetPrefPerim(1) & "%", tempPlayer.GetScoutedCredits(1), tempPlayer.GetScoutedPotential(1), GameRecordset.Fields.Item("OrigCurrent").Value, GameRecordset.Fields.Item("OrigPotential").Value, tempIndex, tempPlayer.Position, scouted, tempPlayer.Height, tempPlayer.GetPrefPost(1), tempPlayer.GetPrefDrive(1), tempPlayer.GetPrefPerim(1), CurrentStatsList.Item(tempIndex).PPG, CurrentStatsList.Item(tempIndex).APG, CurrentStatsList.Item(tempIndex).RPG, CurrentStatsList.Item(tempIndex).BPG, CurrentStatsList.Item(tempIndex).SPG, tempPlayer.GetLastName)
                tempPlayer = Nothing

                GameRecordset.MoveNext()
            Loop

            GameRecordset.Close()
            ReleaseComObject(GameRecordset)

            GameDatabase.Close()
            ReleaseComObject(GameDatabase)

        End If

    End Sub

    ''' <summary>
    ''' Fills the detail panel for PlayerID: photo, logo, league logo, bio line, per-game stats and
    ''' four rating bars, then highlights the prospect in the mock list.
    ''' </summary>
    Private Sub ShowPlayerInfo()

        Dim myFolder As String
        Dim activeIndex As Integer

        activeIndex = draftIndex

        myFolder = League.GetPhotoPath

        Dim tempCollege As String

        tempCollege = PlayerList.Item(PlayerID).GetCollege

        ' The old images go through ReleaseImage before new ones are loaded from file.
        ReleaseImage(imgPlayer.Image)
        ReleaseImage(imgLogo.Image)
        ReleaseImage(imgLeagueLogo.Image)

        imgPlayer.Image = Image.FromFile(myFolder & PlayerList.Item(PlayerID).GetPhoto)
        ' Logo choice: a college of "none"/"None" with Country above 1 shows the country flag, or
        ' nothing if that file is missing. Otherwise that case shows the default college logo. A
        ' known college shows its logo or the default. A college not in CollegeList falls back to
        ' the flag or nothing.
        If tempCollege = "none" Or tempCollege = "None" Then
            If PlayerList.Item(PlayerID).Country > 1 Then
                If fileExists(My.Application.Info.DirectoryPath & "/graphics/flags/large/" & CountryList.Item(PlayerList.Item(PlayerID).Country).GetCollegeLogo) Then
                    imgLogo.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/flags/large/" & CountryList.Item(PlayerList.Item(PlayerID).Country).GetCollegeLogo)
                Else
                    imgLogo.Image = Nothing
                End If
            Else
                imgLogo.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/collegelogos/default.gif")
            End If
        Else
            If Not CollegeList.Item(tempCollege) Is Nothing Then
                If fileExists(League.GetLogoPath & "collegelogos/" & CollegeList.Item(tempCollege).GetCollegeLogo) Then
                    imgLogo.Image = Image.FromFile(League.GetLogoPath & "collegelogos/" & CollegeList.Item(tempCollege).GetCollegeLogo)
                Else
                    imgLogo.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/collegelogos/default.gif")
                End If
            Else
                If fileExists(My.Application.Info.DirectoryPath & "/graphics/flags/large/" & CountryList.Item(PlayerList.Item(PlayerID).Country).GetCollegeLogo) Then
                    imgLogo.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/flags/large/" & CountryList.Item(PlayerList.Item(PlayerID).Country).GetCollegeLogo)
                Else
                    imgLogo.Image = Nothing
                End If
            End If
        End If

        imgLeagueLogo.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/" & League.GetLeagueLogoPath(1))

        labPlayerName.Text = PlayerList.Item(PlayerID).GetFirstName & " " & PlayerList.Item(PlayerID).GetLastName

        labInfo.Text = modGlobal.ConvertPosition(PlayerList.Item(PlayerID).Position)
        labInfo.Text = labInfo.Text & " / " & PlayerList.Item(PlayerID).GetDisplayHeight & "  /  " & PlayerList.Item(PlayerID).Weight & "lbs.  /  " & PlayerList.Item(PlayerID).Age & " yrs. old"
        labCollege.Text = PlayerList.Item(PlayerID).GetCollege


        labPPG.Text = Format(CurrentStatsList.Item(PlayerID).PPG, "0.0")
        labAPG.Text = Format(CurrentStatsList.Item(PlayerID).APG, "0.0")
        labRPG.Text = Format(CurrentStatsList.Item(PlayerID).RPG, "0.0")
        labSPG.Text = Format(CurrentStatsList.Item(PlayerID).SPG, "0.0")
        labBPG.Text = Format(CurrentStatsList.Item(PlayerID).BPG, "0.0")

        ' Bar width is Int(rating / 5 * 52), so 5 gives the full 52 pixels. For example, rating 3
        ' gives 3 / 5 * 52 = 31.2, which becomes 31, and rating 0 gives 0.
        imgCurrent0.Width = CInt(Int((DraftGrid.Item(14, activeIndex).Value / 5) * 52))
        imgPotential0.Width = CInt(Int((DraftGrid.Item(15, activeIndex).Value / 5) * 52))
        imgCurrent1.Width = CInt(Int((DraftGrid.Item(16, activeIndex).Value / 5) * 52))
        imgPotential1.Width = CInt(Int((DraftGrid.Item(17, activeIndex).Value / 5) * 52))

        imgCurrent0.Visible = True
        imgPotential0.Visible = True
        imgCurrent1.Visible = True
        imgPotential1.Visible = True


        ' Must come after PlayerID is set, since FillPlayerCard builds its match string from it.
        FillPlayerCard()

    End Sub

    ''' <summary>
    ''' Lists the mock draft, one row per rank from 1 to NumTeams: the team holding that pick and
    ''' the prospect the Scouted table gives that MockRank.
    ''' </summary>
    Private Sub FillMock()

        Dim GameDatabase As DAO.Database
        Dim GameRecordset As DAO.Recordset

        Dim tempPlayer As clsPlayer

        ' Indexed by draft rank 1 to 32, each slot holding a team index; slot 0 is not used.
        Dim tempMock(32) As Short

        Dim tempBuf As String
        Dim strPath As String

        Dim tempRow As DataRow
        Dim tempRows As DataRowCollection

        Dim counter As Short

        For counter = 1 To 32
            tempMock(counter) = 0
        Next counter

        ' Each team's DraftRank picks the slot, and GetDraftPicks(1) gives the team index stored
        ' there. For example, DraftRank 3 with GetDraftPicks(1) = 12 makes rank 3 show team 12's
        ' city.
        For counter = 1 To League.NumTeams
            tempMock(TeamList.Item(counter).DraftRank) = TeamList.Item(counter).GetDraftPicks(1)
        Next counter

        MockTable.Clear()

        If UserLoaded > 0 Then

            strPath = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"

            ' Opened read-only, since this method only reads.
            GameDatabase = DAODBEngine_definst.OpenDatabase(strPath, True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")

            ' Each rank from 1 to NumTeams is read with its own query. A rank the mock draft gave no
            ' prospect (fewer prospects than teams) has no Scouted row and is left out.
            For counter = 1 To League.NumTeams
                GameRecordset = GameDatabase.OpenRecordset("SELECT * FROM Scouted Where MockRank = " & counter)
                If Not GameRecordset.EOF Then
                    tempPlayer = PlayerList.Item(GameRecordset.Fields.Item("PlayerID").Value)
                    ' Position codes 1 to 5 become PG, SG, SF, PF and C; any other code leaves
                    ' just the height and " - ".
                    tempBuf = tempPlayer.GetDisplayHeight & " - "
                    If tempPlayer.Position = 1 Then
                        tempBuf = tempBuf & "PG"
                    ElseIf tempPlayer.Position = 2 Then
                        tempBuf = tempBuf & "SG"
                    ElseIf tempPlayer.Position = 3 Then
                        tempBuf = tempBuf & "SF"
                    ElseIf tempPlayer.Position = 4 Then
                        tempBuf = tempBuf & "PF"
                    ElseIf tempPlayer.Position = 5 Then
                        tempBuf = tempBuf & "C"
                    End If

                    tempRows = MockTable.Rows

                    ' Rows read like "3. City" and "First Last (height - PG)". FillPlayerCard
                    ' rebuilds this exact player text to find the match.
                    tempRow = tempRows.Add(counter & ". " & TeamList.Item(tempMock(counter)).GetCityName, tempPlayer.GetFirstName & " " & tempPlayer.GetLastName & " (" & tempBuf & ")")
                End If

                ' Each rank's recordset is closed and released inside the loop, before the next
                ' query opens.
                tempPlayer = Nothing
                GameRecordset.Close()
                ReleaseComObject(GameRecordset)
            Next counter

            GameDatabase.Close()
            ReleaseComObject(GameDatabase)

        End If

    End Sub
    ''' <summary>
    ''' Builds the same "First Last (height - POS)" text FillMock writes for PlayerID. It then
    ''' colours the matching mock rows yellow and the rest white. Matching is by full text, so the
    ''' two builders must keep the same format.
    ''' </summary>
    Private Sub FillPlayerCard()

        Dim pass As Short
        Dim tempStr As String
        Dim tempRow As DataGridViewRow

        Dim tempPlayer As clsPlayer

        tempPlayer = PlayerList.Item(PlayerID)

        tempStr = tempPlayer.GetDisplayHeight & " - "
        If tempPlayer.Position = 1 Then
            tempStr = tempStr & "PG"
        ElseIf tempPlayer.Position = 2 Then
            tempStr = tempStr & "SG"
        ElseIf tempPlayer.Position = 3 Then
            tempStr = tempStr & "SF"
        ElseIf tempPlayer.Position = 4 Then
            tempStr = tempStr & "PF"
        ElseIf tempPlayer.Position = 5 Then
            tempStr = tempStr & "C"
        End If

        tempStr = tempPlayer.GetFirstName & " " & tempPlayer.GetLastName & " (" & tempStr & ")"

        tempPlayer = Nothing

        ' Every mock row is recoloured, so the previous highlight is cleared when the selection
        ' moves.
        For pass = 0 To MockGrid.RowCount - 1
            tempRow = MockGrid.Rows(pass)
            If tempStr = MockGrid.Item(1, pass).Value Then
                tempRow.DefaultCellStyle.ForeColor = Color.Yellow
            Else
                tempRow.DefaultCellStyle.ForeColor = Color.White
            End If

        Next pass

    End Sub

End Class
