' Shows the splash screen, waits for a short count of timer ticks, then checks the serial number
' stored in the registry through the eSellerate control. The `start` counter is shared by the
' click handler and the timer, and the license check runs once it reaches 9. A serial that
' validates and activates with result 0 shows the top bar and main menu and hides the splash.
' Otherwise the license frame appears, where the user can enter a serial, open the store, or start
' the demo.
Option Strict Off
Option Explicit On

Imports ESELLERATECONTROL365Lib

Partial Public Class frmSplash
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Tick counter toward the license check. Form_Load resets it to 0 and each Timer1 tick adds
	''' one.
	''' </summary>
	Dim start As Integer

    ''' <summary>
    ''' PublisherId and ActivationId go to every ValidateActivation, DateActivation and
    ''' ActivateSerialNumber call, and ValidationKey goes to ValidateSerialNumber, so both license
    ''' paths use the same identity.
    ''' </summary>
    Private Const PublisherId As String = "YOUR_PUBLISHER_ID"
    Private Const ActivationId As String = "YOUR_ACTIVATION_ID"
    Private Const ValidationKey As String = "YOUR_VALIDATION_KEY"

	
	''' <summary>
	''' A click skips the wait: with start at 8, the next tick makes it 9 and runs CheckLicense.
	''' </summary>
	Private Sub Form_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Click
		start = 8
	End Sub
	
	Private Sub Form_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Me.MdiParent = TORMETIX.frmBackground
		Me.Left = 3
		Me.Top = 26
		
		
        ' Image.FromFile throws if this file is missing under the application directory, so the
        ' form would not finish loading.
        Me.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/splash.res")
		
		start = 0
		Me.Visible = True
		
        ' The frame is centred across the background form's width but down this form's height. For
        ' example, a background width of 800 and a frame width of 200 give Left = 300.
        fraLicense.Left = CInt(TORMETIX.frmBackground.Width / 2 - fraLicense.Width / 2)
        fraLicense.Top = CInt(Me.Height / 2 - fraLicense.Height / 2)
        Timer1.Enabled = True
	End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		start = start + 1
		' Disabling the timer before CheckLicense stops further ticks from starting another check
		' while its message boxes are open.
		If start >= 9 Then
			Timer1.Enabled = False
            CheckLicense()
		End If
	End Sub

    ''' <summary>
    ''' Runs once from the timer and uses the serial saved by butLicense_Click. On result 0 it opens
    ''' the main menu, and on any other outcome it shows the license frame.
    ''' </summary>
    Private Sub CheckLicense()
        Dim result As Short
        Dim noErrorFlag As Boolean
        Dim errVal As Date
        Dim regKey As Boolean
        Dim regSerialNumber As Object
        Dim serialResult As Object
        Dim MyeSellerate As eSeller

        regKey = False
        noErrorFlag = False


        'Instanciate control
        MyeSellerate = CreateObject("eSellerateControl.365")

        'Retrieve serial number that was stored in registry from the product
        regSerialNumber = GetSetting("Draft Day Sports Pro Basketball 2", "1", "SerialNumber", "nonreg")

        'Validate user input serial number against the product
        If Mid(regSerialNumber, 1, 2) = "WS" Then
            'Code for licensing web serial number
            'do nothing here, as webstore serials are not licensing at this point
        Else
            ' Any stored value without the WS prefix is treated as unregistered, including the
            ' default "nonreg" returned when no setting exists. A first run therefore also shows
            ' this message before the license frame.
            regSerialNumber = "nonreg"
            MsgBox("This is not a valid serial number for Draft Day Sports: Pro Basketball 2", MsgBoxStyle.Exclamation, "Error")
        End If

        If regSerialNumber = "nonreg" Then
            serialResult = 0
        Else
            serialResult = MyeSellerate.ValidateSerialNumber(regSerialNumber, "", "", ValidationKey)
        End If
        ' Only a positive validation result goes on to activation. Zero from the unregistered path
        ' skips straight to the license frame.
        If serialResult > 0 Then
            'validate activation key
            result = MyeSellerate.ValidateActivation(PublisherId, ActivationId, regSerialNumber)
            If result <> 0 Then
                'check activation date for trial period expiry
                errVal = DateTime.FromOADate(MyeSellerate.DateActivation(PublisherId, ActivationId, regSerialNumber))
                ' OLE Automation dates count days, so adding 30 moves the activation date forward
                ' thirty days. An activation on day 100 is compared with the control's date
                ' against day 130.
                If DateTime.FromOADate(errVal.ToOADate + 30) < DateTime.FromOADate(MyeSellerate.Today()) Then
                    noErrorFlag = False
                End If
            End If

            ' noErrorFlag is False on every path here, so this call runs whenever the serial
            ' validated, and its result replaces the one from ValidateActivation.
            If result <> 0 Or noErrorFlag = False Then
                result = MyeSellerate.ActivateSerialNumber(PublisherId, ActivationId, regSerialNumber, 1)
            End If

            ' Each listed negative code shows its message and leaves regKey False. Any other
            ' nonzero value falls through silently, and both cases end at the license frame.
            ' serialResult here only receives the MsgBox return.
            Select Case result
                Case -25000
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Please contact the makers of Draft Day Sports: Pro Basketball 2 for further information." & vbCrLf & vbCrLf & "(Error = -25000)", MsgBoxStyle.Exclamation, "Error")

                Case -25001
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Our server may not have finished processing your order yet. Please recheck your serial number and try again in a few minutes." & vbCrLf & vbCrLf & "(Error = -25001)", MsgBoxStyle.Exclamation, "Error")

                Case -25002
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Please contact the makers of Draft Day Sports: Pro Basketball 2 for further information." & vbCrLf & vbCrLf & "(Error = -25002)", MsgBoxStyle.Exclamation, "Error")

                Case -25003
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Please contact the makers of Draft Day Sports: Pro Basketball 2 for further information." & vbCrLf & vbCrLf & "(Error = -25003)", MsgBoxStyle.Exclamation, "Error")

                Case -25004
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Please contact the makers of Draft Day Sports: Pro Basketball 2 for further information." & vbCrLf & vbCrLf & "(Error = -25004)", MsgBoxStyle.Exclamation, "Error")

                Case -25005
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Draft Day Sports: Pro Basketball 2 has already been registered on another computer. Please contact the makers of Draft Day Sports: Pro Basketball 2 for further information." & vbCrLf & vbCrLf & "(Error = -25005)", MsgBoxStyle.Exclamation, "Error")

                Case -25009
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Draft Day Sports: Pro Basketball 2 has already been registered on another computer. Please contact the makers of Draft Day Sports: Pro Basketball 2 for further information." & vbCrLf & vbCrLf & "(Error = -25009)", MsgBoxStyle.Exclamation, "Error")

                Case 0
                    regKey = True
            End Select
        End If

        ' Drops the control reference before any form is shown.
        MyeSellerate = Nothing

        ' The splash is hidden rather than closed, and the main menu's label shows the stored
        ' serial.
        If regKey Then
            frmMainMenu.labLicense.Text = regSerialNumber

            frmTopBar.Show()

            frmMainMenu.Show()

            Me.Visible = False
        Else
            'License the game
            fraLicense.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the store page through the shell's default handler. Show command 1 opens the window
    ''' normally.
    ''' </summary>
    Private Sub butStore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStore.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ShellExecute(0, vbNullString, "http://store.eSellerate.net/s.aspx?s=STORE_ID", vbNullString, vbNullString, 1)
    End Sub

    Private Sub butLicense_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLicense.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Keeps the button disabled while the control calls and message boxes run, so the check
        ' can't start twice. It is enabled again only on failure.
        butLicense.Enabled = False

        Dim result As Short
        Dim regKey As Boolean
        Dim errVal As Date
        Dim noErrorFlag As Boolean
        Dim serialNumber As Object
        Dim serialResult As Object
        Dim stdSerialNumber As Object
        Dim MyeSellerate As eSeller

        noErrorFlag = False
        regKey = False

        'Instanciate control
        MyeSellerate = CreateObject("eSellerateControl.365")

        serialNumber = txtSerialNumber.Text
        ' The control's standardized form of the typed text is what gets checked for the WS
        ' prefix, validated and later saved.
        stdSerialNumber = MyeSellerate.StandardizeSerialNumber(serialNumber)

        'Validate user input serial number against the product
        If Mid(stdSerialNumber, 1, 2) = "WS" Then
            serialResult = MyeSellerate.ValidateSerialNumber(stdSerialNumber, "", "", ValidationKey)
        Else
            ' -1 fails the positive test below, so a serial without the prefix shows this message
            ' and then "Invalid Serial Number Entered".
            serialResult = -1
            MsgBox("This is not a valid serial number for Draft Day Sports: Pro Basketball 2", MsgBoxStyle.Exclamation, "Error")
        End If

        If serialResult > 0 Then
            'validate activation key
            result = MyeSellerate.ValidateActivation(PublisherId, ActivationId, stdSerialNumber)
            If result <> 0 Then
                'check activation date for trial period expiry
                errVal = DateTime.FromOADate(MyeSellerate.DateActivation(PublisherId, ActivationId, stdSerialNumber))
                If DateTime.FromOADate(errVal.ToOADate + 30) < DateTime.FromOADate(MyeSellerate.Today()) Then
                    noErrorFlag = False
                End If
            Else
                ' When ValidateActivation returns 0, the serial is activated again only while
                ' today is still within thirty days of its activation date.
                errVal = DateTime.FromOADate(MyeSellerate.DateActivation(PublisherId, ActivationId, stdSerialNumber))
                If DateTime.FromOADate(errVal.ToOADate + 30) > DateTime.FromOADate(MyeSellerate.Today()) Then
                    result = MyeSellerate.ActivateSerialNumber(PublisherId, ActivationId, stdSerialNumber, 1)
                End If
            End If

            ' As in CheckLicense, noErrorFlag is still False, so ActivateSerialNumber runs again
            ' and its result decides the outcome below.
            If result <> 0 Or noErrorFlag = False Then
                result = MyeSellerate.ActivateSerialNumber(PublisherId, ActivationId, stdSerialNumber, 1)
            End If

            Select Case result
                Case -25000
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Please contact the makers of Draft Day Sports: Pro Basketball 2 for further information." & vbCrLf & vbCrLf & "(Error = -25000)", MsgBoxStyle.Exclamation, "Error")

                Case -25001
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Our server may not have finished processing your order yet. Please recheck your serial number and try again in a few minutes." & vbCrLf & vbCrLf & "(Error = -25001)", MsgBoxStyle.Exclamation, "Error")

                Case -25002
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Please contact the makers of Draft Day Sports: Pro Basketball 2 for further information." & vbCrLf & vbCrLf & "(Error = -25002)", MsgBoxStyle.Exclamation, "Error")

                Case -25003
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Please contact the makers of Draft Day Sports: Pro Basketball 2 for further information." & vbCrLf & vbCrLf & "(Error = -25003)", MsgBoxStyle.Exclamation, "Error")

                Case -25004
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Please contact the makers of Draft Day Sports: Pro Basketball 2 for further information." & vbCrLf & vbCrLf & "(Error = -25004)", MsgBoxStyle.Exclamation, "Error")

                Case -25005
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Draft Day Sports: Pro Basketball 2 has already been registered on another computer. Please contact the makers of Draft Day Sports: Pro Basketball 2 for further information." & vbCrLf & vbCrLf & "(Error = -25005)", MsgBoxStyle.Exclamation, "Error")

                Case -25009
                    serialResult = MsgBox("Product activation for Draft Day Sports: Pro Basketball 2 failed. Draft Day Sports: Pro Basketball 2 has already been registered on another computer. Please contact the makers of Draft Day Sports: Pro Basketball 2 for further information." & vbCrLf & vbCrLf & "(Error = -25009)", MsgBoxStyle.Exclamation, "Error")

                Case 0
                    regKey = True
                    ' The application, section and key names match the GetSetting call in
                    ' CheckLicense, so the next launch finds this serial without asking again.
                    SaveSetting("Draft Day Sports Pro Basketball 2", "1", "SerialNumber", stdSerialNumber)
            End Select
        Else
            MsgBox("Invalid Serial Number Entered", MsgBoxStyle.OkOnly, "Error")
        End If

        MyeSellerate = Nothing

        If regKey Then
            ' IsDemo is shared with other code. A successful license clears it and disables the
            ' demo button.
            IsDemo = False
            butDemo.Enabled = False
            frmMainMenu.labLicense.Text = stdSerialNumber

            frmTopBar.Show()

            frmMainMenu.Show()

            Me.Visible = False
        Else
            butDemo.Enabled = True
            ' On failure the text box is set to a single space, and the demo and license buttons
            ' become usable again.
            txtSerialNumber.Text = " "
            butLicense.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Starts demo mode without any serial or activation check, marking IsDemo and labelling the
    ''' main menu before hiding the splash.
    ''' </summary>
    Private Sub butDemo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butDemo.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        IsDemo = True
        frmMainMenu.labLicense.Text = "DEMO VERSION"

        frmTopBar.Show()

        frmMainMenu.Show()

        Me.Visible = False
    End Sub
End Class
