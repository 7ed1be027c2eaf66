''' <summary>
''' Windows Forms editor for one player in PlayerList. It loads the player's name, college, jersey
''' number, position, photo and 40 rating boxes, and writes them back when Save is clicked.
''' SetupPage must run first: it fills m_Ratings, attaches the rating handlers, records m_CurPlayer
''' and shows the form, and butSave_Click relies on all of these. Boxes 1–20 hold set 1 and boxes
''' 21–40 hold set 2 of the same twenty attributes, in the same order on load and on save. Input
''' handlers keep the jersey number within 1–99 and ratings within 0–100.
''' </summary>
Public Class frmEditorCommish

    ''' <summary>
    ''' Index into PlayerList, set by SetupPage and reused by butSave_Click to write to the same
    ''' player.
    ''' </summary>
    Private m_CurPlayer As Short
    ''' <summary>
    ''' Rating text boxes. The loops and the load and save code use indices 1 through 40.
    ''' </summary>
    Private m_Ratings() As TextBox

    Private Sub butSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butSave.Click

        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")

        With PlayerList.Item(m_CurPlayer)

            Call .SetFirstName(txtFirstName.Text)
            Call .SetLastName(txtLastName.Text)
            Call .SetCollege(txtFrom.Text)
            ' Combo index 0–4 becomes Position 1–5. For example, "SF" at index 2 is stored as 3.
            ' SetupPage subtracts 1 when loading.
            .Position = (cmbPosition.SelectedIndex + 1)
            ' Val reads leading digits and gives 0 for text with none. For example, "23a" becomes
            ' 23.
            .JerseyNum = Val(txtJerseyNum.Text)
            ' The second argument selects rating set 1. Boxes 21–40 below repeat the same
            ' attribute order with set 2.
            Call .SetFGD(m_Ratings(1).Text, 1)
            Call .SetFGI(m_Ratings(2).Text, 1)
            Call .SetFGJ(m_Ratings(3).Text, 1)
            Call .SetFG3(m_Ratings(4).Text, 1)
            Call .SetFT(m_Ratings(5).Text, 1)
            Call .SetPrefDunk(m_Ratings(6).Text, 1)
            Call .SetPrefPost(m_Ratings(7).Text, 1)
            Call .SetPrefDrive(m_Ratings(8).Text, 1)
            Call .SetPrefJumper(m_Ratings(9).Text, 1)
            Call .SetPrefPerim(m_Ratings(10).Text, 1)
            Call .SetScoring(m_Ratings(11).Text, 1)
            Call .SetPassing(m_Ratings(12).Text, 1)
            Call .SetHandling(m_Ratings(13).Text, 1)
            Call .SetOReb(m_Ratings(14).Text, 1)
            Call .SetDReb(m_Ratings(15).Text, 1)
            Call .SetBlock(m_Ratings(16).Text, 1)
            Call .SetSteal(m_Ratings(17).Text, 1)
            Call .SetDefender(m_Ratings(18).Text, 1)
            Call .SetDrawFoul(m_Ratings(19).Text, 1)
            Call .SetBballIQ(m_Ratings(20).Text, 1)
            Call .SetFGD(m_Ratings(21).Text, 2)
            Call .SetFGI(m_Ratings(22).Text, 2)
            Call .SetFGJ(m_Ratings(23).Text, 2)
            Call .SetFG3(m_Ratings(24).Text, 2)
            Call .SetFT(m_Ratings(25).Text, 2)
            Call .SetPrefDunk(m_Ratings(26).Text, 2)
            Call .SetPrefPost(m_Ratings(27).Text, 2)
            Call .SetPrefDrive(m_Ratings(28).Text, 2)
            Call .SetPrefJumper(m_Ratings(29).Text, 2)
            Call .SetPrefPerim(m_Ratings(30).Text, 2)
            Call .SetScoring(m_Ratings(31).Text, 2)
            Call .SetPassing(m_Ratings(32).Text, 2)
            Call .SetHandling(m_Ratings(33).Text, 2)
            Call .SetOReb(m_Ratings(34).Text, 2)
            Call .SetDReb(m_Ratings(35).Text, 2)
            Call .SetBlock(m_Ratings(36).Text, 2)
            Call .SetSteal(m_Ratings(37).Text, 2)
            Call .SetDefender(m_Ratings(38).Text, 2)
            Call .SetDrawFoul(m_Ratings(39).Text, 2)
            Call .SetBballIQ(m_Ratings(40).Text, 2)

        End With

        Call frmRoster.ShowRosterOption()
        Call Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without writing anything, so the player keeps the values held before the form opened.
    ''' </summary>
    Private Sub butCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCancel.Click

        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Call Me.Close()

    End Sub

    ''' <summary>
    ''' Selecting all on click lets a typed value replace the old one instead of being inserted into
    ''' it.
    ''' </summary>
    Private Sub txtFirstName_MouseClick() Handles txtFirstName.MouseClick

        With Me.txtFirstName
            Call .SelectAll()
        End With

    End Sub

    Private Sub txtFrom_MouseClick() Handles txtFrom.MouseClick

        With Me.txtFrom
            Call .SelectAll()
        End With

    End Sub

    Private Sub txtLastName_MouseClick() Handles txtLastName.MouseClick

        With Me.txtLastName
            Call .SelectAll()
        End With

    End Sub

    Private Sub txtJerseyNum_LostFocus() Handles txtJerseyNum.LostFocus

        ' The text is compared as a number and clamped at lost focus. For example, 0 becomes 1 and
        ' 150 becomes 99.
        If Me.txtJerseyNum.Text < 1 Then
            Me.txtJerseyNum.Text = 1
        ElseIf Me.txtJerseyNum.Text > 99 Then
            Me.txtJerseyNum.Text = 99
        End If

    End Sub

    Private Sub txtJerseyNum_MouseClick() Handles txtJerseyNum.MouseClick

        With Me.txtJerseyNum
            Call .SelectAll()
        End With

    End Sub

    ''' <summary>
    ''' Prepares and shows the editor for player iPlayer. It must be called before Save, because it
    ''' fills m_Ratings and sets m_CurPlayer.
    ''' </summary>
    Public Sub SetupPage(ByVal iPlayer As Short)

        Dim nPlayer As clsPlayer
        Dim i As Int16

        ' The rating boxes are gathered by name prefix at run time, so their handlers are attached
        ' in code rather than with Handles.
        m_Ratings = ControlArrayUtils.getControlArray(Me, "txtRating", "")

        ' All 40 boxes share the same two handlers, which find the matching box by name.
        For i = 1 To 40
            ' Add event handlers for controls
            AddHandler m_Ratings(i).GotFocus, AddressOf txtRating_GotFocus
            AddHandler m_Ratings(i).TextChanged, AddressOf txtRating_TextChanged
        Next

        Me.m_CurPlayer = iPlayer

        ' Items are added in the order that Position 1–5 maps to, so SelectedIndex = Position − 1
        ' lines up.
        cmbPosition.Items.Clear()
        cmbPosition.Items.Add("PG")
        cmbPosition.Items.Add("SG")
        cmbPosition.Items.Add("SF")
        cmbPosition.Items.Add("PF")
        cmbPosition.Items.Add("C")

        nPlayer = PlayerList.Item(m_CurPlayer)

        Me.txtFirstName.Text = nPlayer.GetFirstName
        Me.txtLastName.Text = nPlayer.GetLastName
        Me.txtJerseyNum.Text = nPlayer.JerseyNum
        Me.txtFrom.Text = nPlayer.GetCollege
        Me.cmbPosition.SelectedIndex = nPlayer.Position - 1

        ' The current image is kept so it can be disposed after the PictureBox is given its
        ' replacement.
        Dim oldPhoto As Image = Me.imgPhoto.Image
        If fileExists(League.GetPhotoPath & nPlayer.GetPhoto) Then
            ' The image is copied into a new Bitmap and the loaded one is disposed. This releases
            ' the file that Image.FromFile keeps open.
            Using srcPhoto As Image = Image.FromFile(League.GetPhotoPath & nPlayer.GetPhoto)
                Me.imgPhoto.Image = New Bitmap(srcPhoto)
            End Using
        Else
            Me.imgPhoto.Image = Nothing
        End If
        ' Disposing only after reassignment means the PictureBox never shows a disposed image.
        If oldPhoto IsNot Nothing Then oldPhoto.Dispose()

        ' The order of boxes here must match butSave_Click exactly, or attributes would be saved
        ' to the wrong fields.
        m_Ratings(1).Text = nPlayer.GetFGD(1)
        m_Ratings(2).Text = nPlayer.GetFGI(1)
        m_Ratings(3).Text = nPlayer.GetFGJ(1)
        m_Ratings(4).Text = nPlayer.GetFG3(1)
        m_Ratings(5).Text = nPlayer.GetFT(1)
        m_Ratings(6).Text = nPlayer.GetPrefDunk(1)
        m_Ratings(7).Text = nPlayer.GetPrefPost(1)
        m_Ratings(8).Text = nPlayer.GetPrefDrive(1)
        m_Ratings(9).Text = nPlayer.GetPrefJumper(1)
        m_Ratings(10).Text = nPlayer.GetPrefPerim(1)
        m_Ratings(11).Text = nPlayer.GetScoring(1)
        m_Ratings(12).Text = nPlayer.GetPassing(1)
        m_Ratings(13).Text = nPlayer.GetHandling(1)
        m_Ratings(14).Text = nPlayer.GetOReb(1)
        m_Ratings(15).Text = nPlayer.GetDReb(1)
        m_Ratings(16).Text = nPlayer.GetBlock(1)
        m_Ratings(17).Text = nPlayer.GetSteal(1)
        m_Ratings(18).Text = nPlayer.GetDefender(1)
        m_Ratings(19).Text = nPlayer.GetDrawFoul(1)
        m_Ratings(20).Text = nPlayer.GetBballIQ(1)
        m_Ratings(21).Text = nPlayer.GetFGD(2)
        m_Ratings(22).Text = nPlayer.GetFGI(2)
        m_Ratings(23).Text = nPlayer.GetFGJ(2)
        m_Ratings(24).Text = nPlayer.GetFG3(2)
        m_Ratings(25).Text = nPlayer.GetFT(2)
        m_Ratings(26).Text = nPlayer.GetPrefDunk(2)
        m_Ratings(27).Text = nPlayer.GetPrefPost(2)
        m_Ratings(28).Text = nPlayer.GetPrefDrive(2)
        m_Ratings(29).Text = nPlayer.GetPrefJumper(2)
        m_Ratings(30).Text = nPlayer.GetPrefPerim(2)
        m_Ratings(31).Text = nPlayer.GetScoring(2)
        m_Ratings(32).Text = nPlayer.GetPassing(2)
        m_Ratings(33).Text = nPlayer.GetHandling(2)
        m_Ratings(34).Text = nPlayer.GetOReb(2)
        m_Ratings(35).Text = nPlayer.GetDReb(2)
        m_Ratings(36).Text = nPlayer.GetBlock(2)
        m_Ratings(37).Text = nPlayer.GetSteal(2)
        m_Ratings(38).Text = nPlayer.GetDefender(2)
        m_Ratings(39).Text = nPlayer.GetDrawFoul(2)
        m_Ratings(40).Text = nPlayer.GetBballIQ(2)

        nPlayer = Nothing

        ' The form becomes visible only after every field has been filled.
        Me.Visible = True

    End Sub

    Private Sub frmEditorContact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Selects all text in the focused rating box. Box names must be unique for the match to find
    ''' it.
    ''' </summary>
    Private Sub txtRating_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        ' txtRating.GotFocus
        Dim i As Int16

        For i = 1 To 40
            If (m_Ratings(i).Name = sender.name) Then m_Ratings(i).SelectAll()
        Next

    End Sub

    Private Sub txtRating_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim i As Int16

        For i = 1 To 40
            If (m_Ratings(i).Name = sender.name) Then
                ' Non-numeric text, such as "" or "-", is left as typed. Clamping writes to Text,
                ' which raises this handler again. That second pass finds the value in range and
                ' stops. For example, 150 becomes 100 and −5 becomes 0.
                If IsNumeric(m_Ratings(i).Text) Then
                    If (m_Ratings(i).Text < 0) Then
                        m_Ratings(i).Text = 0
                    ElseIf (m_Ratings(i).Text > 100) Then
                        m_Ratings(i).Text = 100
                    End If
                End If
            End If
        Next

    End Sub


End Class
