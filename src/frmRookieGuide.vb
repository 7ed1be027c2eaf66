' Shows a rookie guide in five display slots per page, either as a mock draft ordered by pick or
' as one of five ranked rookie lists chosen by position type. ShowGuide clears the rank arrays and
' calls LoadGuide, which fills them from the TopRookies and MockDraft tables and binds the control
' arrays. ShowMock or ShowPrivate then fills the slots for the current PageNum. The paging and
' list buttons set PageNum and RookiePosType before redrawing, and RookiePos records the player ID
' in each slot so PrivateClickEvent can open that player's card. LoadGuide must run before either
' display routine, because it builds the control arrays they index.
Imports VB = Microsoft.VisualBasic
Public Class frmRookieGuide
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Long, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Long) As Long
    ''' <summary>
    ''' One-based page number; page n covers ranks or picks (n - 1) * 5 + 1 through n * 5.
    ''' </summary>
    Dim PageNum As Short
    ''' <summary>
    ''' Player IDs by position type (rows 1 to 5) and rank (columns 1 to 15); the loops here start
    ''' at 1, and a 0 marks an empty rank.
    ''' </summary>
    Dim RookieGuide(5, 15) As Short
    ''' <summary>
    ''' Player ID for each mock pick 1 to 32, with 0 meaning no player; RookieMockTeam holds the
    ''' picking team's TeamList key at the same index.
    ''' </summary>
    Dim RookieMock(32) As Short
    Dim RookieMockTeam(32) As Short
    ''' <summary>
    ''' Player ID shown in each of the five slots, or 0 when the slot is blank; PrivateClickEvent
    ''' reads it to know which card to open.
    ''' </summary>
    Dim RookiePos(5) As Short
    ''' <summary>
    ''' 0 selects the mock draft view; 1 to 5 selects a row of RookieGuide for ShowPrivate.
    ''' </summary>
    Dim RookiePosType As Short
    ''' <summary>
    ''' These control arrays are assigned in LoadGuide, and this code indexes them 1 to 5, one entry
    ''' per display slot.
    ''' </summary>
    Dim imgTeam() As System.Windows.Forms.PictureBox
    Dim imgPlayer() As System.Windows.Forms.PictureBox
    Dim labPlayerName() As System.Windows.Forms.Label
    Dim labAge() As System.Windows.Forms.Label
    Dim labHT() As System.Windows.Forms.Label
    Dim labWT() As System.Windows.Forms.Label
    Dim labPos() As System.Windows.Forms.Label
    Dim labFrom() As System.Windows.Forms.Label
    Dim labStrengths() As System.Windows.Forms.Label
    Public Sub ShowGuide()
        Dim i, x As Short
        ' Resets to the first page and zeroes both rank tables so ranks missing from the database
        ' show as blank slots.
        PageNum = 1
        For i = 1 To 5
            For x = 1 To 15
                RookieGuide(i, x) = 0
            Next x
        Next i
        For i = 1 To 32
            RookieMock(i) = 0
            RookieMockTeam(i) = 0
        Next i
        ' LoadGuide has to come before ShowMock because it fills the tables and creates the
        ' control arrays ShowMock writes to.
        LoadGuide()
        RookiePosType = 0
        ShowMock()
        Me.Visible = True
    End Sub
    Private Sub frmRookieGuide_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub butClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.Close()
    End Sub
    Private Sub butNextPlayer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNextPlayer.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PageNum = PageNum + 1
        butPrevPlayer.Enabled = True
        ' In the mock view the last page is the first with PageNum * 5 >= NumTeams; with 30 teams,
        ' page 6 shows picks 26 to 30 and 6 * 5 = 30 disables Next. Position lists hold 15 ranks,
        ' so page 3 is always the last.
        If RookiePosType = 0 Then
            If (PageNum * 5) >= League.NumTeams Then
                butNextPlayer.Enabled = False
            Else
                butNextPlayer.Enabled = True
            End If
        Else
            If PageNum = 3 Then
                butNextPlayer.Enabled = False
            Else
                butNextPlayer.Enabled = True
            End If
        End If
        If RookiePosType = 0 Then
            ShowMock()
        Else
            ShowPrivate(RookiePosType)
        End If
    End Sub
    Private Sub butPrevPlayer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPrevPlayer.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PageNum = PageNum - 1
        butNextPlayer.Enabled = True
        ' Back is disabled on page 1 only; Next is re-enabled because stepping back always leaves
        ' a later page.
        If PageNum = 1 Then
            butPrevPlayer.Enabled = False
        Else
            butPrevPlayer.Enabled = True
        End If
        If RookiePosType = 0 Then
            ShowMock()
        Else
            ShowPrivate(RookiePosType)
        End If
    End Sub
    Private Sub butMock_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butMock.Click
        ' Switching lists always restarts at page 1 with Back off and Next on, so the paging state
        ' of the previous list is dropped.
        PageNum = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        RookiePosType = 0
        ShowMock()
    End Sub
    Private Sub butPG_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPG.Click
        PageNum = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        ' Each position button stores its type in RookiePosType so the paging handlers redraw the
        ' same list.
        RookiePosType = 1
        ShowPrivate(1)
    End Sub
    Private Sub butSG_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSG.Click
        PageNum = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        RookiePosType = 2
        ShowPrivate(2)
    End Sub
    Private Sub butSF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSF.Click
        PageNum = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        RookiePosType = 3
        ShowPrivate(3)
    End Sub
    Private Sub butPF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPF.Click
        PageNum = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        RookiePosType = 4
        ShowPrivate(4)
    End Sub
    Private Sub butC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butC.Click
        PageNum = 1
        butNextPlayer.Enabled = True
        butPrevPlayer.Enabled = False
        RookiePosType = 5
        ShowPrivate(5)
    End Sub
    Private Sub ShowMock()
        butPG.Visible = True
        butSG.Visible = True
        butSF.Visible = True
        butPF.Visible = True
        butC.Visible = True
        ' The mock button is hidden while the mock view is showing and every position button is
        ' offered.
        butMock.Visible = False
        Dim RookieDB As DAO.Database
        Dim rsPlayers As DAO.Recordset
        Dim strDB As String
        Dim i, x, starti, endi As Short
        ' PlayerOrder is declared outside this class; it is zeroed over 1800 entries and then
        ' loaded with the mock player IDs in pick order for the league's team count.
        For x = 1 To 1800
            PlayerOrder(x) = 0
        Next x
        For x = 1 To League.NumTeams
            PlayerOrder(x) = RookieMock(x)
        Next x
        ' Maps the page to a range of picks, e.g. PageNum 3 gives picks 11 to 15, while i counts
        ' the slots 1 to 5.
        starti = ((PageNum - 1) * 5) + 1
        endi = starti + 4
        i = 0
        For x = starti To endi
            i = i + 1
            ' The previous images are passed to ReleaseImage before the slot is refilled or
            ' cleared.
            ReleaseImage(imgPlayer(i).Image)
            ReleaseImage(imgTeam(i).Image)
            ' Picks beyond 32 fall outside RookieMock, so their slots are blanked instead of read.
            If x <= 32 Then
                RookiePos(i) = RookieMock(x)
                If RookieMock(x) > 0 Then
                    With PlayerList.Item(RookieMock(x))
                        labPlayerName(i).Text = .GetFirstName & " " & .GetLastName
                        labAge(i).Text = .Age
                        labHT(i).Text = .GetDisplayHeight
                        labWT(i).Text = .Weight & " lbs"
                        labPos(i).Text = ConvertPosition(.Position)
                        labFrom(i).Text = .GetCollege    ' College
                        If fileExists(League.GetPhotoPath & .GetPhoto) Then ' Player photo
                            imgPlayer(i).Image = System.Drawing.Image.FromFile(League.GetPhotoPath & .GetPhoto)
                        Else
                            imgPlayer(i).Image = Nothing
                        End If
                        ' The logo is taken from the team recorded for the same pick, not from the
                        ' player's own data.
                        If fileExists(League.GetLogoPath & TeamList.Item(RookieMockTeam(x)).GetLogoPath) Then ' Logo
                            imgTeam(i).Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(RookieMockTeam(x)).GetLogoPath)
                        Else
                            imgTeam(i).Image = Nothing
                        End If
                        
                        ' The save database is opened for each shown player to read that rookie's
                        ' Strengths text; Weaknesses is appended after a dotted separator only
                        ' when it is not empty, and both COM objects are closed and released each
                        ' time.
                        strDB = My.Application.Info.DirectoryPath & "/saves/commish.coa"
                        RookieDB = DAODBEngine_definst.OpenDatabase(strDB, True, True, ";pwd=YOUR_DB_PASSWORD")
                        rsPlayers = RookieDB.OpenRecordset("SELECT * FROM Rookies WHERE RookieID = " & .PlayerID)
                        labStrengths(i).Text = rsPlayers.Fields("Strengths").Value
                        If rsPlayers.Fields("Weaknesses").Value <> "" Then labStrengths(i).Text = labStrengths(i).Text & " ...... " & rsPlayers.Fields("Weaknesses").Value
                        rsPlayers.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(rsPlayers)
                        RookieDB.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(RookieDB)
                    End With
                Else
                    ' A pick holding 0 has no player, so every field and image in the slot is
                    ' cleared.
                    labPlayerName(i).Text = ""
                    labAge(i).Text = ""
                    labHT(i).Text = ""
                    labWT(i).Text = ""
                    labPos(i).Text = ""
                    labFrom(i).Text = ""
                    imgPlayer(i).Image = Nothing
                    imgTeam(i).Image = Nothing
                    labStrengths(i).Text = ""
                End If
            Else
                labPlayerName(i).Text = ""
                labAge(i).Text = ""
                labHT(i).Text = ""
                labWT(i).Text = ""
                labPos(i).Text = ""
                labFrom(i).Text = ""
                imgPlayer(i).Image = Nothing
                imgTeam(i).Image = Nothing
                labStrengths(i).Text = ""
            End If
        Next x
    End Sub
    ''' <summary>
    ''' All list buttons are shown and then the one for the current position type is hidden, so the
    ''' active list never offers its own button while the mock button stays visible.
    ''' </summary>
    Private Sub ShowPrivate(ByVal PosType As Short)
        butPG.Visible = True
        butSG.Visible = True
        butSF.Visible = True
        butPF.Visible = True
        butC.Visible = True
        butMock.Visible = True
        If PosType = 1 Then
            butPG.Visible = False
        ElseIf PosType = 2 Then
            butSG.Visible = False
        ElseIf PosType = 3 Then
            butSF.Visible = False
        ElseIf PosType = 4 Then
            butPF.Visible = False
        ElseIf PosType = 5 Then
            butC.Visible = False
        End If
        Dim RookieDB As DAO.Database
        Dim rsPlayers As DAO.Recordset
        Dim strDB As String
        Dim i, x, starti, endi As Short
        For x = 1 To 1800
            PlayerOrder(x) = 0
        Next x
        ' PlayerOrder receives the 15 ranked IDs of the chosen position type in rank order.
        For x = 1 To 15
            PlayerOrder(x) = RookieGuide(PosType, x)
        Next x
        ' No upper-bound check is needed here because paging stops at page 3, whose last rank is
        ' 15.
        starti = ((PageNum - 1) * 5) + 1
        endi = starti + 4
        i = 0
        For x = starti To endi
            i = i + 1
            ReleaseImage(imgPlayer(i).Image)
            ReleaseImage(imgTeam(i).Image)
            ' The slot's player ID is stored even when it is 0, which tells PrivateClickEvent the
            ' slot is empty.
            RookiePos(i) = RookieGuide(PosType, x)
            If RookieGuide(PosType, x) > 0 Then
                With PlayerList.Item(RookieGuide(PosType, x))
                    labPlayerName(i).Text = .GetFirstName & " " & .GetLastName
                    labAge(i).Text = .Age
                    labHT(i).Text = .GetDisplayHeight
                    labWT(i).Text = .Weight & " lbs"
                    labPos(i).Text = ConvertPosition(.Position)
                    labFrom(i).Text = .GetCollege    ' College
                    If fileExists(League.GetPhotoPath & .GetPhoto) Then ' Player photo
                        imgPlayer(i).Image = System.Drawing.Image.FromFile(League.GetPhotoPath & .GetPhoto)
                    Else
                        imgPlayer(i).Image = Nothing
                    End If
                    ' Logo
                    Select Case .GetCollege
                        Case "none", "None"
                            If .Country > 1 Then
                                If fileExists(My.Application.Info.DirectoryPath & "/graphics/flags/large/" & CountryList.Item(.Country).GetCollegeLogo) Then
                                    imgTeam(i).Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/flags/large/" & CountryList.Item(.Country).GetCollegeLogo)
                                Else
                                    imgTeam(i).Image = Nothing
                                End If
                            Else
                                ' Set a default college logo
                                imgTeam(i).Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/collegelogos/default.gif")
                            End If
                        Case Else
                            If CollegeList.Item(.GetCollege) IsNot Nothing Then
                                If fileExists(League.GetLogoPath & "collegelogos/" & CollegeList.Item(.GetCollege).GetCollegeLogo) Then
                                    imgTeam(i).Image = System.Drawing.Image.FromFile(League.GetLogoPath & "collegelogos/" & CollegeList.Item(.GetCollege).GetCollegeLogo)
                                Else
                                    imgTeam(i).Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/collegelogos/default.gif")
                                End If
                            ElseIf fileExists(My.Application.Info.DirectoryPath & "/graphics/flags/large/" & CountryList.Item(.Country).GetCollegeLogo) Then
                                imgTeam(i).Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/flags/large/" & CountryList.Item(.Country).GetCollegeLogo)
                            Else
                                imgTeam(i).Image = Nothing
                            End If
                    End Select

                    ' Same per-player Strengths and Weaknesses lookup as in the mock view, opening
                    ' and releasing the database for each slot.
                    strDB = My.Application.Info.DirectoryPath & "/saves/commish.coa"
                    RookieDB = DAODBEngine_definst.OpenDatabase(strDB, True, True, ";pwd=YOUR_DB_PASSWORD")
                    rsPlayers = RookieDB.OpenRecordset("SELECT * FROM Rookies WHERE RookieID = " & .PlayerID)
                    labStrengths(i).Text = rsPlayers.Fields("Strengths").Value
                    If rsPlayers.Fields("Weaknesses").Value <> "" Then labStrengths(i).Text = labStrengths(i).Text & " ...... " & rsPlayers.Fields("Weaknesses").Value
                    rsPlayers.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rsPlayers)
                    RookieDB.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(RookieDB)
                End With
            Else
                ' An empty rank clears all fields and images of its slot.
                labPlayerName(i).Text = ""
                labAge(i).Text = ""
                labHT(i).Text = ""
                labWT(i).Text = ""
                labPos(i).Text = ""
                labFrom(i).Text = ""
                imgPlayer(i).Image = Nothing
                imgTeam(i).Image = Nothing
                labStrengths(i).Text = ""
            End If
        Next x
    End Sub
    ''' <summary>
    ''' Reads the ranked lists and the mock draft from the save database into the form's arrays,
    ''' then binds the slot controls and click handlers.
    ''' </summary>
    Private Sub LoadGuide()
        Dim RookieDB As DAO.Database
        Dim rsPlayers As DAO.Recordset
        Dim i As Short
        Dim strDB As String
        strDB = My.Application.Info.DirectoryPath & "/saves/commish.coa"
        RookieDB = DAODBEngine_definst.OpenDatabase(strDB, True, True, ";pwd=YOUR_DB_PASSWORD")
        For i = 1 To 5
            ' Each row is stored at its own Rank index, so the sort order only matters when two
            ' rows share a rank, where the row read last is kept; Rank must stay within the 0 to
            ' 15 bounds of the array.
            rsPlayers = RookieDB.OpenRecordset("SELECT * FROM TopRookies WHERE Position = " & i & " ORDER BY Rank Desc")
            Do While Not rsPlayers.EOF
                RookieGuide(i, rsPlayers.Fields("Rank").Value) = rsPlayers.Fields("PlayerID").Value
                rsPlayers.MoveNext()
            Loop
            rsPlayers.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rsPlayers)
        Next i
        ' Mock picks are stored by Rank in the same way, with Rank limited to 0 to 32; the player
        ' and the picking team are written at the same index.
        rsPlayers = RookieDB.OpenRecordset("SELECT * FROM MockDraft ORDER BY Rank Desc")
        Do While Not rsPlayers.EOF
            RookieMock(rsPlayers.Fields("Rank").Value) = rsPlayers.Fields("PlayerID").Value
            RookieMockTeam(rsPlayers.Fields("Rank").Value) = rsPlayers.Fields("PickTeam").Value
            rsPlayers.MoveNext()
        Loop
        rsPlayers.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rsPlayers)
        RookieDB.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(RookieDB)
        ' The control arrays are rebuilt after the data load; the display routines and the click
        ' handler use entries 1 to 5.
        imgTeam = ControlArrayUtils.getControlArray(Me, "imgTeam", "")
        imgPlayer = ControlArrayUtils.getControlArray(Me, "imgPlayer", "")
        labPlayerName = ControlArrayUtils.getControlArray(Me, "labPlayerName", "")
        labAge = ControlArrayUtils.getControlArray(Me, "labAge", "")
        labHT = ControlArrayUtils.getControlArray(Me, "labHT", "")
        labWT = ControlArrayUtils.getControlArray(Me, "labWT", "")
        labPos = ControlArrayUtils.getControlArray(Me, "labPos", "")
        labFrom = ControlArrayUtils.getControlArray(Me, "labFrom", "")
        labStrengths = ControlArrayUtils.getControlArray(Me, "labStrengths", "")
        ' Only the name label and the photo of each slot open the rookie card; the other labels
        ' have no handler.
        For i = 1 To 5
            AddHandler labPlayerName(i).Click, AddressOf PrivateClickEvent
            AddHandler imgPlayer(i).Click, AddressOf PrivateClickEvent
        Next i
        butPG.Visible = True
        butSG.Visible = True
        butSF.Visible = True
        butPF.Visible = True
        butC.Visible = True
        butMock.Visible = True
    End Sub
    ''' <summary>
    ''' Finds the clicked slot by matching the sender's Name against each slot's label and photo,
    ''' then looks up the player's rank in the current list and opens the rookie card for it.
    ''' </summary>
    Private Sub PrivateClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Dim x, y, RookieNum As Short
        For x = 1 To 5
            ' The sender is read late-bound by its name, so both control types are matched by the
            ' same test.
            If labPlayerName(x).Name = sender.name Or imgPlayer(x).Name = sender.name Then
                ' Clicks on a blank slot do nothing, because RookiePos holds 0 there.
                If RookiePos(x) > 0 Then
                    If RookiePosType = 0 Then
                        ' Scans the whole mock list, so if the same ID appears at more than one
                        ' pick the last one found is used; RookieNum stays 0 when no pick matches.
                        For y = 1 To 32
                            If RookieMock(y) = RookiePos(x) Then
                                RookieNum = y
                            End If
                        Next y
                    Else
                        ' Same scan over the 15 ranks of the current position type.
                        For y = 1 To 15
                            If RookieGuide(RookiePosType, y) = RookiePos(x) Then
                                RookieNum = y
                            End If
                        Next y
                    End If
                    ' The player ID goes to the card through txtPID, and the rank found above goes
                    ' as the first ShowCard argument.
                    frmRookieCard.txtPID.Text = RookiePos(x)
                    frmRookieCard.Visible = False
                    frmRookieCard.ShowCard(RookieNum, True)
                End If
            End If
        Next x
    End Sub
End Class
