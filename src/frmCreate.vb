''' <summary>
''' Collects the settings for a new league (solo or multiplayer, draft timing, roster source,
''' finance mode, caps, start year, and names, abbreviations and logos for three leagues), then
''' hands off to frmCreate2. customSet fills every control with defaults on load and again on Reset.
''' Pairs and groups of check boxes act like radio buttons through the CheckedChanged handlers and
''' the shared Selecting flag. The numeric text boxes fall back to a fixed value whenever their text
''' stops being numeric. Pressing Next runs loadCheck and then checks for an existing save before
''' showing frmCreate2; Cancel clears the shared league lists and closes all three creation forms.
''' </summary>
Public Class frmCreate
    ''' <summary>
    ''' Guard shared by the grouped check box handlers. While it is True, CheckedChanged events
    ''' raised by the handlers' own CheckState changes do nothing, so only the box the user clicked
    ''' drives the group.
    ''' </summary>
    Dim Selecting As Boolean
    ''' <summary>
    ''' Result of loadCheck, read by butNext_MouseDown to decide whether frmCreate2 is shown.
    ''' </summary>
    Dim goodtogo As Boolean

    Private LoadCustom As String

    Private Sub frmCreate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        MdiParent = frmBackground
        Me.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/create1.res")
        ' Selecting must be False before customSet runs, or the handlers fired by its CheckState
        ' changes would skip their work (for example, disabling the password box when chkSolo is
        ' checked).
        Selecting = False

        ' The list must be filled before customSet, because customSet selects index 0, which is
        ' the first item added here ("30").
        cmbNumTeams.Items.Clear()
        cmbNumTeams.Items.Add("30")
        cmbNumTeams.Items.Add("29")
        cmbNumTeams.Items.Add("27")
        cmbNumTeams.Items.Add("25")
        cmbNumTeams.Items.Add("23")
        cmbNumTeams.Items.Add("22")
        cmbNumTeams.Items.Add("16")
        cmbNumTeams.Items.Add("12")

        LoadCustom = "solo"

        ' Sets every control to its default. The same call backs the Reset button.
        customSet()

        ' Fixed position inside the MDI parent frmBackground.
        Me.Top = 133 'The top the form is going to be
        Me.Left = 3 'The left the form is going to be
    End Sub

    ''' <summary>
    ''' Lets the user pick a logo for the first league. The two handlers below do the same for the
    ''' second and third leagues.
    ''' </summary>
    Private Sub butBrowse1_Click(ByVal inSender As System.Object, ByVal inE As System.EventArgs) Handles butBrowse1.Click

        Dim lCounter As Integer

        'Variables as defined by the user
        Dim selectedfile As String
        Dim logofile As New OpenFileDialog()
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        logofile.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\logos"
        logofile.Title = "Available Logos"
        logofile.Filter = "DDS:PB2 Logo Files|*.jpg;*.gif"
        lCounter = logofile.ShowDialog()

        ' ShowDialog returns DialogResult.Cancel (2) when the dialog is dismissed, so any other
        ' result is taken as a chosen file.
        If lCounter <> 2 Then
            selectedfile = logofile.FileName
            ' Only the bare file name is kept in the text box, while the image is loaded from the
            ' full path. customSet rebuilds paths from graphics/logos plus this name.
            txtLeagueLogo1.Text = logofile.SafeFileName
            imgLeagueLogo1.Image = System.Drawing.Image.FromFile(selectedfile)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same flow as butBrowse1_Click, writing to the second league's logo controls.
    ''' </summary>
    Private Sub butBrowse2_Click(ByVal inSender As System.Object, ByVal inE As System.EventArgs) Handles butBrowse2.Click

        Dim lCounter As Integer

        'Variables as defined by the user
        Dim selectedfile As String
        Dim logofile As New OpenFileDialog()
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        logofile.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\logos"
        logofile.Title = "Available Logos"
        logofile.Filter = "DDS:PB2 Logo Files|*.jpg;*.gif"
        lCounter = logofile.ShowDialog()

        If lCounter <> 2 Then
            selectedfile = logofile.FileName
            txtLeagueLogo2.Text = logofile.SafeFileName
            imgLeagueLogo2.Image = System.Drawing.Image.FromFile(selectedfile)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same flow as butBrowse1_Click, writing to the third league's logo controls.
    ''' </summary>
    Private Sub butBrowse3_Click(ByVal inSender As System.Object, ByVal inE As System.EventArgs) Handles butBrowse3.Click

        Dim lCounter As Integer

        'Variables as defined by the user
        Dim selectedfile As String
        Dim logofile As New OpenFileDialog()

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        logofile.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\logos"
        logofile.Title = "Available Logos"
        logofile.Filter = "DDS:PB2 Logo Files|*.jpg;*.gif"
        lCounter = logofile.ShowDialog()

        If lCounter <> 2 Then
            selectedfile = logofile.FileName
            txtLeagueLogo3.Text = logofile.SafeFileName
            imgLeagueLogo3.Image = System.Drawing.Image.FromFile(selectedfile)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Restores defaults. Setting each CheckState here goes through the matching CheckedChanged
    ''' handler, so the other members of each group are unchecked and dependent controls are enabled
    ''' or disabled. Checking chkSolo, for example, unchecks chkMP and disables txtPassword.
    ''' </summary>
    Private Sub customSet()
        chkSolo.CheckState = System.Windows.Forms.CheckState.Checked
        chkPreDraft.CheckState = System.Windows.Forms.CheckState.Checked
        txtPassword.Text = "password"
        txtSaveName0.Text = "MNL"
        txtStartYear.Text = "2010"
        txtSalCap.Text = "58680000"
        txtLuxuryCap.Text = "71150000"
        txtLeagueName1.Text = "Pro Basketball League"
        txtLeagueName2.Text = "Developmental Basketball League"
        txtLeagueName3.Text = "European Basketball League"
        txtSaveName1.Text = "PBL"
        txtSaveName2.Text = "DBL"
        txtSaveName3.Text = "EBL"
        ' Index 0 is "30" from the list built in frmCreate_Load.
        cmbNumTeams.SelectedIndex = 0

        txtLeagueLogo1.Text = "DDSPB.gif"
        ' Image.FromFile throws if the file is missing, so each default logo must exist under
        ' graphics/logos in the application directory.
        imgLeagueLogo1.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/" & txtLeagueLogo1.Text)

        txtLeagueLogo2.Text = "DDSPBD.gif"
        imgLeagueLogo2.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/" & txtLeagueLogo2.Text)

        txtLeagueLogo3.Text = "DDSPBE.gif"
        imgLeagueLogo3.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/" & txtLeagueLogo3.Text)

        ' This also resets txtRosterSource to default.dat. The line below sets it again directly.
        chkDefault.CheckState = System.Windows.Forms.CheckState.Checked
        txtRosterSource.Text = My.Application.Info.DirectoryPath & "\setup\default.dat"
        chkFullFinance.CheckState = System.Windows.Forms.CheckState.Checked
        ' Checking this box disables the third league's name, abbreviation and logo button through
        ' chkIgnoreForeign_CheckedChanged.
        chkIgnoreForeign.CheckState = System.Windows.Forms.CheckState.Checked

        ' In demo mode, multiplayer and the start year cannot be changed.
        If IsDemo Then
            chkMP.Enabled = False
            txtStartYear.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Sets goodtogo to True, and then to False for each failed check. Every failing check shows
    ''' its own message, so up to three messages can appear in one call.
    ''' </summary>
    Private Sub loadCheck()

        goodtogo = True

        ' The third league's name and abbreviation are checked here even when chkIgnoreForeign has
        ' disabled those boxes, so they must still hold text.
        If txtLeagueName1.Text = "" Or txtLeagueName2.Text = "" Or txtLeagueName3.Text = "" Then
            goodtogo = False
            MsgBox("You did not enter a league name!")
        End If

        If txtSaveName0.Text = "" Or txtSaveName1.Text = "" Or txtSaveName2.Text = "" Or txtSaveName3.Text = "" Then
            goodtogo = False
            MsgBox("You did not enter a league abbreviation!")
        End If

        ' A password is required only when multiplayer is chosen.
        If chkMP.CheckState = Windows.Forms.CheckState.Checked Then
            If txtPassword.Text = "" Then
                goodtogo = False
                MsgBox("You did not enter a password for the commissioner!")
            End If
        End If


        ' Puts Next back to its unpressed image after a failed check.
        If goodtogo = False Then
            Me.butNext.Image = Me.NextImages.Images.Item(0)
        End If


    End Sub
    Private Sub txtStartYear_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStartYear.TextChanged
        ' IsNumeric("") is False, so clearing the box puts "2008" back at once. Setting Text
        ' raises this event again, but "2008" passes, so the handler does not recurse further.
        If Not IsNumeric(txtStartYear.Text) Then
            txtStartYear.Text = "2008"
        End If
    End Sub

    ''' <summary>
    ''' Cancels creation. It clears the shared TeamList, SummerTeamList, NonPlayerList, CityList and
    ''' League, then closes this form along with frmCreate2 and frmCreate3.
    ''' </summary>
    Private Sub butCancel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butCancel.MouseDown
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.butCancel.Image = Me.CancelImages.Images.Item(1)

        TeamList = Nothing
        SummerTeamList = Nothing
        NonPlayerList = Nothing
        CityList = Nothing
        League = Nothing

        Me.Close()
        frmCreate2.Close()
        frmCreate3.Close()
    End Sub

    Private Sub butCancel_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butCancel.MouseUp
        Me.butCancel.Image = Me.CancelImages.Images.Item(0)
    End Sub

    ''' <summary>
    ''' Image index 1 is the pressed look and 0 the normal look; MouseUp restores 0. The same
    ''' pattern is used for Cancel and Reset.
    ''' </summary>
    Private Sub butNext_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butNext.MouseDown
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.butNext.Image = Me.NextImages.Images.Item(1)
        ' Cleared first so the result depends only on the loadCheck call below.
        goodtogo = False

        loadCheck()

        ' Runs even when loadCheck failed. Example: with the abbreviation "MNL" and saves/MNL.pbb
        ' present, the message is shown and the abbreviation box is emptied, so the next press
        ' fails loadCheck with the missing-abbreviation message.
        If fileExists(My.Application.Info.DirectoryPath & "/saves/" & txtSaveName0.Text & ".pbb") = True Then
            MsgBox("You already have a saved game with that abbreviation. Choose annother abbreviation or remove the folder and the .pfb file with the corresponding abbreviation in your /saves directory")
            txtSaveName0.Text = ""
            Me.butNext.Image = Me.NextImages.Images.Item(0)

            Exit Sub
        End If


        ' frmCreate2 is shown only when every check passed and no save with this abbreviation
        ' exists.
        If goodtogo = True Then
            frmCreate2.Show()
        End If
    End Sub

    Private Sub butNext_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butNext.MouseUp
        Me.butNext.Image = Me.NextImages.Images.Item(0)
    End Sub

    Private Sub butReset_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butReset.MouseDown
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Reapplies every default, including the roster source and the logos, without asking
        ' first.
        customSet()
        Me.butReset.Image = Me.ResetImages.Images.Item(1)
    End Sub

    Private Sub butReset_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butReset.MouseUp
        Me.butReset.Image = Me.ResetImages.Images.Item(0)
    End Sub

    ''' <summary>
    ''' Same fallback as the start year: any non-numeric text, including an empty box, becomes the
    ''' default cap of 58680000. The luxury cap below falls back to 71150000 in the same way.
    ''' </summary>
    Private Sub txtSalCap_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSalCap.TextChanged
        If Not IsNumeric(txtSalCap.Text) Then
            txtSalCap.Text = "58680000"
        End If
    End Sub

    Private Sub txtLuxuryCap_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLuxuryCap.TextChanged
        If Not IsNumeric(txtLuxuryCap.Text) Then
            txtLuxuryCap.Text = "71150000"
        End If
    End Sub

    ''' <summary>
    ''' chkSolo and chkMP form a pair. Clicking either one, even to uncheck it, leaves that box
    ''' checked and the other unchecked. Example: clicking chkMP while chkSolo is checked runs the
    ''' chkMP handler; it sets Selecting, unchecks chkSolo (whose handler then does nothing), and
    ''' enables txtPassword.
    ''' </summary>
    Private Sub chkSolo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSolo.CheckedChanged
        If Selecting = False Then
            Selecting = True
            chkSolo.CheckState = System.Windows.Forms.CheckState.Checked
            chkMP.CheckState = System.Windows.Forms.CheckState.Unchecked
            txtPassword.Enabled = False
            Selecting = False
        End If
    End Sub

    Private Sub chkMP_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMP.CheckedChanged
        If Selecting = False Then
            Selecting = True
            chkSolo.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkMP.CheckState = System.Windows.Forms.CheckState.Checked
            txtPassword.Enabled = True
            Selecting = False
        End If
    End Sub

    ''' <summary>
    ''' Default, new roster, import and historical form a group of four. Each handler checks its own
    ''' box, unchecks the other three under the guard, and sets txtRosterSource.
    ''' </summary>
    Private Sub chkDefault_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDefault.CheckedChanged
        If Selecting = False Then
            Selecting = True
            chkNewRoster.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkImport.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkDefault.CheckState = System.Windows.Forms.CheckState.Checked
            chkHistorical.CheckState = System.Windows.Forms.CheckState.Unchecked
            txtRosterSource.Text = My.Application.Info.DirectoryPath & "\setup\default.dat"
            Selecting = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same default.dat path as chkDefault.
    ''' </summary>
    Private Sub chkNewRoster_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkNewRoster.CheckedChanged
        If Selecting = False Then
            Selecting = True
            chkDefault.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkImport.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkNewRoster.CheckState = System.Windows.Forms.CheckState.Checked
            chkHistorical.CheckState = System.Windows.Forms.CheckState.Unchecked
            txtRosterSource.Text = My.Application.Info.DirectoryPath & "\setup\default.dat"
            Selecting = False
        End If
    End Sub

    ''' <summary>
    ''' The file dialog opens inside the guarded block, so the group is already switched to
    ''' chkImport before a file is picked.
    ''' </summary>
    Private Sub chkImport_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkImport.CheckedChanged
        Dim lCounter As Integer

        'Variables as defined by the user
        Dim selectedfile As String
        Dim rosterfile As New OpenFileDialog()
        If Selecting = False Then
            Selecting = True
            chkNewRoster.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkDefault.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkImport.CheckState = System.Windows.Forms.CheckState.Checked
            chkHistorical.CheckState = System.Windows.Forms.CheckState.Unchecked
            rosterfile.InitialDirectory = My.Application.Info.DirectoryPath & "\setup\imports"
            rosterfile.Title = "Available Files"
            rosterfile.Filter = "DDS:PB2 Roster Files|*.mdb"
            lCounter = rosterfile.ShowDialog()

            ' If the dialog is cancelled, txtRosterSource keeps its previous path while chkImport
            ' stays checked.
            If lCounter <> 2 Then
                selectedfile = rosterfile.FileName
                txtRosterSource.Text = selectedfile
            End If
            Selecting = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as chkImport_CheckedChanged, but it browses setup\SeasonDisk for .dat files. A
    ''' cancelled dialog also leaves the earlier path in place.
    ''' </summary>
    Private Sub chkHistorical_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHistorical.CheckedChanged
        Dim lCounter As Integer

        'Variables as defined by the user
        Dim selectedfile As String
        Dim seasondiskfile As New OpenFileDialog()


        If Selecting = False Then
            Selecting = True
            chkDefault.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkImport.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkNewRoster.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkHistorical.CheckState = System.Windows.Forms.CheckState.Checked


            seasondiskfile.InitialDirectory = My.Application.Info.DirectoryPath & "\setup\SeasonDisk"
            seasondiskfile.Title = "Available Files"
            seasondiskfile.Filter = "DDS:PB2 Season Disks|*.dat"
            lCounter = seasondiskfile.ShowDialog()

            If lCounter <> 2 Then
                selectedfile = seasondiskfile.FileName
                txtRosterSource.Text = selectedfile
            End If

            Selecting = False
        End If
    End Sub

    ''' <summary>
    ''' chkFullFinance and chkLimitedFinance form a guarded pair that always leaves exactly one of
    ''' them checked.
    ''' </summary>
    Private Sub chkFullFinance_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkFullFinance.CheckedChanged
        If (Selecting = False) Then
            Selecting = True
            chkLimitedFinance.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkFullFinance.CheckState = System.Windows.Forms.CheckState.Checked
            Selecting = False
        End If
    End Sub

    Private Sub chkLimitedFinance_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkLimitedFinance.CheckedChanged
        If (Selecting = False) Then
            Selecting = True
            chkLimitedFinance.CheckState = System.Windows.Forms.CheckState.Checked
            chkFullFinance.CheckState = System.Windows.Forms.CheckState.Unchecked
            Selecting = False
        End If
    End Sub
    ''' <summary>
    ''' Not part of any guarded group. It just enables or disables the third league's fields to
    ''' follow its own state, including when customSet checks it.
    ''' </summary>
    Private Sub chkIgnoreForeign_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkIgnoreForeign.CheckedChanged
        If chkIgnoreForeign.CheckState = Windows.Forms.CheckState.Checked Then
            txtLeagueName3.Enabled = False
            txtSaveName3.Enabled = False
            butBrowse3.Enabled = False

        Else
            txtLeagueName3.Enabled = True
            txtSaveName3.Enabled = True
            butBrowse3.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' chkPreDraft and chkPostDraft form a guarded pair in the same way as the finance boxes.
    ''' </summary>
    Private Sub chkPreDraft_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPreDraft.CheckedChanged
        If (Selecting = False) Then
            Selecting = True
            chkPreDraft.CheckState = System.Windows.Forms.CheckState.Checked
            chkPostDraft.CheckState = System.Windows.Forms.CheckState.Unchecked
            Selecting = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of chkPreDraft_CheckedChanged: this box is checked and chkPreDraft is unchecked.
    ''' </summary>
    Private Sub chkPostDraft_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPostDraft.CheckedChanged
        If (Selecting = False) Then
            Selecting = True
            chkPostDraft.CheckState = System.Windows.Forms.CheckState.Checked
            chkPreDraft.CheckState = System.Windows.Forms.CheckState.Unchecked
            Selecting = False
        End If
    End Sub
End Class
