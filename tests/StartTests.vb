Option Strict Off
Option Explicit On

' The program's start: frmBackground shows the splash screen, whose licence check asks the licence
' server; the server refuses, the licence panel shows, and the demo button opens the main menu.
Public Class StartTests

    <Fact>
    Public Sub LicenceIsRefusedAndTheDemoReachesTheMainMenu()
        Using oUI As New UiDriver
            TORMETIX.My.MyProject.Forms.frmBackground.Show()
            Dim oSplash = TORMETIX.My.MyProject.Forms.frmSplash
            oUI.WaitFor(Function() oSplash.Visible)
            oUI.WaitFor(Function() oSplash.fraLicense.Visible)
            Assert.False(TORMETIX.modGlobal.IsDemo)

            oSplash.butDemo.PerformClick()
            Dim oMenu = TORMETIX.My.MyProject.Forms.frmMainMenu
            oUI.WaitFor(Function() oMenu.Visible)
            Assert.True(TORMETIX.modGlobal.IsDemo)
            Assert.Equal("DEMO VERSION", oMenu.labLicense.Text)
            Assert.True(TORMETIX.My.MyProject.Forms.frmTopBar.Visible)
        End Using
    End Sub

End Class
