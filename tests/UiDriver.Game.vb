Option Strict Off
Option Explicit On

' Steps of a watched game: the exhibition screen starts it, the game screen plays it.
Partial Public Class UiDriver

    ' A cell click (or double click) on a grid, as the program's CellClick and CellDoubleClick
    ' handlers see it.
    Public Sub ClickCell(ByVal oGrid As DataGridView, ByVal iColumn As Integer, ByVal iRow As Integer, Optional ByVal bDouble As Boolean = False)
        For Each sEvent As String In If(bDouble, New String() {"OnCellClick", "OnCellDoubleClick"}, New String() {"OnCellClick"})
            GetType(DataGridView).GetMethod(sEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oGrid, New Object() {New DataGridViewCellEventArgs(iColumn, iRow)})
        Next
        Application.DoEvents()
    End Sub

    ' The exhibition screen with a league in memory (as the main menu's Exhibition leaves it after
    ' loading a save): the first two teams of the list, the home side under the user's control.
    Public Sub StartExhibition()
        Dim F = TORMETIX.My.MyProject.Forms
        ' The main menu's way has no user choice open; left open, the next test would continue it
        ' into the league the exhibition's end drops.
        If F.frmLoadLeague.Visible Then F.frmLoadLeague.Close()
        F.frmExhibitionGame.Show()
        WaitFor(Function() F.frmExhibitionGame.Visible)
        Press(F.frmExhibitionGame.imgHomeD)
        Press(F.frmExhibitionGame.butNext)
        WaitFor(Function() F.frmGameScreen.Visible)
    End Sub
End Class
