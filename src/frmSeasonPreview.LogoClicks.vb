Option Strict Off
Option Explicit On

Partial Public Class frmSeasonPreview
	Inherits System.Windows.Forms.Form

	Private Sub imgConf1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgConf1.Click
		' The first conference button opens the first conference's team details, starting at
		' its top-ranked team.
		currConf = 1
		currTeam = 1
		ShowTeamDetails()
	End Sub
	
	Private Sub imgConf2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgConf2.Click
		currConf = 2
		currTeam = 1
		ShowTeamDetails()
	End Sub
	
	Private Sub imgConf1Team_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
        Dim Index As Short
        Dim i As Short
        For i = 0 To 15
            ' Assumes imgConf1Team holds at least 16 logos. If no name matches, Index stays 0 and rank 1
            ' opens. For example, imgConf1Team(4) opens rank 5.
            If imgConf1Team(i).Name = eventSender.name Then
                Index = i
            End If
        Next i
		
		currConf = 1
		currTeam = Index + 1
		ShowTeamDetails()
	End Sub
	
	Private Sub imgConf2Team_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
        Dim Index As Short
        Dim i As Short
        For i = 0 To 15
            ' Same lookup over imgConf2Team, for the second conference.
            If imgConf2Team(i).Name = eventSender.name Then
                Index = i
            End If
        Next i
		
		currConf = 2
		currTeam = Index + 1
		ShowTeamDetails()
	End Sub
	
	
End Class
