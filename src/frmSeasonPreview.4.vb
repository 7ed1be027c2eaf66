Option Strict Off
Option Explicit On

Partial Public Class frmSeasonPreview
	Inherits System.Windows.Forms.Form
    Dim nextScreen As Short
    Dim curPage As Short
    Dim chk() As System.Windows.Forms.PictureBox
    Dim conf() As System.Windows.Forms.PictureBox

	Private Sub imgConf1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgConf1.Click
		' The first conference button opens the view used for the first conference, starting at
		' its first page.
		nextScreen = 1
		curPage = 1
		refreshScreen()
	End Sub
	
	Private Sub imgConf2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgConf2.Click
		nextScreen = 2
		curPage = 1
		refreshScreen()
	End Sub
	
	Private Sub imgTeamChkBx_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
        Dim Index As Short
        Dim i As Short
        For i = 0 To 15
            ' Assumes chk holds at least 16 boxes. If no name matches, Index stays 0 and page 1
            ' opens. For example, chk(4) opens page 5.
            If chk(i).Name = eventSender.name Then
                Index = i
            End If
        Next i
		
		nextScreen = 1
		curPage = Index + 1
		refreshScreen()
	End Sub
	
	Private Sub imgTeamConfChkBx_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
        Dim Index As Short
        Dim i As Short
        For i = 0 To 15
            ' Same lookup over conf, feeding the second view.
            If conf(i).Name = eventSender.name Then
                Index = i
            End If
        Next i
		
		nextScreen = 2
		curPage = Index + 1
		refreshScreen()
	End Sub
	
	
End Class
