Option Strict Off
Option Explicit On

' The program's start: frmBackground shows the splash screen, whose licence check asks the licence
' server; the server refuses, the licence panel shows, and the demo button opens the main menu.
Public Class StartTests

    <Fact>
    Public Sub LicenceIsRefusedAndTheDemoReachesTheMainMenu()
        UiDriver.Run(Sub(oUI)
                         oUI.StartDemo()
                         Assert.True(UiDriver.LicencePanelShown)
                         Assert.Contains(UiDriver.StartMessages, Function(m) m.Contains("not a valid serial number"))
                         Assert.True(TORMETIX.modGlobal.IsDemo)
                         Assert.Equal("DEMO VERSION", TORMETIX.My.MyProject.Forms.frmMainMenu.labLicense.Text)
                         Assert.True(TORMETIX.My.MyProject.Forms.frmTopBar.Visible)
                     End Sub)
    End Sub

End Class
