Public Class frmBackground

#Region "API calls"
    Private Declare Function GetTickCount Lib "kernel32" () As Integer
    Private Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As Integer, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer



    Private Declare Function ShellExecute Lib "shell32.dll" Alias _
 "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, _
 ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, _
 ByVal nShowCmd As Integer) As Integer

#End Region

#Region "Enumerated Types and Constants"
    Private Const colorBackCanvas As Integer = &HCC0020

    'The constants below hide the window menu
    'in runtimw of VB
    Const GWL_STYLE As Integer = (-16)
    Const GWL_EXSTYLE As Integer = (-20)
    Const WS_CAPTION As Integer = &HC00000  ' WS_BORDER Or WS_DLGFRAME
    Const WS_THICKFRAME As Integer = &H40000
    ''' <summary>
    ''' Same bit value as WS_THICKFRAME, but it belongs to the extended style read through
    ''' GWL_EXSTYLE.
    ''' </summary>
    Const WS_EX_APPWINDOW As Integer = &H40000


#End Region

#Region "Private Variables"
    Private bMouseDown As Boolean
    Private oldX As Integer
    Private oldY As Integer
    ' keep track of what we've done with the form, so we don't do everything over again
    Private m_bFixedMenu As Boolean
    Private TempHandle As Integer
    Private FormHandle As Integer
#End Region


    ''' <summary>
    ''' Reapplies the fixed style and 1024x768 size. Clearing the thick frame and maximize box stops
    ''' the system from resizing or maximizing the window.
    ''' </summary>
    Public Sub FixMenu()

        Dim lngWinStyle As Integer

        ' get the window attributes
        lngWinStyle = GetWindowLong(Me.Handle.ToInt32, GWL_STYLE)

        ' Pin off the unwated borders, whatever you want to disable
        lngWinStyle = lngWinStyle And Not WS_THICKFRAME
        lngWinStyle = lngWinStyle And Not &H10000  ' WS_MAXIMIZEBOX

        ' set the new window style
        SetWindowLong(Me.Handle.ToInt32, GWL_STYLE, lngWinStyle)

        ' Skipped while minimized, because setting Normal would restore the window.
        If Me.WindowState <> FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
            Me.Height = 768
            Me.Width = 1024
        End If

        Dim prevStyle As Integer
        Dim iResult As Integer

        prevStyle = GetWindowLong(Me.Handle.ToInt32, GWL_STYLE)
        prevStyle = prevStyle And Not &H10000  ' WS_MAXIMIZEBOX
        iResult = SetWindowLong(Me.Handle.ToInt32, GWL_STYLE, prevStyle)


    End Sub

#Region "Form Procedures"
    Private Sub frmBackground_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim prevStyle As Integer

        bMouseDown = False
        Application.AddMessageFilter(New ClosedFormMessageFilter)

        'find the top-level owner window of the form
        '(GWL_HWNDPARENT = -8)
        TempHandle = GetWindowLong(Me.Handle.ToInt32, -8)
        ' Walks the GWL_HWNDPARENT chain to the top-level owner. If the form has no owner,
        ' FormHandle stays 0 and the icon message below goes to handle 0.
        Do While (TempHandle <> 0)
            FormHandle = TempHandle
            TempHandle = GetWindowLong(FormHandle, GWL_HWNDPARENT)
        Loop

        ' The icon file must sit beside the executable, or the Icon constructor throws and Load
        ' stops before the splash opens.
        Me.Icon = New System.Drawing.Icon(My.Application.Info.DirectoryPath & "/tormetix.ico")

        ' hand the form's big icon (WM_GETICON, ICON_BIG) to the owner window (WM_SETICON, ICON_BIG)
        i = SendMessage(Me.Handle.ToInt32, WM_GETICON, ICON_BIG, 0)

        SendMessage(FormHandle, WM_SETICON, ICON_BIG, i)

        LoadPhotoLimits()

        'seed the random number generator
        Randomize()

        Me.Height = 768
        Me.Width = 1024
        Me.WindowState = FormWindowState.Normal

        g_iSound = 1

        ' get the window attributes
        prevStyle = GetWindowLong(Me.Handle.ToInt32, GWL_STYLE)

        ' Pin off the unwated borders, whatever you want to disable
        prevStyle = prevStyle And Not WS_THICKFRAME
        prevStyle = prevStyle And Not &H10000  ' WS_MAXIMIZEBOX

        ' set the new window style
        SetWindowLong(Me.Handle.ToInt32, GWL_STYLE, prevStyle)


        If Me.WindowState <> FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
            Me.Height = 768
            Me.Width = 1024
        End If

        ' Opened last, so the splash appears over an already sized and styled window.
        frmSplash.Show()

    End Sub

    Private Sub butMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMin.Click
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
    End Sub

    Private Sub butExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butExit.Click
        frmExitApp.Show()
    End Sub

    ''' <summary>
    ''' Records the grab point in header coordinates. Dragging then runs until MouseUp clears
    ''' bMouseDown.
    ''' </summary>
    Private Sub imgHeader_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgHeader.MouseDown
        bMouseDown = True
        oldX = e.X
        oldY = e.Y
    End Sub

    ''' <summary>
    ''' Moves the window by the cursor's offset from the grab point. oldX and oldY stay at the grab
    ''' point, so the window follows until that point is back under the cursor.
    ''' </summary>
    Private Sub imgHeader_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgHeader.MouseMove
        If (bMouseDown) Then
            Me.Left = (Me.Left + (e.X - oldX))
            Me.Top = (Me.Top + (e.Y - oldY))
        End If
    End Sub

    Private Sub imgHeader_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgHeader.MouseUp
        bMouseDown = False
        Me.Cursor = Cursors.Default
    End Sub
#End Region

End Class
