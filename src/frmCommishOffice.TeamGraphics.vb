' Event handlers that let the user choose a secondary colour and the graphics files (logo, court,
' and home, away and alternate jerseys) for two team slots, numbered 1 and 2. Each colour label
' opens a colour dialog seeded from its text box, which holds the colour as an OLE integer, and
' writes the result back to both the label and the text box. Each graphics button beeps and opens
' a file dialog in the matching folder under the application directory. On acceptance it stores
' only the bare file name in a text box and loads that file into the matching picture control,
' disposing the image it replaces.
Imports TORMETIX.modAudio

Partial Public Class frmCommishOffice
    Inherits System.Windows.Forms.Form

#Region "Objects"

#Region "Regions"

#End Region

#Region "Events"

    ''' <summary>
    ''' Slot 1 secondary colour: the label's background shows the colour and txtSecondColor1 holds
    ''' it as text, and this handler keeps the two in step.
    ''' </summary>
    Private Sub labSecondColor1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles labSecondColor1.Click

        ' The text box holds an OLE colour, packed as 0x00BBGGRR, so pure red is 255 and pure blue
        ' is 16711680. The text is converted to an Integer implicitly before FromOle reads it.
        ColorDialog1.Color = ColorTranslator.FromOle(txtSecondColor1.Text)
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            labSecondColor1.BackColor = ColorDialog1.Color
            ' ToOle turns the picked colour back into the same integer form, so the next click
            ' opens the dialog on this colour again.
            txtSecondColor1.Text = ColorTranslator.ToOle(ColorDialog1.Color)
        End If

    End Sub

    ''' <summary>
    ''' Slot 2 counterpart of labSecondColor1_Click, using labSecondColor2 and txtSecondColor2.
    ''' </summary>
    Private Sub labSecondColor2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles labSecondColor2.Click
        ColorDialog1.Color = ColorTranslator.FromOle(txtSecondColor2.Text)
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            labSecondColor2.BackColor = ColorDialog1.Color
            txtSecondColor2.Text = ColorTranslator.ToOle(ColorDialog1.Color)
        End If
    End Sub

    ''' <summary>
    ''' Logo picker for slot 1. The logo, court and jersey handlers below follow this pattern and
    ''' differ only in folder and controls.
    ''' </summary>
    Private Sub butSelectLogo1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butSelectLogo1.Click

        Dim intDialogResult As Integer

        Dim FileDialog As New OpenFileDialog

        ' The beep plays before the dialog opens, so it is heard even when the user cancels.
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' InitialDirectory is only the folder the dialog starts in, so the user can still browse
        ' elsewhere.
        FileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\logos\"
        FileDialog.Title = "Available Files"
        ' ShowDialog returns a DialogResult, which is stored here as an Integer and then compared
        ' against DialogResult.Cancel.
        intDialogResult = FileDialog.ShowDialog

        ' OpenFileDialog returns OK or Cancel, so any result but Cancel means a file was chosen.
        ' As in the expansion defaults, the name and the image are set only when the file is in
        ' graphics\logos; a file chosen elsewhere with no namesake there leaves both as they were.
        If Not intDialogResult = DialogResult.Cancel AndAlso fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/" & FileDialog.SafeFileName) Then
            ' Only the bare file name (SafeFileName) is kept, so the image path is rebuilt from
            ' this text box plus the folder. For example, "bulls.png" becomes DirectoryPath &
            ' "/graphics/logos/bulls.png".
            txtLogo1.Text = FileDialog.SafeFileName
            ' The old image is captured before the swap. Image.FromFile keeps its file open until
            ' disposed, so the old image is released only after the picture holds the new one and
            ' never shows a disposed image.
            Dim imgOld As Image = imgTeamLogo1.Image
            ' If the file cannot be read as an image, FromFile raises an exception at this point.
            ' By then the text box already holds the new name, while the picture still shows the
            ' old image.
            imgTeamLogo1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/" & txtLogo1.Text)
            If imgOld IsNot Nothing Then imgOld.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Slot 2 counterpart of butSelectLogo1_Click, writing txtLogo2 and imgTeamLogo2 from
    ''' graphics\logos.
    ''' </summary>
    Private Sub butSelectLogo2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butSelectLogo2.Click

        Dim intDialogResult As Integer

        Dim FileDialog As New OpenFileDialog

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        FileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\logos\"
        FileDialog.Title = "Available Files"
        intDialogResult = FileDialog.ShowDialog

        If Not intDialogResult = DialogResult.Cancel AndAlso fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/" & FileDialog.SafeFileName) Then
            txtLogo2.Text = FileDialog.SafeFileName
            Dim imgOld As Image = imgTeamLogo2.Image
            imgTeamLogo2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/" & txtLogo2.Text)
            If imgOld IsNot Nothing Then imgOld.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Court picker for slot 1. It works like the logo picker but browses and loads from
    ''' graphics\courts into txtCourt1 and imgCourt1.
    ''' </summary>
    Private Sub butCourt1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCourt1.Click

        Dim intDialogResult As Integer

        Dim FileDialog As New OpenFileDialog

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        FileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\courts\"
        FileDialog.Title = "Available Files"
        intDialogResult = FileDialog.ShowDialog

        If Not intDialogResult = DialogResult.Cancel AndAlso fileExists(My.Application.Info.DirectoryPath & "/graphics/courts/" & FileDialog.SafeFileName) Then
            txtCourt1.Text = FileDialog.SafeFileName
            Dim imgOld As Image = imgCourt1.Image
            ' Disposing imgOld after this assignment also releases the previous court file, so it
            ' can be replaced on disk while the form is open.
            imgCourt1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/courts/" & txtCourt1.Text)
            If imgOld IsNot Nothing Then imgOld.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Slot 2 court picker, filling txtCourt2 and imgCourt2 from graphics\courts.
    ''' </summary>
    Private Sub butCourt2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCourt2.Click

        Dim intDialogResult As Integer

        Dim FileDialog As New OpenFileDialog

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        FileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\courts\"
        FileDialog.Title = "Available Files"
        intDialogResult = FileDialog.ShowDialog

        If Not intDialogResult = DialogResult.Cancel AndAlso fileExists(My.Application.Info.DirectoryPath & "/graphics/courts/" & FileDialog.SafeFileName) Then
            txtCourt2.Text = FileDialog.SafeFileName
            Dim imgOld As Image = imgCourt2.Image
            imgCourt2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/courts/" & txtCourt2.Text)
            If imgOld IsNot Nothing Then imgOld.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Home jersey picker for slot 1. All six jersey handlers share the graphics\jerseys folder, so
    ''' one file can be picked for home, away and alternate.
    ''' </summary>
    Private Sub butHomeJersey1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butHomeJersey1.Click

        Dim intDialogResult As Integer

        Dim FileDialog As New OpenFileDialog

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        FileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\jerseys\"
        FileDialog.Title = "Available Files"
        intDialogResult = FileDialog.ShowDialog

        If Not intDialogResult = DialogResult.Cancel AndAlso fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/" & FileDialog.SafeFileName) Then
            txtHomeJersey1.Text = FileDialog.SafeFileName
            Dim imgOld As Image = imgHomeJersey1.Image
            ' The same jersey file may be loaded into several pictures at once, and each
            ' Image.FromFile call creates its own Image object.
            imgHomeJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/" & txtHomeJersey1.Text)
            If imgOld IsNot Nothing Then imgOld.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Slot 2 home jersey picker, filling txtHomeJersey2 and imgHomeJersey2.
    ''' </summary>
    Private Sub butHomeJersey2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butHomeJersey2.Click

        Dim intDialogResult As Integer

        Dim FileDialog As New OpenFileDialog

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        FileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\jerseys\"
        FileDialog.Title = "Available Files"
        intDialogResult = FileDialog.ShowDialog

        If Not intDialogResult = DialogResult.Cancel AndAlso fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/" & FileDialog.SafeFileName) Then
            txtHomeJersey2.Text = FileDialog.SafeFileName
            Dim imgOld As Image = imgHomeJersey2.Image
            imgHomeJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/" & txtHomeJersey2.Text)
            If imgOld IsNot Nothing Then imgOld.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Slot 1 away jersey picker, filling txtAwayJersey1 and imgAwayJersey1 from graphics\jerseys.
    ''' </summary>
    Private Sub butAwayJersey1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAwayJersey1.Click

        Dim intDialogResult As Integer

        Dim FileDialog As New OpenFileDialog

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        FileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\jerseys\"
        FileDialog.Title = "Available Files"
        intDialogResult = FileDialog.ShowDialog

        If Not intDialogResult = DialogResult.Cancel AndAlso fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/" & FileDialog.SafeFileName) Then
            txtAwayJersey1.Text = FileDialog.SafeFileName
            Dim imgOld As Image = imgAwayJersey1.Image
            imgAwayJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/" & txtAwayJersey1.Text)
            If imgOld IsNot Nothing Then imgOld.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Slot 2 away jersey picker, filling txtAwayJersey2 and imgAwayJersey2.
    ''' </summary>
    Private Sub butAwayJersey2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAwayJersey2.Click

        Dim intDialogResult As Integer

        Dim FileDialog As New OpenFileDialog

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        FileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\jerseys\"
        FileDialog.Title = "Available Files"
        intDialogResult = FileDialog.ShowDialog

        If Not intDialogResult = DialogResult.Cancel AndAlso fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/" & FileDialog.SafeFileName) Then
            txtAwayJersey2.Text = FileDialog.SafeFileName
            Dim imgOld As Image = imgAwayJersey2.Image
            imgAwayJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/" & txtAwayJersey2.Text)
            If imgOld IsNot Nothing Then imgOld.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Slot 1 alternate jersey picker, filling txtAltJersey1 and imgAltJersey1 from
    ''' graphics\jerseys.
    ''' </summary>
    Private Sub butAltJersey1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAltJersey1.Click

        Dim intDialogResult As Integer

        Dim FileDialog As New OpenFileDialog

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        FileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\jerseys\"
        FileDialog.Title = "Available Files"
        intDialogResult = FileDialog.ShowDialog

        If Not intDialogResult = DialogResult.Cancel AndAlso fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/" & FileDialog.SafeFileName) Then
            txtAltJersey1.Text = FileDialog.SafeFileName
            Dim imgOld As Image = imgAltJersey1.Image
            imgAltJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/" & txtAltJersey1.Text)
            If imgOld IsNot Nothing Then imgOld.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Slot 2 alternate jersey picker, filling txtAltJersey2 and imgAltJersey2.
    ''' </summary>
    Private Sub butAltJersey2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAltJersey2.Click

        Dim intDialogResult As Integer

        Dim FileDialog As New OpenFileDialog

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        FileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\jerseys\"
        FileDialog.Title = "Available Files"
        intDialogResult = FileDialog.ShowDialog

        If Not intDialogResult = DialogResult.Cancel AndAlso fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/" & FileDialog.SafeFileName) Then
            txtAltJersey2.Text = FileDialog.SafeFileName
            Dim imgOld As Image = imgAltJersey2.Image
            ' As in each handler above, the path is built from the text box set just before, so
            ' the name shown and the image loaded always refer to the same file.
            imgAltJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/" & txtAltJersey2.Text)
            If imgOld IsNot Nothing Then imgOld.Dispose()
        End If

    End Sub

#End Region

#End Region

End Class
