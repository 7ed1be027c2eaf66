' Shows a scouting card for one player in a child window and lets the user step to the next or
' previous player. ShowCard fills the card from the player id held in txtPID, using in-memory
' player, team, college, country and stats lists plus saved database files. It stores the start
' index and mode it was given, and DoNext and DoPrev read those fields later. In team mode the
' buttons cycle through the current player's team roster. In order mode they walk the shared
' PlayerOrder array. Callers must set txtPID before calling ShowCard; the form stays hidden until
' ShowCard finishes.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Public Class frmRookieCard
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' One-based index into PlayerOrder for the card on screen. It is only used for navigation when
    ''' mbOrder is True.
    ''' </summary>
    Private mintStart As Short
    ''' <summary>
    ''' Navigation mode: False cycles the team roster of the shown player, True walks the
    ''' PlayerOrder array.
    ''' </summary>
    Private mbOrder As Boolean

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Long, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Long) As Long
    Private Sub close_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClose.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the pressed image (index 1) and then moves on; MouseUp puts back image 0.
    ''' </summary>
    Private Sub butNextPlayer_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butNextPlayer.MouseDown
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butNextPlayer.Image = NextImages.Images.Item(1)
        PSDoevents()
        DoNext()
    End Sub

    Private Sub butNextPlayer_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butNextPlayer.MouseUp
        butNextPlayer.Image = NextImages.Images.Item(0)
    End Sub

    ''' <summary>
    ''' Moves txtPID to the next player and redraws the card by passing the stored mode and index
    ''' back into ShowCard.
    ''' </summary>
    Private Sub DoNext()

        Dim I As Short
        Dim TeamNum As Short

        ' Raises an error here if txtPID does not hold a key present in PlayerList.
        TeamNum = PlayerList.Item(txtPID.Text).TeamID

        If mbOrder = False Then
            For I = 1 To TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers
                If txtPID.Text = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).GetCurrentPlayers(I) Then
                    If I = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers Then
                        txtPID.Text = CStr(TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).GetCurrentPlayers(1))
                        I = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers
                    Else
                        txtPID.Text = CStr(TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).GetCurrentPlayers(I + 1))
                        I = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers
                    End If
                End If
            Next I
        Else
            ' Steps forward until the next slot is 0, then wraps to 1. For example, with slots 1
            ' to 3 filled and slot 4 equal to 0, mintStart 3 becomes 1. At 1800 the code wraps
            ' without reading past the end.
            If mintStart < 1800 Then
                If PlayerOrder(mintStart + 1) > 0 Then
                    mintStart = mintStart + 1
                Else
                    mintStart = 1
                End If
                txtPID.Text = CStr(PlayerOrder(mintStart))
            Else
                mintStart = 1
                txtPID.Text = CStr(PlayerOrder(mintStart))
            End If
        End If

        ShowCard(mintStart, mbOrder)
    End Sub

    ''' <summary>
    ''' Same pressed-image handling as the next button, using BackImages.
    ''' </summary>
    Private Sub butPrevPlayer_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butPrevPlayer.MouseDown
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butPrevPlayer.Image = BackImages.Images.Item(1)
        PSDoevents()
        DoPrev()
    End Sub

    Private Sub butPrevPlayer_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butPrevPlayer.MouseUp
        butPrevPlayer.Image = BackImages.Images.Item(0)
    End Sub
    ''' <summary>
    ''' Mirror of DoNext. In team mode it takes the previous roster entry and wraps from slot 1 to
    ''' the last slot. In order mode it moves mintStart back one.
    ''' </summary>
    Private Sub DoPrev()
        Dim I As Short
        Dim TeamNum As Short
        Dim Loop1 As Short

        TeamNum = PlayerList.Item(txtPID.Text).TeamID

        If mbOrder = False Then
            For I = 1 To TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers
                If txtPID.Text = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).GetCurrentPlayers(I) Then
                    If I = 1 Then
                        txtPID.Text = CStr(TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).GetCurrentPlayers(TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers))
                        I = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers
                    Else
                        txtPID.Text = CStr(TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).GetCurrentPlayers(I - 1))
                        I = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers
                    End If
                End If

            Next I
        Else
            ' Going back from slot 2 or higher needs no scan; only slot 1 has to find the last
            ' filled slot.
            If mintStart > 1 Then
                mintStart = mintStart - 1
                txtPID.Text = CStr(PlayerOrder(mintStart))
            Else
                ' When at the first slot, wrap to the last filled slot. The scan stops at the
                ' first zero and steps back one; setting Loop1 to 1800 ends the loop early. If all
                ' 1800 slots are filled, it lands on 1800.
                For Loop1 = 1 To 1800
                    If PlayerOrder(Loop1) = 0 Then
                        mintStart = Loop1 - 1
                        Loop1 = 1800
                    Else
                        If Loop1 = 1800 Then
                            mintStart = 1800
                        End If
                    End If
                Next Loop1
                txtPID.Text = CStr(PlayerOrder(mintStart))
            End If
        End If

        ShowCard(mintStart, mbOrder)

    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: period acts as Next and comma as Previous, each only while its button is
    ''' enabled. The button image flashes pressed and then normal before the move runs. X closes the
    ''' card.
    ''' </summary>
    Private Sub frmRookieCard_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.OemPeriod And butNextPlayer.Enabled = True Then
            butNextPlayer.Image = NextImages.Images.Item(1)
            PSDoevents()
            butNextPlayer.Image = NextImages.Images.Item(0)
            DoNext()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Oemcomma And butPrevPlayer.Enabled = True Then
            butPrevPlayer.Image = BackImages.Images.Item(1)
            PSDoevents()
            butPrevPlayer.Image = BackImages.Images.Item(0)
            DoPrev()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.X Then
            Me.Close()

        End If
    End Sub


    ''' <summary>
    ''' Makes the card an MDI child of frmBackground at a fixed position. It stays invisible until
    ''' ShowCard sets Visible at its end.
    ''' </summary>
    Private Sub frmRookieCard_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        Me.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/rookiecard.res")
        Me.Left = 3
        Me.Top = 133
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Fills every label and image for the player id in txtPID. It saves intStart and bOrder into
    ''' the fields so later Next and Prev presses keep the same mode.
    ''' </summary>
    Public Sub ShowCard(ByVal intStart As Short, ByVal bOrder As Boolean)
        Dim DBFile As String
        Dim sCollege As String
        Dim Scouted As Boolean
        Dim OrigPotential As Short
        Dim db As DAO.Database
        Dim rs As DAO.Recordset
        'Now update the player's stats.
        mintStart = intStart
        mbOrder = bOrder
        Dim PlayerID As Short = VB.Val(txtPID.Text)
        Dim player As clsPlayer = PlayerList.Item(PlayerID)
        labPlayerName.Text = player.GetFirstName() & " " & player.GetLastName()
        labPos.Text = ConvertPosition(player.Position)
        labHT.Text = player.GetDisplayHeight()
        labWT.Text = player.Weight & " lbs"
        labAge.Text = CStr(player.Age)
        labFrom.Text = player.GetCollege
        sCollege = player.GetCollege()
        ' The old logo is kept and disposed only after the new one is set. That frees the image
        ' object and its file once the control no longer points to it.
        Dim oldLogo As System.Drawing.Image = imgLogo.Image
        ' Logo choice: for college "none", a country above 1 shows its large flag, or nothing if
        ' the file is missing; other countries show the default college logo. A known college
        ' shows its logo from the league logo path, or the default if that file is missing. An
        ' unknown college name falls back to the country flag.
        Select Case sCollege
            Case "none", "None"
                If player.Country > 1 Then
                    If fileExists(My.Application.Info.DirectoryPath & "/graphics/flags/large/" & CountryList.Item(player.Country).GetCollegeLogo()) Then
                        imgLogo.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/flags/large/" & CountryList.Item(player.Country).GetCollegeLogo())
                    Else
                        imgLogo.Image = Nothing
                    End If
                Else
                    imgLogo.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/collegelogos/default.gif")
                End If
            Case Else
                If Not CollegeList.Item(sCollege) Is Nothing Then
                    If fileExists(League.GetLogoPath & "collegelogos/" & CollegeList.Item(sCollege).GetCollegeLogo()) Then
                        imgLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath & "collegelogos/" & CollegeList.Item(sCollege).GetCollegeLogo())
                    Else
                        imgLogo.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/collegelogos/default.gif")
                    End If
                Else
                    If fileExists(My.Application.Info.DirectoryPath & "/graphics/flags/large/" & CountryList.Item(player.Country).GetCollegeLogo()) Then
                        imgLogo.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/flags/large/" & CountryList.Item(player.Country).GetCollegeLogo())
                    Else
                        imgLogo.Image = Nothing
                    End If
                End If
        End Select
        If oldLogo IsNot Nothing Then oldLogo.Dispose()
        ' Swaps the photo the same way as the logo. The control is left empty when no photo file
        ' exists for the player.
        Dim oldPhoto As System.Drawing.Image = imgPlayer.Image
        If fileExists(League.GetPhotoPath & player.GetPhoto()) = True Then
            imgPlayer.Image = System.Drawing.Image.FromFile(League.GetPhotoPath & player.GetPhoto())
        Else
            imgPlayer.Image = Nothing
        End If
        If oldPhoto IsNot Nothing Then oldPhoto.Dispose()
        ' Each shot-preference bar is scaled to 75 pixels at 100. For example, dunk 20 plus post
        ' 10 gives 30/100*75 = 22.5, and Int makes the width 22. The first bar adds two
        ' preferences, so it can grow past 75 when their total is over 100.
        imgShot0.Visible = False
        imgShot0.Width = 75
        imgShot1.Visible = False
        imgShot1.Width = 75
        imgShot2.Visible = False
        imgShot2.Width = 75
        imgShot3.Visible = False
        imgShot3.Width = 75
        imgShot0.Width = Int((player.GetPrefDunk(1) + player.GetPrefPost(1)) / 100 * 75)
        imgShot1.Width = Int((player.GetPrefDrive(1) / 100) * 75)
        imgShot2.Width = Int((player.GetPrefJumper(1) / 100) * 75)
        imgShot3.Width = Int((player.GetPrefPerim(1) / 100) * 75)
        imgShot0.Visible = True
        imgShot1.Visible = True
        imgShot2.Visible = True
        imgShot3.Visible = True
        ' Strengths and weaknesses come from the Rookies table in commish.coa once GameDate is 7
        ' or more. Before that they are blank. The query assumes a row exists for this id.
        If League.GameDate >= 7 Then
            DBFile = My.Application.Info.DirectoryPath & "/saves/commish.coa"
            db = DAODBEngine_definst.OpenDatabase(DBFile, True, True, ";pwd=DB_PASSWORD")
            rs = db.OpenRecordset("SELECT * FROM Rookies WHERE RookieID = " & PlayerID)
            labStrengths.Text = rs.Fields("Strengths").Value
            labWeaknesses.Text = rs.Fields("Weaknesses").Value
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            db.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

        Else
            labStrengths.Text = ""
            labWeaknesses.Text = ""
        End If
        player = Nothing

        ' The stats lookups use txtPID.Text as the key, while the code above uses the numeric
        ' PlayerID.
        labPPG.Text = Format(CurrentStatsList.Item(txtPID.Text).PPG, "0.0")
        labAPG.Text = Format(CurrentStatsList.Item(txtPID.Text).APG, "0.0")
        labRPG.Text = Format(CurrentStatsList.Item(txtPID.Text).RPG, "0.0")
        labBPG.Text = Format(CurrentStatsList.Item(txtPID.Text).BPG, "0.0")
        labSPG.Text = Format(CurrentStatsList.Item(txtPID.Text).SPG, "0.0")
        ' Scouting data needs a loaded user and GameDate above 7, so at GameDate 7 strengths show
        ' but grades do not. The file read is the user's save named first name, underscore, last
        ' name, with the .coa extension.
        If UserLoaded > 0 And League.GameDate > 7 Then
            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa", True, True, ";pwd=DB_PASSWORD")
            rs = db.OpenRecordset("SELECT * FROM Scouted WHERE PlayerID = " & PlayerID)
            ' OrigPotential from this table is only used for the unscouted star width below. The
            ' scouted branch overwrites it with the Potential field.
            Scouted = rs.Fields("Scouted").Value
            OrigPotential = rs.Fields("OrigPotential").Value
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            db.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
        Else
            Scouted = False
            OrigPotential = 0
        End If
        If Scouted = True And League.GameDate > 7 Then
            ' Opens the same save file again to read the letter grades, now that the player is
            ' known to be scouted.
            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa", True, True, ";pwd=DB_PASSWORD")
            rs = db.OpenRecordset("SELECT * FROM Scouted WHERE PlayerID = " & PlayerID)
            labScoring.Text = rs.Fields("Scoring").Value
            labPassing.Text = rs.Fields("Passing").Value
            labHandling.Text = rs.Fields("Handling").Value
            labRebounding.Text = rs.Fields("Rebounding").Value
            labBlocking.Text = rs.Fields("Blocking").Value
            labStealing.Text = rs.Fields("Stealing").Value
            labDefense.Text = rs.Fields("Defender").Value
            OrigPotential = rs.Fields("Potential").Value
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            db.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
            ' Maps the raw potential to a star-bar width in pixels, checking the highest band
            ' first. For example, 2000 falls in the 1950 band and gives 140. Half values are
            ' truncated by Int, so 157.5 becomes 157. Negative values give 0.
            If OrigPotential >= 2340 Then
                OrigPotential = Int(175)
            ElseIf OrigPotential >= 2140 Then
                OrigPotential = Int(157.5)
            ElseIf OrigPotential >= 1950 Then
                OrigPotential = Int(140)
            ElseIf OrigPotential >= 1600 Then
                OrigPotential = Int(122.5)
            ElseIf OrigPotential >= 1250 Then
                OrigPotential = Int(105)
            ElseIf OrigPotential >= 930 Then
                OrigPotential = Int(87.5)
            ElseIf OrigPotential >= 630 Then
                OrigPotential = Int(70)
            ElseIf OrigPotential >= 370 Then
                OrigPotential = Int(52.5)
            ElseIf OrigPotential >= 0 Then
                OrigPotential = Int(35)
            Else
                OrigPotential = 0
            End If
            ' Personality is bucketed in steps of 20: 20 or below is Horrible and above 80 is
            ' Great.
            If PlayerList.Item(PlayerID).Personality <= 20 Then
                labPersonality.Text = "Horrible"
            ElseIf PlayerList.Item(PlayerID).Personality <= 40 Then
                labPersonality.Text = "Bad"
            ElseIf PlayerList.Item(PlayerID).Personality <= 60 Then
                labPersonality.Text = " Normal"
            ElseIf PlayerList.Item(PlayerID).Personality <= 80 Then
                labPersonality.Text = "Good"
            ElseIf PlayerList.Item(PlayerID).Personality > 80 Then
                labPersonality.Text = "Great"
            End If
            ' Work ethic uses the same 20-point bands as personality.
            If PlayerList.Item(PlayerID).WorkEthic <= 20 Then
                labWorkEthic.Text = " Very Low"
            ElseIf PlayerList.Item(PlayerID).WorkEthic <= 40 Then
                labWorkEthic.Text = " Low"
            ElseIf PlayerList.Item(PlayerID).WorkEthic <= 60 Then
                labWorkEthic.Text = " Average"
            ElseIf PlayerList.Item(PlayerID).WorkEthic <= 80 Then
                labWorkEthic.Text = " High"
            ElseIf PlayerList.Item(PlayerID).WorkEthic > 80 Then
                labWorkEthic.Text = " Very High"
            End If
            ' Scouted players use the pixel width computed from the bands above.
            imgStars.Width = CInt(OrigPotential)
        Else
            ' Unscouted players get blank grades. Their star width is OrigPotential times 35, so 3
            ' gives 105 pixels, and 0 gives an empty bar when no scouting data was read.
            labScoring.Text = ""
            labPassing.Text = ""
            labHandling.Text = ""
            labRebounding.Text = ""
            labBlocking.Text = ""
            labStealing.Text = ""
            labDefense.Text = ""
            labPersonality.Text = ""
            labWorkEthic.Text = ""
            imgStars.Width = CInt(OrigPotential * 35)
        End If
        Me.Visible = True
    End Sub
End Class
