' Shows a paged guide of ranked players, five at a time, read from the EuroGuide table of the save
' database: one board per position (1 to 5), an overall top 50 and a sleepers list. ShowGuide
' clears the rank arrays and calls FindDBPlayers, which fills them and binds the slot control
' arrays, so it must run before any display routine. PagePosition picks which list is drawn (0 top
' 50, 1 to 5 a position, 7 sleepers) and currentpage picks which five ranks. Each display copies
' its list into the shared PlayerOrder array and records the shown ids in currentid, which the
' click handler uses to open a player card at that rank.
Imports DAO

Public Class frmEuroGuide
    Private currentpage As Short
    ''' <summary>
    ''' Holds player ids indexed as (position 1 to 5, rank 1 to 15); index 0 in either dimension is
    ''' never used, and 0 in a cell means no player at that rank.
    ''' </summary>
    Private EuroBigBoard(5, 15) As Short 'by position and rank
    ''' <summary>
    ''' Holds player ids for ranks 1 to 50, filled from EuroGuide rows with Position 6; 0 marks an
    ''' empty rank.
    ''' </summary>
    Private EuroTop50(50) As Short 'by rank
    ''' <summary>
    ''' Holds player ids for ranks 1 to 10, filled from EuroGuide rows with Position 7; 0 marks an
    ''' empty rank.
    ''' </summary>
    Private EuroSleepers(10) As Short 'by rank
    ''' <summary>
    ''' Slots 1 to 5 hold the id shown in each slot, or 0 when the slot is blank, so the click
    ''' handler can tell which player was picked.
    ''' </summary>
    Private currentid(5) As Short 'contains the id number of the five players currently being displayed
    ''' <summary>
    ''' 0 selects the top 50, 1 to 5 a position board and 7 the sleepers; the paging handlers treat
    ''' any value above 5 as sleepers.
    ''' </summary>
    Private PagePosition As Short 'Contains the position for which the board is being shown
    ''' <summary>
    ''' These control arrays are filled in FindDBPlayers and are used at indices 1 to 5, one entry
    ''' per display slot.
    ''' </summary>
    Private imgTeam() As PictureBox
    Private imgPlayer() As PictureBox
    Private labPlayerName() As Label
    Private labAge() As Label
    Private labHT() As Label
    Private labWT() As Label
    Private labPos() As Label
    Private labFrom() As Label
    Private labStrengths() As Label

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Long, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Long) As Long

    ''' <summary>
    ''' Entry point: resets paging and the rank arrays, reloads them from the database, then shows
    ''' page 1 of the top 50. Clearing first means ranks with no database row stay 0 and render as
    ''' empty slots.
    ''' </summary>
    Sub ShowGuide()
        Dim i, j As Short
        currentpage = 1
        For i = 1 To 5
            For j = 1 To 15
                EuroBigBoard(i, j) = 0
            Next
        Next
        For i = 1 To 50
            EuroTop50(i) = 0
        Next
        For i = 1 To 10
            EuroSleepers(i) = 0
        Next
        FindDBPlayers()
        PagePosition = 0
        DisplayEuroPlayers()
        Visible = True
    End Sub
    ''' <summary>
    ''' Plays the interface beep before closing the form.
    ''' </summary>
    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Close()
    End Sub
    ''' <summary>
    ''' Advances one page and redraws the current list; the limits match list length at five per
    ''' page: top 50 stops at page 10, a position board at page 3 (ranks 11 to 15) and sleepers at
    ''' page 2 (ranks 6 to 10).
    ''' </summary>
    Private Sub butNextPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNextPlayer.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        currentpage = currentpage + 1
        butPrevPlayer.Enabled = True
        If PagePosition = 0 Then
            ' For example, page 9 gives 45, which keeps Next enabled, while page 10 gives 50 and
            ' disables it.
            If currentpage * 5 >= 50 Then butNextPlayer.Enabled = False Else butNextPlayer.Enabled = True
        ElseIf PagePosition <= 5 Then
            If currentpage = 3 Then butNextPlayer.Enabled = False Else butNextPlayer.Enabled = True
        Else
            If currentpage = 2 Then butNextPlayer.Enabled = False Else butNextPlayer.Enabled = True
        End If
        If PagePosition = 0 Then
            DisplayEuroPlayers()
        ElseIf PagePosition <= 5 Then
            DisplayEuroPositions(PagePosition)
        Else
            DisplayEuroSleepers()
        End If

    End Sub

    ''' <summary>
    ''' Steps back one page and redraws the current list; Next is re-enabled because going back
    ''' always leaves a later page.
    ''' </summary>
    Private Sub butPrevPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrevPlayer.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        currentpage = currentpage - 1
        butNextPlayer.Enabled = True
        ' Page 1 is the first page, so Previous is disabled there.
        If currentpage = 1 Then butPrevPlayer.Enabled = False Else butPrevPlayer.Enabled = True
        If PagePosition = 0 Then
            DisplayEuroPlayers()
        ElseIf PagePosition <= 5 Then
            DisplayEuroPositions(PagePosition)
        Else
            DisplayEuroSleepers()
        End If
    End Sub

    ''' <summary>
    ''' Each list button resets to page 1 with only Next enabled before setting PagePosition and
    ''' drawing, so paging always restarts at the top of the chosen list.
    ''' </summary>
    Private Sub butTop50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTop50.Click
        currentpage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        PagePosition = 0
        DisplayEuroPlayers()
    End Sub
    Private Sub butSleepers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSleepers.Click
        currentpage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        ' Sleepers use 7 here, matching their Position value in the EuroGuide table, while the top
        ' 50 uses 0 even though its rows are stored with Position 6.
        PagePosition = 7
        DisplayEuroSleepers()
    End Sub
    Private Sub butPG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPG.Click
        currentpage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        PagePosition = 1
        DisplayEuroPositions(1)
    End Sub
    Private Sub butSG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSG.Click
        currentpage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        PagePosition = 2
        DisplayEuroPositions(2)
    End Sub
    Private Sub butSF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSF.Click
        currentpage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        PagePosition = 3
        DisplayEuroPositions(3)
    End Sub
    Private Sub butPF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPF.Click
        currentpage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        PagePosition = 4
        DisplayEuroPositions(4)
    End Sub
    Private Sub butC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butC.Click
        currentpage = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        PagePosition = 5
        DisplayEuroPositions(5)
    End Sub
    ''' <summary>
    ''' Draws five top-50 ranks for the current page into the slots and hides only the top-50
    ''' button, since that list is already shown.
    ''' </summary>
    Private Sub DisplayEuroPlayers()
        Dim player As clsPlayer
        Dim selectedplayer As Short
        Dim playernumber As Short
        Dim db As Database
        Dim rs As Recordset
        Dim dbfile As String
        butPG.Visible = True
        butSG.Visible = True
        butSF.Visible = True
        butPF.Visible = True
        butC.Visible = True
        butTop50.Visible = False
        butSleepers.Visible = True
        Dim i As Short
        ' PlayerOrder is cleared and then loaded with this list by rank, so PlayerOrder(rank)
        ' equals the id at that rank; imgPlayer_Click relies on this when it passes a rank to the
        ' player card.
        For i = 1 To 1800
            PlayerOrder(i) = 0
        Next
        For i = 1 To 50
            PlayerOrder(i) = EuroTop50(i)
        Next
        ' Page to rank range: page 3 gives selectedplayer 11 and playernumber 15, so ranks 11 to
        ' 15 fill slots 1 to 5.
        selectedplayer = (currentpage - 1) * 5 + 1
        playernumber = selectedplayer + 4
        Dim oPos As Short
        oPos = 0
        For i = selectedplayer To playernumber
            oPos = oPos + 1
            currentid(oPos) = EuroTop50(i)
            ' Old images are disposed before each slot is refilled, whether the rank holds a
            ' player or is empty.
            ReleaseSlotImages(oPos)
            If EuroTop50(i) > 0 Then
                ' A nonzero id is expected to exist in PlayerList; 0 takes the branch that blanks
                ' the slot.
                player = PlayerList.Item(EuroTop50(i))
                labPlayerName(oPos).Text = player.GetFirstName + " " + player.GetLastName
                labAge(oPos).Text = player.Age
                labHT(oPos).Text = player.GetDisplayHeight
                labWT(oPos).Text = player.Weight & " lbs"
                labPos(oPos).Text = ConvertPosition(player.Position)
                labFrom(oPos).Text = player.GetCollege
                ' A missing photo or logo file leaves the picture empty instead of failing.
                If fileExists(League.GetPhotoPath + player.GetPhoto) Then
                    imgPlayer(oPos).Image = LoadImageCopy(League.GetPhotoPath + player.GetPhoto)
                Else
                    imgPlayer(oPos).Image = Nothing
                End If
                ' A TeamID of 0 or less means no team, so no logo is shown.
                If player.TeamID > 0 Then
                    If fileExists(League.GetLogoPath + TeamList.Item(player.TeamID).GetLogoPath) Then
                        imgTeam(oPos).Image = LoadImageCopy(League.GetLogoPath + TeamList.Item(player.TeamID).GetLogoPath)
                    Else
                        imgTeam(oPos).Image = Nothing
                    End If
                Else
                    imgTeam(oPos).Image = Nothing
                End If
                ' The database is opened and closed once for each filled slot, so up to five opens
                ' happen per page draw.
                dbfile = My.Application.Info.DirectoryPath + "/saves/" + "commish.coa"
                db = DAODBEngine_definst.OpenDatabase(dbfile, True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")
                ' Scouting text comes from the Players table row whose RookieID equals this
                ' player's id; a matching row is expected.
                rs = db.OpenRecordset("SELECT * FROM Players WHERE RookieID = " & player.PlayerID)
                ' Both null and empty strengths give an empty label.
                If Not IsDBNull(rs.Fields("Strengths").Value) AndAlso rs.Fields("Strengths").Value <> "" Then
                    labStrengths(oPos).Text = rs.Fields("Strengths").Value
                Else
                    labStrengths(oPos).Text = ""
                End If
                ' Weaknesses are appended after a dotted separator in the same label, so with no
                ' strengths the text begins with the separator.
                If Not IsDBNull(rs.Fields("Weaknesses").Value) AndAlso rs.Fields("Weaknesses").Value <> "" Then
                    labStrengths(oPos).Text = labStrengths(oPos).Text + " ...... " & rs.Fields("Weaknesses").Value
                End If

                ' The recordset and database are closed and their COM references released in each
                ' pass, so no DAO object outlives the slot it served.
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                db.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
                player = Nothing
            Else
                ' Empty ranks clear every label and picture so nothing from a previous page
                ' remains in the slot.
                labPlayerName(oPos).Text = ""
                labAge(oPos).Text = ""
                labHT(oPos).Text = ""
                labWT(oPos).Text = ""
                labPos(oPos).Text = ""
                labFrom(oPos).Text = ""
                imgPlayer(oPos).Image = Nothing
                imgTeam(oPos).Image = Nothing
                labStrengths(oPos).Text = ""
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same slot drawing as DisplayEuroPlayers but from one position board; only three pages exist
    ''' because each board holds 15 ranks.
    ''' </summary>
    Private Sub DisplayEuroPositions(ByVal Position As Short)
        Dim player As clsPlayer
        Dim selectedplayer As Short
        Dim playernumber As Short
        Dim db As Database
        Dim rs As Recordset
        Dim dbfile As String
        butPG.Visible = True
        butSG.Visible = True
        butSF.Visible = True
        butPF.Visible = True
        butC.Visible = True
        butTop50.Visible = True
        butSleepers.Visible = True
        ' All buttons are shown first, then only the button for the board being viewed is hidden.
        If Position = 1 Then
            butPG.Visible = False
        ElseIf Position = 2 Then
            butSG.Visible = False
        ElseIf Position = 3 Then
            butSF.Visible = False
        ElseIf Position = 4 Then
            butPF.Visible = False
        ElseIf Position = 5 Then
            butC.Visible = False
        End If
        Dim i As Short
        For i = 1 To 1800
            PlayerOrder(i) = 0
        Next
        ' PlayerOrder gets ranks 1 to 15 of this board, so the card order passed later lines up
        ' with the board rank.
        For i = 1 To 15
            PlayerOrder(i) = EuroBigBoard(Position, i)
        Next
        selectedplayer = (currentpage - 1) * 5 + 1
        playernumber = selectedplayer + 4
        Dim oPos As Short
        oPos = 0
        For i = selectedplayer To playernumber
            oPos = oPos + 1
            currentid(oPos) = EuroBigBoard(Position, i) 'contains the id number of the five players currently being displayed
            ReleaseSlotImages(oPos)
            If EuroBigBoard(Position, i) > 0 Then
                player = PlayerList.Item(EuroBigBoard(Position, i))
                labPlayerName(oPos).Text = player.GetFirstName + " " + player.GetLastName
                labAge(oPos).Text = player.Age
                labHT(oPos).Text = player.GetDisplayHeight
                labWT(oPos).Text = player.Weight & " lbs"
                labPos(oPos).Text = ConvertPosition(player.Position)
                labFrom(oPos).Text = player.GetCollege
                If fileExists(League.GetPhotoPath + player.GetPhoto) Then
                    imgPlayer(oPos).Image = LoadImageCopy(League.GetPhotoPath + player.GetPhoto)
                Else
                    imgPlayer(oPos).Image = Nothing
                End If
                If player.TeamID > 0 Then
                    If fileExists(League.GetLogoPath + TeamList.Item(player.TeamID).GetLogoPath) Then
                        imgTeam(oPos).Image = LoadImageCopy(League.GetLogoPath + TeamList.Item(player.TeamID).GetLogoPath)
                    Else
                        imgTeam(oPos).Image = Nothing
                    End If
                Else
                    imgTeam(oPos).Image = Nothing
                End If
                dbfile = My.Application.Info.DirectoryPath + "/saves/" + "commish.coa"
                db = DAODBEngine_definst.OpenDatabase(dbfile, True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")
                rs = db.OpenRecordset("SELECT * FROM Players WHERE RookieID = " & player.PlayerID)
                If Not IsDBNull(rs.Fields("Strengths").Value) AndAlso rs.Fields("Strengths").Value <> "" Then
                    labStrengths(oPos).Text = rs.Fields("Strengths").Value
                Else
                    labStrengths(oPos).Text = ""
                End If
                If Not IsDBNull(rs.Fields("Weaknesses").Value) AndAlso rs.Fields("Weaknesses").Value <> "" Then
                    labStrengths(oPos).Text = labStrengths(oPos).Text + " ...... " & rs.Fields("Weaknesses").Value
                End If

                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                db.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
                player = Nothing
            Else
                labPlayerName(oPos).Text = ""
                labAge(oPos).Text = ""
                labHT(oPos).Text = ""
                labWT(oPos).Text = ""
                labPos(oPos).Text = ""
                labFrom(oPos).Text = ""
                imgPlayer(oPos).Image = Nothing
                imgTeam(oPos).Image = Nothing
                labStrengths(oPos).Text = ""
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same slot drawing as DisplayEuroPlayers but from the ten-entry sleepers list, giving two
    ''' pages.
    ''' </summary>
    Private Sub DisplayEuroSleepers()
        Dim player As clsPlayer
        Dim selectedplayer As Short
        Dim playernumber As Short
        Dim db As Database
        Dim rs As Recordset
        Dim dbfile As String
        butPG.Visible = True
        butSG.Visible = True
        butSF.Visible = True
        butPF.Visible = True
        butC.Visible = True
        butTop50.Visible = True
        butSleepers.Visible = False
        Dim i As Short
        For i = 1 To 1800
            PlayerOrder(i) = 0
        Next
        ' PlayerOrder gets the ten sleeper ranks; everything after rank 10 stays 0 from the clear
        ' above.
        For i = 1 To 10
            PlayerOrder(i) = EuroSleepers(i)
        Next
        selectedplayer = (currentpage - 1) * 5 + 1
        playernumber = selectedplayer + 4
        Dim oPos As Short
        oPos = 0
        For i = selectedplayer To playernumber
            oPos = oPos + 1
            currentid(oPos) = EuroSleepers(i)
            ReleaseSlotImages(oPos)
            If EuroSleepers(i) > 0 Then
                player = PlayerList.Item(EuroSleepers(i))
                labPlayerName(oPos).Text = player.GetFirstName + " " + player.GetLastName
                labAge(oPos).Text = player.Age
                labHT(oPos).Text = player.GetDisplayHeight
                labWT(oPos).Text = player.Weight & " lbs"
                labPos(oPos).Text = ConvertPosition(player.Position)
                labFrom(oPos).Text = player.GetCollege
                If fileExists(League.GetPhotoPath + player.GetPhoto) Then
                    imgPlayer(oPos).Image = LoadImageCopy(League.GetPhotoPath + player.GetPhoto)
                Else
                    imgPlayer(oPos).Image = Nothing
                End If
                If player.TeamID > 0 Then
                    If fileExists(League.GetLogoPath + TeamList.Item(player.TeamID).GetLogoPath) Then
                        imgTeam(oPos).Image = LoadImageCopy(League.GetLogoPath + TeamList.Item(player.TeamID).GetLogoPath)
                    Else
                        imgTeam(oPos).Image = Nothing
                    End If
                Else
                    imgTeam(oPos).Image = Nothing
                End If
                dbfile = My.Application.Info.DirectoryPath + "/saves/" + "commish.coa"
                db = DAODBEngine_definst.OpenDatabase(dbfile, True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")
                rs = db.OpenRecordset("SELECT * FROM Players WHERE RookieID = " & player.PlayerID)
                If Not IsDBNull(rs.Fields("Strengths").Value) AndAlso rs.Fields("Strengths").Value <> "" Then
                    labStrengths(oPos).Text = rs.Fields("Strengths").Value
                Else
                    labStrengths(oPos).Text = ""
                End If
                If Not IsDBNull(rs.Fields("Weaknesses").Value) AndAlso rs.Fields("Weaknesses").Value <> "" Then
                    labStrengths(oPos).Text = labStrengths(oPos).Text + " ...... " & rs.Fields("Weaknesses").Value
                End If

                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                db.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
                player = Nothing
            Else
                labPlayerName(oPos).Text = ""
                labAge(oPos).Text = ""
                labHT(oPos).Text = ""
                labWT(oPos).Text = ""
                labPos(oPos).Text = ""
                labFrom(oPos).Text = ""
                imgPlayer(oPos).Image = Nothing
                imgTeam(oPos).Image = Nothing
                labStrengths(oPos).Text = ""
            End If
        Next
    End Sub
    ''' <summary>
    ''' Loads all three rank lists from EuroGuide and then binds the slot control arrays and click
    ''' handlers; ShowGuide clears the arrays first, so ranks with no row stay 0.
    ''' </summary>
    Private Sub FindDBPlayers()
        Dim db As Database
        Dim rs As Recordset
        Dim i As Short
        Dim dbfile As String
        dbfile = My.Application.Info.DirectoryPath + "/saves/" + "commish.coa"
        db = DAODBEngine_definst.OpenDatabase(dbfile, True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")
        For i = 1 To 5
            ' Each row's Rank is used directly as the array index, so ranks must lie in 1 to 15
            ' for a position board; the sort order has no effect on where ids land.
            rs = db.OpenRecordset("SELECT * FROM EuroGuide WHERE Position = " & i & " ORDER BY Rank Desc")
            Do While Not rs.EOF
                ' If two rows share a rank, the one read later overwrites the earlier id.
                EuroBigBoard(i, rs.Fields("Rank").Value) = rs.Fields("PlayerID").Value
                rs.MoveNext()
            Loop
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        Next
        ' Position 6 rows are the overall top 50; their ranks must lie in 1 to 50.
        rs = db.OpenRecordset("SELECT * FROM EuroGuide WHERE Position = 6 ORDER BY Rank Desc")
        Do While Not rs.EOF
            EuroTop50(rs.Fields("Rank").Value) = rs.Fields("PlayerID").Value
            rs.MoveNext()
        Loop
        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        ' Position 7 rows are the sleepers; their ranks must lie in 1 to 10.
        rs = db.OpenRecordset("SELECT * FROM EuroGuide WHERE Position = 7 ORDER BY Rank Desc")
        Do While Not rs.EOF
            EuroSleepers(rs.Fields("Rank").Value) = rs.Fields("PlayerID").Value
            rs.MoveNext()
        Loop
        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        db.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
        ' Controls are collected into arrays by name prefix so each display routine can address
        ' slot n through index n.
        imgTeam = ControlArrayUtils.getControlArray(Me, "imgTeam", "")
        imgPlayer = ControlArrayUtils.getControlArray(Me, "imgPlayer", "")
        labPlayerName = ControlArrayUtils.getControlArray(Me, "labPlayerName", "")
        labAge = ControlArrayUtils.getControlArray(Me, "labAge", "")
        labHT = ControlArrayUtils.getControlArray(Me, "labHT", "")
        labWT = ControlArrayUtils.getControlArray(Me, "labWT", "")
        labPos = ControlArrayUtils.getControlArray(Me, "labPos", "")
        labFrom = ControlArrayUtils.getControlArray(Me, "labFrom", "")
        labStrengths = ControlArrayUtils.getControlArray(Me, "labStrengths", "")
        ' Clicking either the name label or the photo in a slot opens that slot's player card.
        For i = 1 To 5
            AddHandler labPlayerName(i).Click, AddressOf imgPlayer_Click
            AddHandler imgPlayer(i).Click, AddressOf imgPlayer_Click
        Next
        butPG.Visible = True
        butSG.Visible = True
        butSF.Visible = True
        butPF.Visible = True
        butC.Visible = True
        butTop50.Visible = True
        butSleepers.Visible = True
    End Sub
    ''' <summary>
    ''' Finds the slot whose name label or photo raised the click, works out that player's rank in
    ''' the list now shown, and opens the player card at that rank.
    ''' </summary>
    Private Sub imgPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Dim i, cardOrder As Short
        For i = 1 To 5
            ' Matches by control name, so the name label and photo of the same slot lead to the
            ' same player.
            If labPlayerName(i).Name = sender.name Or imgPlayer(i).Name = sender.name Then
                ' A blank slot holds 0 and does nothing when clicked.
                If currentid(i) > 0 Then
                    ' The rank is recovered by scanning the current list for the id; if the id
                    ' appears more than once, the last rank found is used.
                    If PagePosition = 0 Then
                        For j As Short = 1 To 50
                            If EuroTop50(j) = currentid(i) Then cardOrder = j
                        Next
                    ElseIf PagePosition <= 5 Then
                        For j As Short = 1 To 15
                            If EuroBigBoard(PagePosition, j) = currentid(i) Then cardOrder = j
                        Next
                    Else
                        For j As Short = 1 To 10
                            If EuroSleepers(j) = currentid(i) Then cardOrder = j
                        Next
                    End If
                    ' The card is loaded with the id and hidden before FormatCard and ShowCard
                    ' run, then shown at the rank that matches PlayerOrder as filled by the last
                    ' display.
                    frmPlayerCard.txtPID.Text = currentid(i)
                    frmPlayerCard.Visible = False
                    frmPlayerCard.FormatCard()
                    frmPlayerCard.ShowCard(cardOrder, True)
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Detaches both images from the slot before disposing them, so the PictureBox never holds an
    ''' image that has been disposed.
    ''' </summary>
    Private Sub ReleaseSlotImages(ByVal slot As Short)
        Dim oldPlayer As Image = imgPlayer(slot).Image
        Dim oldTeam As Image = imgTeam(slot).Image
        imgPlayer(slot).Image = Nothing
        imgTeam(slot).Image = Nothing
        If oldPlayer IsNot Nothing Then oldPlayer.Dispose()
        If oldTeam IsNot Nothing Then oldTeam.Dispose()
    End Sub
    ''' <summary>
    ''' Image.FromFile keeps its source file locked while the image lives, so the picture is copied
    ''' into a new Bitmap and the original is disposed by the Using block, releasing the file.
    ''' </summary>
    Private Function LoadImageCopy(ByVal path As String) As Image
        Using img As Image = Image.FromFile(path)
            Return New Bitmap(img)
        End Using
    End Function
End Class
