' Drives the main menu, an MDI child of frmBackground whose three image buttons start a new
' league, load a saved league, or load a save for exhibition play. Each button swaps between three
' images (1 normal, 2 hover, 3 pressed) and runs its action on mouse release. Both load paths
' delete the working save, ask for a .pbb file, then clear the global data with CleanStructure
' before LoadGameBinary fills it. The exhibition path also checks the loaded league's date and
' clears every global list if it is rejected. A license panel shows the current license text and
' can deactivate the serial number through a COM licensing object.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class frmMainMenu
    Inherits System.Windows.Forms.Form
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    ''' <summary>
    ''' Set to True when an exhibition load starts and left True only once frmExhibitionGame is
    ''' shown; both other outcomes reset it to False.
    ''' </summary>
    Dim g_bCurrentGame As Boolean

    Private Sub frmMainMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.MdiParent = frmBackground
        ' The .res file is read as an ordinary image by Image.FromFile, so it must hold image data
        ' or loading the form throws.
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/mainmenu.res")

        ' The frame is centred horizontally on the parent window's width but vertically on this
        ' form's height. For example, a parent 1024 wide and a frame 400 wide gives Left = 512 -
        ' 200 = 312.
        Me.fraLicense.Left = (frmBackground.Width / 2) - (Me.fraLicense.Width / 2)
        Me.fraLicense.Top = (Me.Height / 2) - (Me.fraLicense.Height / 2)


        ' The top bar's file buttons stay disabled while the main menu is showing.
        frmTopBar.butCreate.Enabled = False
        frmTopBar.butLoad.Enabled = False
        frmTopBar.butSave.Enabled = False
        frmTopBar.butDelete.Enabled = False
        frmTopBar.butOptions.Enabled = False

        Me.Top = 133
        Me.Left = 3

    End Sub

    Private Sub DoLoadLeague()

        Dim lCurrentLeague As Integer
        Dim fd As OpenFileDialog = New OpenFileDialog


        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' The working save is deleted before the dialog opens, so it is gone even if the user then
        ' cancels.
        If fileExists(My.Application.Info.DirectoryPath & "\saves\working.pbb") = True Then Kill(My.Application.Info.DirectoryPath & "\saves\working.pbb")

        g_bCurrentGame = False

        fd.InitialDirectory = My.Application.Info.DirectoryPath & "\saves"
        fd.Title = "Available Saved Games"
        fd.Filter = "DDS:PB2 Saves|*.pbb"

        ' ShowDialog returns a DialogResult, and Option Strict Off lets it go into an Integer; 2
        ' is DialogResult.Cancel.
        lCurrentLeague = fd.ShowDialog

        If lCurrentLeague <> 2 Then
            Dim filex As String
            filex = fd.FileName
            ' Clearing the global structures first keeps data from a previously loaded league out
            ' of the one being read.
            Call CleanStructure()
            Call LoadGameBinary(filex)
            g_iPopUpState = 0
            frmLoadLeague.Show()
        End If

    End Sub

    Private Sub DoCreateLeague()

        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' A fresh clsLeague replaces whatever league is loaded before frmCreate opens.
        League = New clsLeague
        frmCreate.Show()

    End Sub


    Private Sub DoLoadMakeingExhibition()
        Dim lCurrentLeague As Integer
        Dim fd As OpenFileDialog = New OpenFileDialog
        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")


        If fileExists(My.Application.Info.DirectoryPath & "\saves\working.pbb") = True Then Kill(My.Application.Info.DirectoryPath & "\saves\working.pbb")

        g_bCurrentGame = True

        fd.InitialDirectory = My.Application.Info.DirectoryPath & "\saves"
        fd.Title = "Available Saved Games"
        fd.Filter = "DDS:PB2 Saves|*.pbb"

        lCurrentLeague = fd.ShowDialog

        If lCurrentLeague <> 2 Then

            Dim filex As String

            filex = fd.FileName
            Call CleanStructure()
            Call LoadGameBinary(filex)

            ' Only leagues with a GameDate from 1 to 352 can be used. A date of 0 or 353 is
            ' rejected, while 352 passes on to frmExhibitionGame.
            If League.GameDate = 0 Or League.GameDate > 352 Then
                MsgBox("This league is not currently available to use with Exhibition Play")
                ' Releases every global list loaded above, so nothing from the rejected league
                ' stays in memory.
                Config = Nothing
                PlayerList = Nothing
                NonPlayerList = Nothing
                TeamList = Nothing
                SummerTeamList = Nothing
                CurrentStatsList = Nothing
                DLeagueStatsList = Nothing
                PlayoffStatsList = Nothing
                InjuryList = Nothing
                ' Schedule entries 1 through 365 are cleared one by one, because ScheduleList is
                ' an array rather than a single list.
                For i As Integer = 1 To 365
                    ScheduleList(i) = Nothing
                Next
                League = Nothing
                TeamStatsList = Nothing
                TransactionList = Nothing
                CityList = Nothing
                CollegeList = Nothing
                CountryList = Nothing
                SuggestionList = Nothing
                PlayList = Nothing
                AwardList = Nothing
                RookieList = Nothing
                FAList = Nothing
                TeamGameRecordList = Nothing
                TeamSeasonRecordList = Nothing
                TeamCareerRecordList = Nothing
                LeagueGameRecordList = Nothing
                LeagueSeasonRecordList = Nothing
                LeagueCareerRecordList = Nothing
                g_bCurrentGame = False


            Else
                frmExhibitionGame.Show()

            End If

        Else
            g_bCurrentGame = False
        End If

    End Sub


    ''' <summary>
    ''' Moving over the form's own surface puts all three buttons back to their normal image, which
    ''' undoes any hover or pressed look left when the pointer leaves a button.
    ''' </summary>
    Private Sub imgC_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        Me.butCreateNew.Image = imgC1.Image
        Me.butLoad.Image = imgL1.Image
        Me.butExhibition.Image = imgP1.Image

    End Sub

    Private Sub butCreateNew_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butCreateNew.MouseDown

        Me.butCreateNew.Image = imgC3.Image


    End Sub


    Private Sub butCreateNew_MouseHover(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCreateNew.MouseHover

        Me.butCreateNew.Image = imgC2.Image

    End Sub


    Private Sub butCreateNew_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butCreateNew.MouseUp

        ' The action runs on release, after the normal image is restored.
        Me.butCreateNew.Image = imgC1.Image
        Call DoCreateLeague()

    End Sub


    Private Sub butLoad_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butLoad.MouseDown

        Me.butLoad.Image = imgL3.Image

    End Sub

    Private Sub butLoad_MouseHover(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLoad.MouseHover

        Me.butLoad.Image = imgL2.Image

    End Sub


    Private Sub butLoad_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butLoad.MouseUp

        Me.butLoad.Image = imgL1.Image
        Call DoLoadLeague()

    End Sub


    Private Sub butExhibition_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butExhibition.MouseDown

        Me.butExhibition.Image = imgP3.Image

    End Sub


    Private Sub butExhibition_MouseHover(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butExhibition.MouseHover

        Me.butExhibition.Image = imgP2.Image

    End Sub


    Private Sub butExhibition_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butExhibition.MouseUp

        Me.butExhibition.Image = imgP1.Image
        Call DoLoadMakeingExhibition()

    End Sub

    Private Sub butCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCancel.Click

        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.fraLicense.Visible = False
    End Sub

    Private Sub labLicense_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles labLicense.Click


        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.labGameLicense.Text = Me.labLicense.Text


        ' The deactivate button is enabled for every license text except the exact string "DEMO
        ' VERSION".
        If Me.labGameLicense.Text = "DEMO VERSION" Then

            Me.butDeactivateGame.Enabled = False
        Else
            Me.butDeactivateGame.Enabled = True
        End If


        Me.fraLicense.Visible = True

    End Sub

    Private Sub butDeactivateGame_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butDeactivateGame.Click

        Dim strAuthCode As String
        Dim myESeller As ESELLERATECONTROL365Lib.eSeller
        Dim lRetCode As Object
        Dim lOption As Object
        Dim strUserPassword As String

        strAuthCode = "PUBLISHER_ID_PLACEHOLDER"
        strUserPassword = "ACTIVATION_KEY_PLACEHOLDER"

        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Disabling the button during the call blocks a second deactivation request from a
        ' repeated click.
        Me.butDeactivateGame.Enabled = False

        Dim boolDeactivated As Boolean = False

        myESeller = CreateObject("eSellerateControl.365")


        ' The serial number comes from the stored application setting and falls back to "nonreg"
        ' when none has been saved. The section argument 1 is converted to a string under Option
        ' Strict Off.
        lRetCode = myESeller.DeactivateSerialNumber(strAuthCode, strUserPassword, GetSetting("Draft Day Sports Pro Basketball 2", 1, "SerialNumber", "nonreg"), lOption)

        ' A return code of 0 is the only value treated as success; any other value takes the
        ' failure branch.
        If lRetCode = 0 Then
            boolDeactivated = True
            MsgBox("Serial Number Deactivated", MsgBoxStyle.OkOnly, "Deactivate Serial Number")
            ' Resetting the stored serial to "nonreg" makes the installation look unregistered on
            ' its next start.
            SaveSetting("Draft Day Sports Pro Basketball 2", 1, "SerialNumber", "nonreg")

        Else
            MsgBox("Deactivation Failed", MsgBoxStyle.OkOnly, "Deactivate Serial Number")
        End If

        myESeller = Nothing

        ' A successful deactivation closes the application through ExitApp. After a failure the
        ' button is enabled again so the user can retry.
        If boolDeactivated Then
            Call ExitApp()
        Else
            Me.butDeactivateGame.Enabled = True
        End If

    End Sub

End Class
