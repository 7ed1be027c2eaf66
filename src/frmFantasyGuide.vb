' Shows a paged fantasy ranking guide of players, five at a time, in one of three kinds of list:
' an overall list of up to 50, one list of up to 15 for each position 1 to 5, and a sleeper list
' of up to 10. ShowGuide is the entry point: LoadGuide reads every ranked player ID from the
' FantasyGuide table into the three rank arrays and binds the slot controls, then PlayerGuide
' renders the first page. The view buttons and the next and previous buttons only change
' currentViewingPage and listViewPage and then call the matching render method. Each render fills
' five slots from PlayerList, TeamList and the Players table. Each render also writes the shown
' list into PlayerOrder, and clicking a slot opens frmPlayerCard at that player's rank.
Imports DAO

Public Class frmFantasyGuide

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" ( _
                     ByVal hWnd As Long, _
                     ByVal lpOperation As String, _
                     ByVal lpFile As String, _
                     ByVal lpParameters As String, _
                     ByVal lpDirectory As String, _
                     ByVal nShowCmd As Long) As Long

    ''' <summary>
    ''' Which list is shown: 0 is the overall list, 1 to 5 a position list, and any value above 5
    ''' the sleeper list (the sleeper button uses 7); the event handlers branch on it in that order.
    ''' </summary>
    Private currentViewingPage As Short
    ''' <summary>
    ''' Player IDs ranked per position, indexed (position, rank) with both counted from 1; index 0
    ''' is not used, so ranks 1 to 15 fit, and 0 marks an empty rank.
    ''' </summary>
    Private selectedListViewLine(5, 15) As Short
    ''' <summary>
    ''' Player IDs of the overall list by rank 1 to 50, filled from FantasyGuide rows with Position
    ''' 6; 0 marks an empty rank.
    ''' </summary>
    Private selectedListViewLine2(50) As Short
    ''' <summary>
    ''' Player IDs of the sleeper list by rank 1 to 10, filled from FantasyGuide rows with Position
    ''' 7.
    ''' </summary>
    Private selectedListViewLine3(10) As Short
    ''' <summary>
    ''' Player ID shown in each of the five on-screen slots, index 1 to 5, or 0 for a blank slot;
    ''' PlayerClick reads it to know which player a click refers to.
    ''' </summary>
    Private selectedListViewPlayerID(5) As Short
    ''' <summary>
    ''' One-based page of the current list; page n shows ranks 5n-4 to 5n.
    ''' </summary>
    Private listViewPage As Short

    ''' <summary>
    ''' Per-slot controls are bound by name in LoadGuide and used at indexes 1 to 5, one index per
    ''' on-screen slot.
    ''' </summary>
    Private playerPic() As PictureBox
    Private teamPic() As PictureBox
    Private labelPlayer() As Label
    Private labelYear() As Label
    Private labelHeight() As Label
    Private labelWeight() As Label
    Private labelPosition() As Label
    Private labelCollege() As Label
    Private labelStrengths() As Label

    ''' <summary>
    ''' Clears all three rank tables, so that ranks with no database row stay 0, loads them, and
    ''' shows page 1 of the overall list. The clearing must happen before LoadGuide, which writes
    ''' only the ranks that have rows.
    ''' </summary>
    Public Sub ShowGuide()
        Dim i, j As Short

        listViewPage = 1

        'Initialize all ListView line selections
        For i = 1 To 5
            For j = 1 To 15
                selectedListViewLine(i, j) = 0
            Next j
        Next i
        For j = 1 To 50
            selectedListViewLine2(j) = 0
        Next j
        For j = 1 To 10
            selectedListViewLine3(j) = 0
        Next j

        ' Must run before any render, since it fills the rank tables and binds the label and
        ' picture arrays that the render methods index.
        LoadGuide()

        ' View 0 selects the overall list that PlayerGuide renders.
        Const ALL_REALS_ACTIVE = 0
        currentViewingPage = ALL_REALS_ACTIVE

        PlayerGuide()

        Me.Visible = True

    End Sub

    Private Sub butClose_Click(sender As System.Object, e As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Advances one page and decides whether another page exists. The overall list ends at page 10
    ''' (10 * 5 = 50), a position list at page 3 (ranks 11 to 15), and the sleeper list at page 2
    ''' (ranks 6 to 10). The checks run after the increment, so reaching the last page disables
    ''' Next.
    ''' </summary>
    Private Sub butNextPlayer_Click(sender As System.Object, e As System.EventArgs) Handles butNextPlayer.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        listViewPage = listViewPage + 1
        ' Any page after the first has a previous page.
        butPrevPlayer.Enabled = True
        If currentViewingPage = 0 Then
            If listViewPage * 5 >= 50 Then
                butNextPlayer.Enabled = False
            Else
                butNextPlayer.Enabled = True
            End If
        ElseIf currentViewingPage <= 5 Then
            If listViewPage = 3 Then
                butNextPlayer.Enabled = False
            Else
                butNextPlayer.Enabled = True
            End If
        Else
            If listViewPage = 2 Then
                butNextPlayer.Enabled = False
            Else
                butNextPlayer.Enabled = True
            End If
        End If
        ' Re-render the current view at the new page; the render methods read listViewPage
        ' directly.
        If currentViewingPage = 0 Then
            PlayerGuide()
        ElseIf currentViewingPage <= 5 Then
            PositionGuide(currentViewingPage)
        Else
            SleeperGuide()
        End If
    End Sub

    ''' <summary>
    ''' Goes back one page. Next is re-enabled because any page below the last has a page after it,
    ''' and Previous is disabled on reaching page 1.
    ''' </summary>
    Private Sub butPrevPlayer_Click(sender As System.Object, e As System.EventArgs) Handles butPrevPlayer.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        listViewPage = listViewPage - 1
        butNextPlayer.Enabled = True
        If listViewPage = 1 Then
            butPrevPlayer.Enabled = False
        Else
            butPrevPlayer.Enabled = True
        End If
        If currentViewingPage = 0 Then
            PlayerGuide()
        ElseIf currentViewingPage <= 5 Then
            PositionGuide(currentViewingPage)
        Else
            SleeperGuide()
        End If
    End Sub

    ''' <summary>
    ''' Each view button resets to page 1 with Previous off and Next on, sets currentViewingPage,
    ''' and renders; the render then hides the button of the view now shown.
    ''' </summary>
    Private Sub butTop50_Click(sender As System.Object, e As System.EventArgs) Handles butTop50.Click
        listViewPage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        currentViewingPage = 0
        PlayerGuide()
    End Sub

    Private Sub butSleepers_Click(sender As System.Object, e As System.EventArgs) Handles butSleepers.Click
        listViewPage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        ' Any value above 5 routes paging to SleeperGuide; 7 matches the FantasyGuide Position
        ' code that LoadGuide reads for this list.
        currentViewingPage = 7
        SleeperGuide()
    End Sub

    ''' <summary>
    ''' Position buttons use their position number, 1 to 5, both as the view code and as the first
    ''' index of selectedListViewLine.
    ''' </summary>
    Private Sub butPG_Click(sender As System.Object, e As System.EventArgs) Handles butPG.Click
        listViewPage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        currentViewingPage = 1
        PositionGuide(1)
    End Sub

    Private Sub butSG_Click(sender As System.Object, e As System.EventArgs) Handles butSG.Click
        listViewPage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        currentViewingPage = 2
        PositionGuide(2)
    End Sub

    Private Sub butSF_Click(sender As System.Object, e As System.EventArgs) Handles butSF.Click
        listViewPage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        currentViewingPage = 3
        PositionGuide(3)
    End Sub

    Private Sub butPF_Click(sender As System.Object, e As System.EventArgs) Handles butPF.Click
        listViewPage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        currentViewingPage = 4
        PositionGuide(4)
    End Sub

    Private Sub butC_Click(sender As System.Object, e As System.EventArgs) Handles butC.Click
        listViewPage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        currentViewingPage = 5
        PositionGuide(5)
    End Sub

    ''' <summary>
    ''' Renders the current page of the overall list. Slot k of the page shows rank (listViewPage -
    ''' 1) * 5 + k, so page 2 shows ranks 6 to 10 in slots 1 to 5.
    ''' </summary>
    Private Sub PlayerGuide()
        Dim i, currentViewLine, j As Short
        Dim db As Database
        Dim rst As Recordset
        Dim path As String

        ' Show every view button except Top 50, since that list is already on screen.
        butPG.Visible = True
        butSG.Visible = True
        butSF.Visible = True
        butPF.Visible = True
        butC.Visible = True
        butTop50.Visible = False
        butSleepers.Visible = True

        ' PlayerOrder is cleared to 0 over indexes 1 to 1800 and then loaded with the list in rank
        ' order. PlayerOrder(r) is then the player at rank r of the shown list, and later indexes
        ' stay 0; PlayerClick passes such a rank r to the player card.
        For i = 1 To 1800
            PlayerOrder(i) = 0
        Next i

        For i = 1 To 50
            PlayerOrder(i) = selectedListViewLine2(i)
        Next i

        ' First and last rank of the page; page 10 gives 46 and 50, the end of the 50-rank table.
        currentViewLine = 1 + ((listViewPage - 1) * 5)
        j = currentViewLine + 4

        Dim searchCount As Short = 0

        ' searchCount walks the five slots 1 to 5 while i walks the ranks.
        For i = currentViewLine To j
            searchCount = searchCount + 1
            selectedListViewPlayerID(searchCount) = selectedListViewLine2(i)
            ' Old images are disposed before new ones load, so files opened by Image.FromFile are
            ' not kept locked and replaced bitmaps are not kept in memory.
            ReleaseSlotImages(searchCount)
            ' Rank value 0 means no player at this rank; such a slot is blanked below.
            If selectedListViewLine2(i) > 0 Then
                With PlayerList.Item(selectedListViewLine2(i))
                    labelPlayer(searchCount).Text = .GetFirstName & " " & .GetLastName

                    labelYear(searchCount).Text = .Age
                    labelHeight(searchCount).Text = .GetDisplayHeight
                    labelWeight(searchCount).Text = .Weight & " lbs"
                    labelPosition(searchCount).Text = ConvertPosition(.Position)
                    labelCollege(searchCount).Text = .GetCollege

                    ' A missing photo file leaves the picture empty instead of failing in
                    ' Image.FromFile.
                    If fileExists(League.GetPhotoPath & .GetPhoto) = True Then
                        playerPic(searchCount).Image = Image.FromFile(League.GetPhotoPath & .GetPhoto)
                    Else
                        playerPic(searchCount).Image = Nothing
                    End If

                    ' A team ID of 0 or less is treated as no team, so only positive IDs are
                    ' looked up in TeamList.
                    If .TeamID > 0 Then
                        If fileExists(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath) = True Then
                            teamPic(searchCount).Image = Image.FromFile(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath)
                        Else
                            teamPic(searchCount).Image = Nothing
                        End If
                    Else
                        teamPic(searchCount).Image = Nothing
                    End If

                    path = My.Application.Info.DirectoryPath
                    ' The save database is opened read-only, queried and closed again for each
                    ' filled slot, so up to five opens happen per render. The Players row is
                    ' matched on RookieID against the player's PlayerID.
                    db = DAODBEngine_definst.OpenDatabase(path & "/saves/commish.coa", True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")

                    rst = db.OpenRecordset("SELECT * FROM Players WHERE " & _
                     "RookieID = " & .PlayerID)

                    ' Strengths and weaknesses share one label, joined by ' ...... '; for example,
                    ' 'Quick' and 'Small' give 'Quick ...... Small'. With no strengths the text
                    ' starts with the separator, and with no weaknesses it is the strengths alone.
                    If Not IsDBNull(rst.Fields("Strengths").Value) AndAlso rst.Fields("Strengths").Value <> "" Then
                        labelStrengths(searchCount).Text = rst.Fields("Strengths").Value
                    Else
                        labelStrengths(searchCount).Text = ""
                    End If

                    If Not IsDBNull(rst.Fields("Weaknesses").Value) AndAlso rst.Fields("Weaknesses").Value <> "" Then
                        labelStrengths(searchCount).Text = labelStrengths(searchCount).Text & " ...... " & rst.Fields("Weaknesses").Value
                    End If

                    ' The recordset is closed and released before the database it came from.
                    rst.Close()
                    Runtime.InteropServices.Marshal.ReleaseComObject(rst)
                    db.Close()
                    Runtime.InteropServices.Marshal.ReleaseComObject(db)

                End With
            Else
                ' Empty rank: every field is cleared so that no text from the previous page
                ' remains.
                labelPlayer(searchCount).Text = ""
                labelYear(searchCount).Text = ""
                labelHeight(searchCount).Text = ""
                labelWeight(searchCount).Text = ""
                labelPosition(searchCount).Text = ""
                labelCollege(searchCount).Text = ""
                playerPic(searchCount).Image = Nothing
                teamPic(searchCount).Image = Nothing
                labelStrengths(searchCount).Text = ""
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Renders in the same way as PlayerGuide for the list of one position, 1 to 5, taken from row
    ''' guidePosition of selectedListViewLine.
    ''' </summary>
    Private Sub PositionGuide(ByVal guidePosition As Short)
        Dim i, currentViewLine, j As Short
        Dim db As Database
        Dim rst As Recordset
        Dim path As String

        butPG.Visible = True
        butSG.Visible = True
        butSF.Visible = True
        butPF.Visible = True
        butC.Visible = True
        butTop50.Visible = True
        butSleepers.Visible = True

        ' Hide only the button of the position being shown; the other positions and the Top 50 and
        ' sleeper buttons stay visible.
        If guidePosition = 1 Then
            butPG.Visible = False
        ElseIf guidePosition = 2 Then
            butSG.Visible = False
        ElseIf guidePosition = 3 Then
            butSF.Visible = False
        ElseIf guidePosition = 4 Then
            butPF.Visible = False
        ElseIf guidePosition = 5 Then
            butC.Visible = False
        End If

        For i = 1 To 1800
            PlayerOrder(i) = 0
        Next i

        ' Only 15 ranks exist per position, so PlayerOrder gets indexes 1 to 15 and the rest stay
        ' 0.
        For i = 1 To 15
            PlayerOrder(i) = selectedListViewLine(guidePosition, i)
        Next i

        ' Page 3 gives ranks 11 to 15, the last column of the table; Next is disabled there, so no
        ' higher page is requested.
        currentViewLine = 1 + ((listViewPage - 1) * 5)
        j = currentViewLine + 4

        Dim searchCount As Short = 0

        For i = currentViewLine To j
            searchCount = searchCount + 1
            ' The slot ID is recorded even when it is 0, so a click on an empty slot is ignored by
            ' PlayerClick.
            selectedListViewPlayerID(searchCount) = selectedListViewLine(guidePosition, i)
            ReleaseSlotImages(searchCount)
            If selectedListViewLine(guidePosition, i) > 0 Then
                With PlayerList.Item(selectedListViewLine(guidePosition, i))
                    labelPlayer(searchCount).Text = .GetFirstName & " " & .GetLastName

                    labelYear(searchCount).Text = .Age
                    labelHeight(searchCount).Text = .GetDisplayHeight
                    labelWeight(searchCount).Text = .Weight & " lbs"
                    labelPosition(searchCount).Text = ConvertPosition(.Position)
                    labelCollege(searchCount).Text = .GetCollege

                    If fileExists(League.GetPhotoPath & .GetPhoto) = True Then
                        playerPic(searchCount).Image = Image.FromFile(League.GetPhotoPath & .GetPhoto)
                    Else
                        playerPic(searchCount).Image = Nothing
                    End If

                    ' The logo path is the league logo folder plus the team's own logo path.
                    If .TeamID > 0 Then
                        If fileExists(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath) = True Then
                            teamPic(searchCount).Image = Image.FromFile(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath)
                        Else
                            teamPic(searchCount).Image = Nothing
                        End If
                    Else
                        teamPic(searchCount).Image = Nothing
                    End If

                    path = My.Application.Info.DirectoryPath
                    ' Each lookup takes the player's current Players row, matched by RookieID, for
                    ' the strengths text.
                    db = DAODBEngine_definst.OpenDatabase(path & "/saves/commish.coa", True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")

                    rst = db.OpenRecordset("SELECT * FROM Players WHERE " & _
                     "RookieID = " & .PlayerID)

                    ' Null and empty strengths are both shown as an empty label.
                    If Not IsDBNull(rst.Fields("Strengths").Value) AndAlso rst.Fields("Strengths").Value <> "" Then
                        labelStrengths(searchCount).Text = rst.Fields("Strengths").Value
                    Else
                        labelStrengths(searchCount).Text = ""
                    End If

                    If Not IsDBNull(rst.Fields("Weaknesses").Value) AndAlso rst.Fields("Weaknesses").Value <> "" Then
                        labelStrengths(searchCount).Text = labelStrengths(searchCount).Text & " ...... " & rst.Fields("Weaknesses").Value
                    End If

                    rst.Close()
                    Runtime.InteropServices.Marshal.ReleaseComObject(rst)
                    db.Close()
                    Runtime.InteropServices.Marshal.ReleaseComObject(db)

                End With
            Else
                ' Blank slot: ranks past the last filled one, and gaps in the ranking, render as
                ' empty.
                labelPlayer(searchCount).Text = ""
                labelYear(searchCount).Text = ""
                labelHeight(searchCount).Text = ""
                labelWeight(searchCount).Text = ""
                labelPosition(searchCount).Text = ""
                labelCollege(searchCount).Text = ""
                playerPic(searchCount).Image = Nothing
                teamPic(searchCount).Image = Nothing
                labelStrengths(searchCount).Text = ""
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Renders the sleeper list, ranks 1 to 10 over two pages of five; otherwise it takes the same
    ''' steps as PlayerGuide.
    ''' </summary>
    Private Sub SleeperGuide()
        Dim i, currentViewLine, j As Short
        Dim db As Database
        Dim rst As Recordset
        Dim path As String

        butPG.Visible = True
        butSG.Visible = True
        butSF.Visible = True
        butPF.Visible = True
        butC.Visible = True
        butTop50.Visible = True
        ' Hide the sleeper button while that list is on screen.
        butSleepers.Visible = False

        For i = 1 To 1800
            PlayerOrder(i) = 0
        Next i

        ' PlayerOrder gets the ten sleeper ranks, so indexes above 10 stay 0.
        For i = 1 To 10
            PlayerOrder(i) = selectedListViewLine3(i)
        Next i

        ' Page 2 gives ranks 6 to 10, the end of selectedListViewLine3.
        currentViewLine = 1 + ((listViewPage - 1) * 5)
        j = currentViewLine + 4

        Dim searchCount As Short = 0

        For i = currentViewLine To j
            searchCount = searchCount + 1
            selectedListViewPlayerID(searchCount) = selectedListViewLine3(i)
            ReleaseSlotImages(searchCount)
            If selectedListViewLine3(i) > 0 Then
                ' The rank table holds IDs that are used as keys into PlayerList.
                With PlayerList.Item(selectedListViewLine3(i))
                    labelPlayer(searchCount).Text = .GetFirstName & " " & .GetLastName

                    labelYear(searchCount).Text = .Age
                    labelHeight(searchCount).Text = .GetDisplayHeight
                    labelWeight(searchCount).Text = .Weight & " lbs"
                    labelPosition(searchCount).Text = ConvertPosition(.Position)
                    labelCollege(searchCount).Text = .GetCollege

                    If fileExists(League.GetPhotoPath & .GetPhoto) = True Then
                        playerPic(searchCount).Image = Image.FromFile(League.GetPhotoPath & .GetPhoto)
                    Else
                        playerPic(searchCount).Image = Nothing
                    End If

                    If .TeamID > 0 Then
                        If fileExists(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath) = True Then
                            teamPic(searchCount).Image = Image.FromFile(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath)
                        Else
                            teamPic(searchCount).Image = Nothing
                        End If
                    Else
                        teamPic(searchCount).Image = Nothing
                    End If

                    path = My.Application.Info.DirectoryPath
                    db = DAODBEngine_definst.OpenDatabase(path & "/saves/commish.coa", True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")

                    rst = db.OpenRecordset("SELECT * FROM Players WHERE " & _
                     "RookieID = " & .PlayerID)

                    ' A strengths value that is neither null nor empty replaces whatever the label
                    ' showed before.
                    If Not IsDBNull(rst.Fields("Strengths").Value) AndAlso rst.Fields("Strengths").Value <> "" Then
                        labelStrengths(searchCount).Text = rst.Fields("Strengths").Value
                    Else
                        labelStrengths(searchCount).Text = ""
                    End If

                    If Not IsDBNull(rst.Fields("Weaknesses").Value) AndAlso rst.Fields("Weaknesses").Value <> "" Then
                        labelStrengths(searchCount).Text = labelStrengths(searchCount).Text & " ...... " & rst.Fields("Weaknesses").Value
                    End If

                    rst.Close()
                    Runtime.InteropServices.Marshal.ReleaseComObject(rst)
                    db.Close()
                    Runtime.InteropServices.Marshal.ReleaseComObject(db)

                End With
            Else
                labelPlayer(searchCount).Text = ""
                labelYear(searchCount).Text = ""
                labelHeight(searchCount).Text = ""
                labelWeight(searchCount).Text = ""
                labelPosition(searchCount).Text = ""
                labelCollege(searchCount).Text = ""
                playerPic(searchCount).Image = Nothing
                teamPic(searchCount).Image = Nothing
                labelStrengths(searchCount).Text = ""
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Detaches and disposes the player and team image of one slot. Each image is removed from its
    ''' control before disposal, so the control never draws a disposed image; slots without an image
    ''' are skipped.
    ''' </summary>
    Private Sub ReleaseSlotImages(ByVal slot As Short)
        Dim oldImage As Image
        oldImage = playerPic(slot).Image
        playerPic(slot).Image = Nothing
        If oldImage IsNot Nothing Then oldImage.Dispose()
        oldImage = teamPic(slot).Image
        teamPic(slot).Image = Nothing
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the whole ranking once from the FantasyGuide table and binds the slot controls.
    ''' Positions 1 to 5 go to selectedListViewLine, Position 6 to the overall list and Position 7
    ''' to the sleeper list. Each row's Rank is used as the array index, so row order does not
    ''' matter, and a repeated rank keeps the row read last.
    ''' </summary>
    Private Sub LoadGuide()
        Dim db As Database
        Dim rst As Recordset
        Dim i As Short
        Dim path As String
        path = My.Application.Info.DirectoryPath
        db = DAODBEngine_definst.OpenDatabase(path & "/saves/commish.coa", True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")
        For i = 1 To 5
            ' Rank must lie within 1 to 15 here, 1 to 50 for Position 6 and 1 to 10 for Position
            ' 7, which are the bounds of the target arrays.
            rst = db.OpenRecordset("SELECT * FROM FantasyGuide WHERE " & _
                     "Position = " & i & " ORDER BY Rank Desc")

            While Not rst.EOF
                selectedListViewLine(CShort(i), (rst.Fields("Rank").Value)) = rst.Fields("PlayerID").Value
                rst.MoveNext()
            End While
            rst.Close()
            Runtime.InteropServices.Marshal.ReleaseComObject(rst)
        Next i

        rst = db.OpenRecordset("SELECT * FROM FantasyGuide WHERE Position = 6 ORDER BY Rank Desc")

        While Not rst.EOF
            selectedListViewLine2(rst.Fields("Rank").Value) = rst.Fields("PlayerID").Value
            rst.MoveNext()
        End While
        rst.Close()
        Runtime.InteropServices.Marshal.ReleaseComObject(rst)

        rst = db.OpenRecordset("SELECT * FROM FantasyGuide WHERE Position = 7 ORDER BY Rank Desc")

        While Not rst.EOF
            selectedListViewLine3(rst.Fields("Rank").Value) = rst.Fields("PlayerID").Value
            rst.MoveNext()
        End While
        rst.Close()
        Runtime.InteropServices.Marshal.ReleaseComObject(rst)
        db.Close()
        Runtime.InteropServices.Marshal.ReleaseComObject(db)

        ' Controls are collected by name prefix into arrays that the render methods index 1 to 5.
        teamPic = ControlArrayUtils.getControlArray(Me, "imgTeam", "")
        playerPic = ControlArrayUtils.getControlArray(Me, "imgPlayer", "")
        labelPlayer = ControlArrayUtils.getControlArray(Me, "labPlayerName", "")
        labelYear = ControlArrayUtils.getControlArray(Me, "labAge", "")
        labelHeight = ControlArrayUtils.getControlArray(Me, "labHT", "")
        labelWeight = ControlArrayUtils.getControlArray(Me, "labWT", "")
        labelPosition = ControlArrayUtils.getControlArray(Me, "labPos", "")
        labelCollege = ControlArrayUtils.getControlArray(Me, "labFrom", "")
        labelStrengths = ControlArrayUtils.getControlArray(Me, "labStrengths", "")

        ' The name label and the photo of each of the five slots both open the player card.
        For i = 1 To 5
            AddHandler labelPlayer(i).Click, AddressOf PlayerClick
            AddHandler playerPic(i).Click, AddressOf PlayerClick
        Next i
        ' Every view button starts visible; the first render then hides the one for the view it
        ' shows.
        butPG.Visible = True
        butSG.Visible = True
        butSF.Visible = True
        butPF.Visible = True
        butC.Visible = True
        butTop50.Visible = True
        butSleepers.Visible = True
    End Sub

    ''' <summary>
    ''' Finds which slot was clicked by comparing the sender's name with each slot's name label and
    ''' photo, then opens the player card for the player shown there. Empty slots, which have ID 0,
    ''' do nothing.
    ''' </summary>
    Private Sub PlayerClick(ByVal sender As Object, ByVal e As System.EventArgs)
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Dim i, playerOrderIndex, j As Short
        i = 1
        Do While i < 6
            If labelPlayer(i).Name = sender.name Or playerPic(i).Name = sender.name Then
                If selectedListViewPlayerID(i) > 0 Then

                    ' Finds the rank of the clicked player in the list on screen. Since
                    ' PlayerOrder was filled from the same list in rank order, PlayerOrder at that
                    ' rank holds this player. If an ID appears twice, the larger rank number wins
                    ' because the loop keeps the last match.
                    If currentViewingPage = 0 Then
                        For j = 1 To 50
                            If selectedListViewLine2(j) = selectedListViewPlayerID(i) Then
                                playerOrderIndex = j
                            End If
                        Next j
                    ElseIf currentViewingPage <= 5 Then
                        For j = 1 To 15
                            If selectedListViewLine(currentViewingPage, j) = selectedListViewPlayerID(i) Then
                                playerOrderIndex = j
                            End If
                        Next j
                    Else
                        For j = 1 To 10
                            If selectedListViewLine3(j) = selectedListViewPlayerID(i) Then
                                playerOrderIndex = j
                            End If
                        Next j
                    End If

                    ' The card gets the player ID in its text box and is hidden before FormatCard
                    ' and ShowCard run with the rank index.
                    frmPlayerCard.txtPID.Text = selectedListViewPlayerID(i)
                    frmPlayerCard.Visible = False
                    frmPlayerCard.FormatCard()
                    frmPlayerCard.ShowCard(playerOrderIndex, True)
                End If
            End If
            ' The loop checks all five slots rather than stopping at the match.
            i = i + 1
        Loop
    End Sub

End Class
