' Runs a weighted draft lottery for the teams that missed the playoffs, then reveals the picks one
' at a time. On load, SortTeams builds the team order in tmptm. GetTake splits 1000 ticket slots
' among the leading lottery teams and labels their odds. TakeLottery then draws picks 1 to 3 by
' ticket and fills the rest of finprob in tmptm order. The Next button or Timer1 calls nxt, which
' counts the shared cnt2 down from the last lottery pick to pick 1; at zero, Timer2 enables
' Continue, which writes finprob into each team's DraftRank and closes the form.
Option Strict Off
Option Explicit On
Public Class frmLottery
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Ticket table: slots 1 to 1000 each hold the team number that owns that ticket, so a team's
	''' share of slots is its chance on each draw; slot 0 is never read or written.
	''' </summary>
	Private taken(1000) As Short
	
	' Team numbers in the final random order
	Private finprob(32) As Short
	''' <summary>
	''' Team numbers as strings in lottery order, built by SortTeams: non-playoff teams first, then
	''' playoff teams. Entries are turned back into numbers with CShort or CDbl wherever they are
	''' compared or stored.
	''' </summary>
	Private tmptm(32) As String
	''' <summary>
	''' Logo boxes gathered from the imgPic controls; box k-1 shows the team for pick k.
	''' </summary>
	Private pgs() As System.Windows.Forms.PictureBox
	''' <summary>
	''' Odds labels gathered from the labTeam controls; label k-1 shows the odds of the team at
	''' tmptm(k).
	''' </summary>
	Private lbs() As System.Windows.Forms.Label
	''' <summary>
	''' Next pick to reveal. GetTake sets it to the number of lottery teams and nxt counts it down
	''' to 0. Declared Object, so the arithmetic on it is late-bound under Option Strict Off.
	''' </summary>
	Private cnt2 As Object
	
	''' <summary>
	''' Hands the reveal to Timer1, whose ticks each call nxt. Disabling Next and Auto means later
	''' picks advance only on timer ticks, and nxt switches the timer off itself after pick 1.
	''' </summary>
	Private Sub butAuto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAuto.Click
		
		Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
		Timer1.Enabled = True
		butAuto.Enabled = False
		butNext.Enabled = False
		
	End Sub
	
	Private Sub butContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butContinue.Click
		Dim i As Short
		
		Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
		' finprob(i) is the team number for pick i, so each team's DraftRank becomes its pick
		' position, with 1 for the first pick.
		For i = 1 To League.NumTeams
			TeamList.Item(finprob(i)).DraftRank = i
		Next i
		Call AdvanceDate(10)
		' The email check runs after the date has moved forward, on whichever office form is
		' active: frmOffice when UserLoaded is positive, otherwise frmCommishOffice.
		If UserLoaded > 0 Then
            frmOffice.CheckEmail()
        Else
            frmCommishOffice.CheckEmail()
		End If
		Me.Close()
	End Sub
	
	Private Sub butNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNext.Click
		
		Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
		' Reveals one pick per click, the same path the timer uses.
		Call nxt()
		
	End Sub
	
	''' <summary>
	''' The reveal can begin only after Start: this makes Next and Auto usable and hides the start
	''' panel.
	''' </summary>
	Private Sub butStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStart.Click
		
		Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		'Enable Next and Auto buttons
		butNext.Enabled = True
		butAuto.Enabled = True
		fraStart.Visible = False
		
	End Sub
	
	Private Sub frmLottery_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        MdiParent = frmBackground
        BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/lottery.res")

        ' Centres the start panel horizontally against the background form's width, but vertically
        ' against this form's own height.
        fraStart.Left = (frmBackground.Width / 2) - (fraStart.Width / 2)
		fraStart.Top = (Me.Height / 2) - (fraStart.Height / 2)
		
		' Collect the draft order picture boxes into a convenient array
		pgs = ControlArrayUtils.getControlArray(Me, "imgPic", "")
		
		lbs = ControlArrayUtils.getControlArray(Me, "labTeam", "")
		
		' SortTeams must run before GetTake, because GetTake reads tmptm to hand out tickets and
		' then runs the draw.
		Call SortTeams()
		
		Call GetTake()
        ' A missing logo file leaves the box empty instead of letting Image.FromFile throw.
        If fileExists(League.GetLogoPath() & League.GetLeagueLogoPath(1)) Then
            imgLeagueLogo.Image = Image.FromFile(League.GetLogoPath() & League.GetLeagueLogoPath(1))
        Else
            imgLeagueLogo.Image = Nothing
        End If
		Me.Top = 26
		Me.Left = 3
	End Sub
	
	''' <summary>
	''' Builds the ticket table for the current league size, writes each lottery team's odds label,
	''' sets cnt2 to the number of lottery teams, then runs TakeLottery. Only the sizes 32, 30, 29,
	''' 27, 25, 23, 22, 16 and 12 have a table. For any other size, taken stays all zero and cnt2 is
	''' not set here.
	''' </summary>
	Private Sub GetTake()
		
		Dim cityName(32) As String
		Dim p As Short
		
		' Initialize all structs
		For p = 1 To 1000
			' Both tables are cleared so that results of an earlier run cannot reach the duplicate
			' check in TakeLottery.
			taken(p) = 0
		Next p
		For p = 1 To 32
			finprob(p) = 0
		Next p
		
		' Create cityName list
		For p = 1 To League.NumTeams
			' The label text comes from the team that GetDraftPicks(1) of tmptm(p) points to, not
			' from tmptm(p) itself; the ticket slots still go to tmptm(p).
			cityName(p) = TeamList.Item(tmptm(p)).GetDraftPicks(1)
		Next p
		
		' Ranges are contiguous and back to back, so a range's length divided by 1000 gives its
		' odds. Here tmptm(1) holds slots 1–232, which is 232 tickets or 23.2%, and tmptm(2) holds
		' 233–416, which is 184 tickets or 18.4%. The 16 ranges end exactly at slot 1000.
		If League.NumTeams = 32 Then
			For p = 1 To 232
				' Stored as Short so that the draw can compare ticket owners directly with finprob
				' entries.
				taken(p) = CShort(tmptm(1))
			Next p
			' The "0.0%" format multiplies by 100 and keeps one decimal, so 0.232 prints as 23.2%.
			' The figure is typed in, not computed from the range.
			lbs(0).Text = TeamList.Item(cityName(1)).GetCityName & "  " & "(" & Format(0.232, "0.0%") & ")"
			
			For p = 233 To 416
				taken(p) = CShort(tmptm(2))
			Next p
			lbs(1).Text = TeamList.Item(cityName(2)).GetCityName & "  " & "(" & Format(0.184, "0.0%") & ")"
			
			For p = 417 To 560
				taken(p) = CShort(tmptm(3))
			Next p
			lbs(2).Text = TeamList.Item(cityName(3)).GetCityName & "  " & "(" & Format(0.144, "0.0%") & ")"
			
			For p = 561 To 656
				taken(p) = CShort(tmptm(4))
			Next p
			lbs(3).Text = TeamList.Item(cityName(4)).GetCityName & "  " & "(" & Format(0.096, "0.0%") & ")"
			
			For p = 657 To 751
				taken(p) = CShort(tmptm(5))
			Next p
			lbs(4).Text = TeamList.Item(cityName(5)).GetCityName & "  " & "(" & Format(0.095, "0.0%") & ")"
			
			For p = 752 To 814
				taken(p) = CShort(tmptm(6))
			Next p
			lbs(5).Text = TeamList.Item(cityName(6)).GetCityName & "  " & "(" & Format(0.063, "0.0%") & ")"
			
			For p = 815 To 872
				taken(p) = CShort(tmptm(7))
			Next p
			lbs(6).Text = TeamList.Item(cityName(7)).GetCityName & "  " & "(" & Format(0.058, "0.0%") & ")"
			
			For p = 873 To 905
				taken(p) = CShort(tmptm(8))
			Next p
			lbs(7).Text = TeamList.Item(cityName(8)).GetCityName & "  " & "(" & Format(0.033, "0.0%") & ")"
			
			For p = 906 To 937
				taken(p) = CShort(tmptm(9))
			Next p
			lbs(8).Text = TeamList.Item(cityName(9)).GetCityName & "  " & "(" & Format(0.032, "0.0%") & ")"
			
			For p = 938 To 955
				taken(p) = CShort(tmptm(10))
			Next p
			lbs(9).Text = TeamList.Item(cityName(10)).GetCityName & "  " & "(" & Format(0.018, "0.0%") & ")"
			
			For p = 956 To 967
				taken(p) = CShort(tmptm(11))
			Next p
			lbs(10).Text = TeamList.Item(cityName(11)).GetCityName & "  " & "(" & Format(0.012, "0.0%") & ")"
			
			For p = 968 To 976
				taken(p) = CShort(tmptm(12))
			Next p
			lbs(11).Text = TeamList.Item(cityName(12)).GetCityName & "  " & "(" & Format(0.009, "0.0%") & ")"
			
			For p = 977 To 984
				taken(p) = CShort(tmptm(13))
			Next p
			lbs(12).Text = TeamList.Item(cityName(13)).GetCityName & "  " & "(" & Format(0.008, "0.0%") & ")"
			
			For p = 985 To 991
				taken(p) = CShort(tmptm(14))
			Next p
			lbs(13).Text = TeamList.Item(cityName(14)).GetCityName & "  " & "(" & Format(0.007, "0.0%") & ")"
			
			For p = 992 To 996
				taken(p) = CShort(tmptm(15))
			Next p
			lbs(14).Text = TeamList.Item(cityName(15)).GetCityName & "  " & "(" & Format(0.005, "0.0%") & ")"
			
			For p = 997 To 1000
				taken(p) = CShort(tmptm(16))
			Next p
			lbs(15).Text = TeamList.Item(cityName(16)).GetCityName & "  " & "(" & Format(0.004, "0.0%") & ")"
            ' Sixteen lottery teams, so the reveal starts at pick 16.
            cnt2 = 16
		ElseIf League.NumTeams = 30 Then 
			
			' Fourteen lottery teams, from slots 1–233 for the first (23.3%) down to 996–1000 for
			' the fourteenth (0.5%).
			For p = 1 To 233
				taken(p) = CShort(tmptm(1))
			Next p
			lbs(0).Text = TeamList.Item(cityName(1)).GetCityName & "  " & "(" & Format(0.233, "0.0%") & ")"
			
			For p = 234 To 419
				taken(p) = CShort(tmptm(2))
			Next p
			lbs(1).Text = TeamList.Item(cityName(2)).GetCityName & "  " & "(" & Format(0.186, "0.0%") & ")"
			
			For p = 420 To 565
				taken(p) = CShort(tmptm(3))
			Next p
			lbs(2).Text = TeamList.Item(cityName(3)).GetCityName & "  " & "(" & Format(0.146, "0.0%") & ")"
			
			For p = 566 To 663
				taken(p) = CShort(tmptm(4))
			Next p
			lbs(3).Text = TeamList.Item(cityName(4)).GetCityName & "  " & "(" & Format(0.098, "0.0%") & ")"
			
			For p = 664 To 760
				taken(p) = CShort(tmptm(5))
			Next p
			lbs(4).Text = TeamList.Item(cityName(5)).GetCityName & "  " & "(" & Format(0.097, "0.0%") & ")"
			
			For p = 761 To 825
				taken(p) = CShort(tmptm(6))
			Next p
			lbs(5).Text = TeamList.Item(cityName(6)).GetCityName & "  " & "(" & Format(0.065, "0.0%") & ")"
			
			For p = 826 To 885
				taken(p) = CShort(tmptm(7))
			Next p
			lbs(6).Text = TeamList.Item(cityName(7)).GetCityName & "  " & "(" & Format(0.06, "0.0%") & ")"
			
			For p = 886 To 920
				taken(p) = CShort(tmptm(8))
			Next p
			lbs(7).Text = TeamList.Item(cityName(8)).GetCityName & "  " & "(" & Format(0.035, "0.0%") & ")"
			
			For p = 921 To 954
				taken(p) = CShort(tmptm(9))
			Next p
			lbs(8).Text = TeamList.Item(cityName(9)).GetCityName & "  " & "(" & Format(0.034, "0.0%") & ")"
			
			For p = 955 To 971
				taken(p) = CShort(tmptm(10))
			Next p
			lbs(9).Text = TeamList.Item(cityName(10)).GetCityName & "  " & "(" & Format(0.017, "0.0%") & ")"
			
			For p = 972 To 980
				taken(p) = CShort(tmptm(11))
			Next p
			lbs(10).Text = TeamList.Item(cityName(11)).GetCityName & "  " & "(" & Format(0.009, "0.0%") & ")"
			
			For p = 981 To 989
				taken(p) = CShort(tmptm(12))
			Next p
			lbs(11).Text = TeamList.Item(cityName(12)).GetCityName & "  " & "(" & Format(0.009, "0.0%") & ")"
			
			For p = 990 To 995
				taken(p) = CShort(tmptm(13))
			Next p
			lbs(12).Text = TeamList.Item(cityName(13)).GetCityName & "  " & "(" & Format(0.006, "0.0%") & ")"
			
			For p = 996 To 1000
				taken(p) = CShort(tmptm(14))
			Next p
			lbs(13).Text = TeamList.Item(cityName(14)).GetCityName & "  " & "(" & Format(0.005, "0.0%") & ")"
			cnt2 = 14
			
		ElseIf League.NumTeams = 29 Then 
			' Thirteen lottery teams, with the same first seven ranges as the 30-team table.
			For p = 1 To 233
				taken(p) = CShort(tmptm(1))
			Next p
			lbs(0).Text = TeamList.Item(cityName(1)).GetCityName & "  " & "(" & Format(0.233, "0.0%") & ")"
			
			For p = 234 To 419
				taken(p) = CShort(tmptm(2))
			Next p
			lbs(1).Text = TeamList.Item(cityName(2)).GetCityName & "  " & "(" & Format(0.186, "0.0%") & ")"
			
			For p = 420 To 565
				taken(p) = CShort(tmptm(3))
			Next p
			lbs(2).Text = TeamList.Item(cityName(3)).GetCityName & "  " & "(" & Format(0.146, "0.0%") & ")"
			
			For p = 566 To 663
				taken(p) = CShort(tmptm(4))
			Next p
			lbs(3).Text = TeamList.Item(cityName(4)).GetCityName & "  " & "(" & Format(0.098, "0.0%") & ")"
			
			For p = 664 To 760
				taken(p) = CShort(tmptm(5))
			Next p
			lbs(4).Text = TeamList.Item(cityName(5)).GetCityName & "  " & "(" & Format(0.097, "0.0%") & ")"
			
			For p = 761 To 825
				taken(p) = CShort(tmptm(6))
			Next p
			lbs(5).Text = TeamList.Item(cityName(6)).GetCityName & "  " & "(" & Format(0.065, "0.0%") & ")"
			
			For p = 826 To 885
				taken(p) = CShort(tmptm(7))
			Next p
			lbs(6).Text = TeamList.Item(cityName(7)).GetCityName & "  " & "(" & Format(0.06, "0.0%") & ")"
			
			For p = 886 To 922
				taken(p) = CShort(tmptm(8))
			Next p
			lbs(7).Text = TeamList.Item(cityName(8)).GetCityName & "  " & "(" & Format(0.037, "0.0%") & ")"
			
			For p = 923 To 956
				taken(p) = CShort(tmptm(9))
			Next p
			lbs(8).Text = TeamList.Item(cityName(9)).GetCityName & "  " & "(" & Format(0.034, "0.0%") & ")"
			
			For p = 957 To 975
				taken(p) = CShort(tmptm(10))
			Next p
			lbs(9).Text = TeamList.Item(cityName(10)).GetCityName & "  " & "(" & Format(0.019, "0.0%") & ")"
			
			For p = 976 To 985
				taken(p) = CShort(tmptm(11))
			Next p
			lbs(10).Text = TeamList.Item(cityName(11)).GetCityName & "  " & "(" & Format(0.01, "0.0%") & ")"
			
			For p = 986 To 994
				taken(p) = CShort(tmptm(12))
			Next p
			lbs(11).Text = TeamList.Item(cityName(12)).GetCityName & "  " & "(" & Format(0.009, "0.0%") & ")"
			
			For p = 995 To 1000
				taken(p) = CShort(tmptm(13))
			Next p
			lbs(12).Text = TeamList.Item(cityName(13)).GetCityName & "  " & "(" & Format(0.006, "0.0%") & ")"
            cnt2 = 13
		ElseIf League.NumTeams = 27 Then 
			' Eleven lottery teams; slots 1–234 give the first team 234 tickets.
			For p = 1 To 234
				taken(p) = CShort(tmptm(1))
			Next p
			lbs(0).Text = TeamList.Item(cityName(1)).GetCityName & "  " & "(" & Format(0.233, "0.0%") & ")"
			'set at at 0.1% higher Pct than actual league distribution to get to 1000 shares
			
			For p = 235 To 421
				taken(p) = CShort(tmptm(2))
			Next p
			lbs(1).Text = TeamList.Item(cityName(2)).GetCityName & "  " & "(" & Format(0.187, "0.0%") & ")"
			
			For p = 422 To 568
				taken(p) = CShort(tmptm(3))
			Next p
			lbs(2).Text = TeamList.Item(cityName(3)).GetCityName & "  " & "(" & Format(0.147, "0.0%") & ")"
			
			For p = 569 To 667
				taken(p) = CShort(tmptm(4))
			Next p
			lbs(3).Text = TeamList.Item(cityName(4)).GetCityName & "  " & "(" & Format(0.099, "0.0%") & ")"
			
			For p = 668 To 765
				taken(p) = CShort(tmptm(5))
			Next p
			lbs(4).Text = TeamList.Item(cityName(5)).GetCityName & "  " & "(" & Format(0.098, "0.0%") & ")"
			
			For p = 766 To 832
				taken(p) = CShort(tmptm(6))
			Next p
			lbs(5).Text = TeamList.Item(cityName(6)).GetCityName & "  " & "(" & Format(0.067, "0.0%") & ")"
			
			For p = 833 To 893
				taken(p) = CShort(tmptm(7))
			Next p
			lbs(6).Text = TeamList.Item(cityName(7)).GetCityName & "  " & "(" & Format(0.061, "0.0%") & ")"
			
			For p = 894 To 934
				taken(p) = CShort(tmptm(8))
			Next p
			lbs(7).Text = TeamList.Item(cityName(8)).GetCityName & "  " & "(" & Format(0.041, "0.0%") & ")"
			
			For p = 935 To 969
				taken(p) = CShort(tmptm(9))
			Next p
			lbs(8).Text = TeamList.Item(cityName(9)).GetCityName & "  " & "(" & Format(0.035, "0.0%") & ")"
			
			For p = 970 To 989
				taken(p) = CShort(tmptm(10))
			Next p
			lbs(9).Text = TeamList.Item(cityName(10)).GetCityName & "  " & "(" & Format(0.02, "0.0%") & ")"
			
			For p = 990 To 1000
				taken(p) = CShort(tmptm(11))
			Next p
			lbs(10).Text = TeamList.Item(cityName(11)).GetCityName & "  " & "(" & Format(0.011, "0.0%") & ")"
			cnt2 = 11
			
		ElseIf League.NumTeams = 25 Then 
			' Nine lottery teams; the first gets 250 tickets (25%) and the ninth gets slots
			' 966–1000 (3.5%).
			For p = 1 To 250
				taken(p) = CShort(tmptm(1))
			Next p
			lbs(0).Text = TeamList.Item(cityName(1)).GetCityName & "  " & "(" & Format(0.25, "0.0%") & ")"
			
			For p = 251 To 435
				taken(p) = CShort(tmptm(2))
			Next p
			lbs(1).Text = TeamList.Item(cityName(2)).GetCityName & "  " & "(" & Format(0.185, "0.0%") & ")"
			
			For p = 436 To 595
				taken(p) = CShort(tmptm(3))
			Next p
			lbs(2).Text = TeamList.Item(cityName(3)).GetCityName & "  " & "(" & Format(0.16, "0.0%") & ")"
			
			For p = 596 To 705
				taken(p) = CShort(tmptm(4))
			Next p
			lbs(3).Text = TeamList.Item(cityName(4)).GetCityName & "  " & "(" & Format(0.11, "0.0%") & ")"
			
			For p = 706 To 800
				taken(p) = CShort(tmptm(5))
			Next p
			lbs(4).Text = TeamList.Item(cityName(5)).GetCityName & "  " & "(" & Format(0.095, "0.0%") & ")"
			
			For p = 801 To 865
				taken(p) = CShort(tmptm(6))
			Next p
			lbs(5).Text = TeamList.Item(cityName(6)).GetCityName & "  " & "(" & Format(0.065, "0.0%") & ")"
			
			For p = 866 To 920
				taken(p) = CShort(tmptm(7))
			Next p
			lbs(6).Text = TeamList.Item(cityName(7)).GetCityName & "  " & "(" & Format(0.055, "0.0%") & ")"
			
			For p = 921 To 965
				taken(p) = CShort(tmptm(8))
			Next p
			lbs(7).Text = TeamList.Item(cityName(8)).GetCityName & "  " & "(" & Format(0.045, "0.0%") & ")"
			
			For p = 966 To 1000
				taken(p) = CShort(tmptm(9))
			Next p
			lbs(8).Text = TeamList.Item(cityName(9)).GetCityName & "  " & "(" & Format(0.035, "0.0%") & ")"
            cnt2 = 9
		ElseIf League.NumTeams = 23 Then 
			
			' Seven lottery teams; the first gets 270 tickets (27%).
			For p = 1 To 270
				taken(p) = CShort(tmptm(1))
			Next p
			lbs(0).Text = TeamList.Item(cityName(1)).GetCityName & "  " & "(" & Format(0.27, "0.0%") & ")"
			
			For p = 271 To 460
				taken(p) = CShort(tmptm(2))
			Next p
			lbs(1).Text = TeamList.Item(cityName(2)).GetCityName & "  " & "(" & Format(0.19, "0.0%") & ")"
			
			For p = 461 To 620
				taken(p) = CShort(tmptm(3))
			Next p
			lbs(2).Text = TeamList.Item(cityName(3)).GetCityName & "  " & "(" & Format(0.16, "0.0%") & ")"
			
			For p = 621 To 750
				taken(p) = CShort(tmptm(4))
			Next p
			lbs(3).Text = TeamList.Item(cityName(4)).GetCityName & "  " & "(" & Format(0.13, "0.0%") & ")"
			
			For p = 751 To 860
				taken(p) = CShort(tmptm(5))
			Next p
			lbs(4).Text = TeamList.Item(cityName(5)).GetCityName & "  " & "(" & Format(0.11, "0.0%") & ")"
			
			For p = 861 To 940
				taken(p) = CShort(tmptm(6))
			Next p
			lbs(5).Text = TeamList.Item(cityName(6)).GetCityName & "  " & "(" & Format(0.08, "0.0%") & ")"
			
			For p = 941 To 1000
				taken(p) = CShort(tmptm(7))
			Next p
			lbs(6).Text = TeamList.Item(cityName(7)).GetCityName & "  " & "(" & Format(0.06, "0.0%") & ")"
            cnt2 = 7
		ElseIf League.NumTeams = 22 Then 
			
			' Six lottery teams; the first gets 290 tickets (29%) and the sixth gets slots
			' 921–1000 (8%).
			For p = 1 To 290
				taken(p) = CShort(tmptm(1))
			Next p
			lbs(0).Text = TeamList.Item(cityName(1)).GetCityName & "  " & "(" & Format(0.29, "0.0%") & ")"
			
			For p = 291 To 520
				taken(p) = CShort(tmptm(2))
			Next p
			lbs(1).Text = TeamList.Item(cityName(2)).GetCityName & "  " & "(" & Format(0.23, "0.0%") & ")"
			
			For p = 521 To 690
				taken(p) = CShort(tmptm(3))
			Next p
			lbs(2).Text = TeamList.Item(cityName(3)).GetCityName & "  " & "(" & Format(0.17, "0.0%") & ")"
			
			For p = 691 To 820
				taken(p) = CShort(tmptm(4))
			Next p
			lbs(3).Text = TeamList.Item(cityName(4)).GetCityName & "  " & "(" & Format(0.13, "0.0%") & ")"
			
			For p = 821 To 920
				taken(p) = CShort(tmptm(5))
			Next p
			lbs(4).Text = TeamList.Item(cityName(5)).GetCityName & "  " & "(" & Format(0.1, "0.0%") & ")"
			
			For p = 921 To 1000
				taken(p) = CShort(tmptm(6))
			Next p
			lbs(5).Text = TeamList.Item(cityName(6)).GetCityName & "  " & "(" & Format(0.08, "0.0%") & ")"
            cnt2 = 6
		ElseIf League.NumTeams = 16 Or League.NumTeams = 12 Then 
			
			' Shared by 16- and 12-team leagues: both run an eight-team lottery with the same
			' odds, with 348 tickets (34.8%) for the first team.
			For p = 1 To 348
				taken(p) = CShort(tmptm(1))
			Next p
			lbs(0).Text = TeamList.Item(cityName(1)).GetCityName & "  " & "(" & Format(0.348, "0.0%") & ")"
			
			For p = 349 To 587
				taken(p) = CShort(tmptm(2))
			Next p
			lbs(1).Text = TeamList.Item(cityName(2)).GetCityName & "  " & "(" & Format(0.239, "0.0%") & ")"
			
			For p = 588 To 745
				taken(p) = CShort(tmptm(3))
			Next p
			lbs(2).Text = TeamList.Item(cityName(3)).GetCityName & "  " & "(" & Format(0.158, "0.0%") & ")"
			
			For p = 746 To 843
				taken(p) = CShort(tmptm(4))
			Next p
			lbs(3).Text = TeamList.Item(cityName(4)).GetCityName & "  " & "(" & Format(0.098, "0.0%") & ")"
			
			For p = 844 To 903
				taken(p) = CShort(tmptm(5))
			Next p
			lbs(4).Text = TeamList.Item(cityName(5)).GetCityName & "  " & "(" & Format(0.06, "0.0%") & ")"
			
			For p = 904 To 941
				taken(p) = CShort(tmptm(6))
			Next p
			lbs(5).Text = TeamList.Item(cityName(6)).GetCityName & "  " & "(" & Format(0.038, "0.0%") & ")"
			
			For p = 942 To 974
				taken(p) = CShort(tmptm(7))
			Next p
			lbs(6).Text = TeamList.Item(cityName(7)).GetCityName & "  " & "(" & Format(0.033, "0.0%") & ")"
			
			For p = 975 To 1000
				taken(p) = CShort(tmptm(8))
			Next p
			lbs(7).Text = TeamList.Item(cityName(8)).GetCityName & "  " & "(" & Format(0.027, "0.0%") & ")"
            cnt2 = 8
		End If
		
		' The draw needs the finished ticket table, so it runs only after every range is filled.
		TakeLottery()
		
        ' Shows the first pick to be revealed, which is the last lottery pick, with no team yet.
        labCurrentPick.Text = "Selection #" & cnt2
		labCurrentTeam.Text = " "
    End Sub
	
	''' <summary>
	''' Fills finprob for the current league size. Picks 1–3 are drawn by ticket. The remaining
	''' picks up to the lottery count go to the undrawn lottery teams in tmptm order. Every later
	''' pick copies tmptm straight across, so playoff teams keep their sorted positions.
	''' </summary>
	Private Sub TakeLottery()
		Dim temp, i, j As Short
		Dim teamtemp As Boolean
		
		If League.NumTeams = 32 Then
			For i = 1 To 3
				teamtemp = False
				Do Until teamtemp = True
					' Rnd returns a value in [0, 1), so this gives a slot from 1 to 1000
					' inclusive. For example, 0.2325 gives Int(232.5)+1 = 233, the first slot of
					' the second team in a 32-team league.
					temp = Int(1000 * Rnd()) + 1
					teamtemp = True
					' Redraws while the ticket belongs to a team already in finprob; unfilled
					' slots are still zero. A team can therefore win at most one of the three
					' picks, and the remaining teams keep their relative weights.
					For j = 1 To 16
						If taken(temp) = finprob(j) Then
							teamtemp = False
						End If
					Next j
				Loop 
				finprob(i) = taken(temp)
			Next i
			' Lottery teams that were not drawn fill picks 4 onward in their tmptm order. Example:
			' if the draws give tmptm(5), tmptm(2) and tmptm(9), then pick 4 goes to tmptm(1),
			' pick 5 to tmptm(3), pick 6 to tmptm(4) and pick 7 to tmptm(6).
			For i = 4 To 16
				For j = 1 To 16
					teamtemp = True
					' temp is reused here as a plain counter over the picks already set.
					For temp = 1 To i - 1
						If CDbl(tmptm(j)) = finprob(temp) Then
							teamtemp = False
						End If
					Next 
					If teamtemp = True Then
						finprob(i) = CShort(tmptm(j))
						' Setting the loop variable to its end value makes Next end the search, so
						' only the first unused team takes pick i.
						j = 16
					End If
				Next j
			Next i
			' Picks 17–32 are not drawn; they take tmptm positions 17–32 unchanged.
			For i = 17 To 32
				finprob(i) = CShort(tmptm(i))
			Next i
		ElseIf League.NumTeams = 30 Then 
			' Same three steps as the 32-team case, with 14 lottery teams.
			For i = 1 To 3
				teamtemp = False
				Do Until teamtemp = True
					temp = Int(1000 * Rnd()) + 1
					teamtemp = True
					For j = 1 To 14
						If taken(temp) = finprob(j) Then
							teamtemp = False
						End If
					Next j
				Loop 
				finprob(i) = taken(temp)
			Next i
			For i = 4 To 14
				For j = 1 To 14
					teamtemp = True
					For temp = 1 To i - 1
						If CDbl(tmptm(j)) = finprob(temp) Then
							teamtemp = False
						End If
					Next 
					If teamtemp = True Then
						finprob(i) = CShort(tmptm(j))
						j = 14
					End If
				Next j
			Next i
			For i = 15 To 30
				finprob(i) = CShort(tmptm(i))
			Next i
		ElseIf League.NumTeams = 29 Then 
			' Same steps with 13 lottery teams; picks 14–29 are copied.
			For i = 1 To 3
				teamtemp = False
				Do Until teamtemp = True
					temp = Int(1000 * Rnd()) + 1
					teamtemp = True
					For j = 1 To 13
						If taken(temp) = finprob(j) Then
							teamtemp = False
						End If
					Next j
				Loop 
				finprob(i) = taken(temp)
			Next i
			For i = 4 To 13
				For j = 1 To 13
					teamtemp = True
					For temp = 1 To i - 1
						If CDbl(tmptm(j)) = finprob(temp) Then
							teamtemp = False
						End If
					Next 
					If teamtemp = True Then
						finprob(i) = CShort(tmptm(j))
						j = 13
					End If
				Next j
			Next i
			For i = 14 To 29
				finprob(i) = CShort(tmptm(i))
			Next i
		ElseIf League.NumTeams = 27 Then 
			' Same steps with 11 lottery teams; picks 12–27 are copied.
			For i = 1 To 3
				teamtemp = False
				Do Until teamtemp = True
					temp = Int(1000 * Rnd()) + 1
					teamtemp = True
					For j = 1 To 11
						If taken(temp) = finprob(j) Then
							teamtemp = False
						End If
					Next j
				Loop 
				finprob(i) = taken(temp)
			Next i
			For i = 4 To 11
				For j = 1 To 11
					teamtemp = True
					For temp = 1 To i - 1
						If CDbl(tmptm(j)) = finprob(temp) Then
							teamtemp = False
						End If
					Next 
					If teamtemp = True Then
						finprob(i) = CShort(tmptm(j))
						j = 11
					End If
				Next j
			Next i
			For i = 12 To 27
				finprob(i) = CShort(tmptm(i))
			Next i
		ElseIf League.NumTeams = 25 Then 
			' Same steps with 9 lottery teams; picks 10–25 are copied.
			For i = 1 To 3
				teamtemp = False
				Do Until teamtemp = True
					temp = Int(1000 * Rnd()) + 1
					teamtemp = True
					For j = 1 To 9
						If taken(temp) = finprob(j) Then
							teamtemp = False
						End If
					Next j
				Loop 
				finprob(i) = taken(temp)
			Next i
			For i = 4 To 9
				For j = 1 To 9
					teamtemp = True
					For temp = 1 To i - 1
						If CDbl(tmptm(j)) = finprob(temp) Then
							teamtemp = False
						End If
					Next 
					If teamtemp = True Then
						finprob(i) = CShort(tmptm(j))
						j = 9
					End If
				Next j
			Next i
			For i = 10 To 25
				finprob(i) = CShort(tmptm(i))
			Next i
			
		ElseIf League.NumTeams = 23 Then 
			' Same steps with 7 lottery teams; picks 8–23 are copied.
			For i = 1 To 3
				teamtemp = False
				Do Until teamtemp = True
					temp = Int(1000 * Rnd()) + 1
					teamtemp = True
					For j = 1 To 7
						If taken(temp) = finprob(j) Then
							teamtemp = False
						End If
					Next j
				Loop 
				finprob(i) = taken(temp)
			Next i
			For i = 4 To 7
				For j = 1 To 7
					teamtemp = True
					For temp = 1 To i - 1
						If CDbl(tmptm(j)) = finprob(temp) Then
							teamtemp = False
						End If
					Next 
					If teamtemp = True Then
						finprob(i) = CShort(tmptm(j))
						j = 7
					End If
				Next j
			Next i
			For i = 8 To 23
				finprob(i) = CShort(tmptm(i))
			Next i
			
		ElseIf League.NumTeams = 22 Then 
			
			' Same steps with 6 lottery teams; picks 7–22 are copied.
			For i = 1 To 3
				teamtemp = False
				Do Until teamtemp = True
					temp = Int(1000 * Rnd()) + 1
					teamtemp = True
					For j = 1 To 6
						If taken(temp) = finprob(j) Then
							teamtemp = False
						End If
					Next j
				Loop 
				finprob(i) = taken(temp)
			Next i
			For i = 4 To 6
				For j = 1 To 6
					teamtemp = True
					For temp = 1 To i - 1
						If CDbl(tmptm(j)) = finprob(temp) Then
							teamtemp = False
						End If
					Next 
					If teamtemp = True Then
						finprob(i) = CShort(tmptm(j))
						j = 6
					End If
				Next j
			Next i
			For i = 7 To 22
				finprob(i) = CShort(tmptm(i))
			Next i
		ElseIf League.NumTeams = 16 Then 
			' Eight lottery teams, matching the shared 16/12 ticket table in GetTake.
			For i = 1 To 3
				teamtemp = False
				Do Until teamtemp = True
					temp = Int(1000 * Rnd()) + 1
					teamtemp = True
					For j = 1 To 8
						If taken(temp) = finprob(j) Then
							teamtemp = False
						End If
					Next j
				Loop 
				finprob(i) = taken(temp)
			Next i
			For i = 4 To 8
				For j = 1 To 8
					teamtemp = True
					For temp = 1 To i - 1
						If CDbl(tmptm(j)) = finprob(temp) Then
							teamtemp = False
						End If
					Next 
					If teamtemp = True Then
						finprob(i) = CShort(tmptm(j))
						j = 8
					End If
				Next j
			Next i
			For i = 9 To 16
				finprob(i) = CShort(tmptm(i))
			Next i
		ElseIf League.NumTeams = 12 Then 
			' A 12-team league still runs an eight-team lottery, so only picks 9–12 are copied
			' straight from tmptm.
			For i = 1 To 3
				teamtemp = False
				Do Until teamtemp = True
					temp = Int(1000 * Rnd()) + 1
					teamtemp = True
					For j = 1 To 8
						If taken(temp) = finprob(j) Then
							teamtemp = False
						End If
					Next j
				Loop 
				finprob(i) = taken(temp)
			Next i
			For i = 4 To 8
				For j = 1 To 8
					teamtemp = True
					For temp = 1 To i - 1
						If CDbl(tmptm(j)) = finprob(temp) Then
							teamtemp = False
						End If
					Next 
					If teamtemp = True Then
						finprob(i) = CShort(tmptm(j))
						j = 8
					End If
				Next j
			Next i
			For i = 9 To 12
				finprob(i) = CShort(tmptm(i))
			Next i
		End If
	End Sub
	
	''' <summary>
	''' Reveals pick cnt2: shows that pick's team and logo in the current-pick area and in box
	''' cnt2-1, then decrements cnt2. Picks therefore appear from the last lottery pick up to pick
	''' 1.
	''' </summary>
	Private Sub nxt()
		Dim tid As Short
		
		' The team shown is the one GetDraftPicks(1) points to for the team in finprob, the same
		' lookup the odds labels use.
		tid = TeamList.Item(finprob(cnt2)).GetDraftPicks(1)
		labCurrentPick.Text = "Selection #" & cnt2
		labCurrentTeam.Text = TeamList.Item(tid).GetCityName & " " & TeamList.Item(tid).GetTeamName
        ' The previous image is kept so it can be disposed after the box already holds its
        ' replacement, releasing the file image loaded for the previous pick.
        Dim oldLogo As System.Drawing.Image = imgCurrentTeamLogo.Image
        If fileExists(League.GetLogoPath() & TeamList.Item(tid).GetLogoPath) Then
            imgCurrentTeamLogo.Image = Image.FromFile(League.GetLogoPath() & TeamList.Item(tid).GetLogoPath)
        Else
            imgCurrentTeamLogo.Image = Nothing
        End If
        If oldLogo IsNot Nothing Then oldLogo.Dispose()
		imgCurrentTeamLogo.Visible = True
		
        If fileExists(League.GetLogoPath() & TeamList.Item(tid).GetLogoPath) Then
            ' Each pick box gets its own Image.FromFile copy, separate from the one in
            ' imgCurrentTeamLogo, so disposing that one on the next reveal leaves this box intact.
            pgs(cnt2 - 1).Image = Image.FromFile(League.GetLogoPath() & TeamList.Item(tid).GetLogoPath)
        Else
            pgs(cnt2 - 1).Image = Nothing
        End If
		
		pgs(cnt2 - 1).Visible = True
		cnt2 = cnt2 - 1
		' After pick 1, both input paths stop so that nxt cannot run with cnt2 at 0 and reach
		' pgs(-1). Timer2 delays Continue by one tick.
		If cnt2 = 0 Then
			butNext.Enabled = False
			butAuto.Enabled = False
			Timer1.Enabled = False
			Timer2.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Builds tmptm with non-playoff teams first, then playoff teams. Each group is placed in the
	''' reverse of the order clsSortedList gives it by losses.
	''' </summary>
	Sub SortTeams()
		
		Dim ListPosn As Integer ' Keeps track of how many teams we have in the sorted list
		Dim cnt As Integer
		' This local cnt2 hides the form field, so this method never touches the reveal counter;
		' here it holds the number of non-playoff teams.
		Dim cnt2 As Short
		Dim XX As Short
		
		Dim sl As New clsSortedList
		
		' Wiping tmptm and the list lets SortTeams run again without stale entries.
		Array.Clear(tmptm, 0, tmptm.Length)
		sl.Clear()
        
		' Sort all non-playoff teams
		ListPosn = 1
		For XX = 1 To League.NumTeams
			If TeamList.Item(XX).PlayoffSeed = 0 Then
				' Losses are zero-padded to two digits so that, compared as text, 9 losses ("09")
				' sort before 10 ("10").
				sl.Add(TeamList.Item(XX).TeamID, Format(TeamList.Item(XX).Losses, "00"))
				ListPosn = ListPosn + 1
			End If
		Next XX
		
		System.Windows.Forms.Application.DoEvents()
		sl.Sort()
		
		' Slots up to NumTeams are preset to 0, stored as text under Option Strict Off, before the
		' real team numbers are written.
		For cnt = 1 To League.NumTeams
			tmptm(cnt) = 0
		Next cnt
		XX = sl.Count
		cnt2 = sl.Count
		
		' Reads the sorted list from its last item back to its first, so tmptm(1) is whichever
		' team sl.Sort placed last.
		For cnt = 1 To sl.Count
			tmptm(cnt) = sl.Item(XX)
			XX = XX - 1
		Next cnt
		
		' Sort all playoff teams
		sl.Clear()
		ListPosn = 1
		For XX = 1 To League.NumTeams
			If TeamList.Item(XX).PlayoffSeed > 0 Then
				sl.Add(TeamList.Item(XX).TeamID, Format(TeamList.Item(XX).Losses, "00"))
				ListPosn = ListPosn + 1
			End If
		Next XX
		System.Windows.Forms.Application.DoEvents()
		sl.Sort()
		
		XX = sl.Count
		For cnt = 1 To sl.Count
			' Playoff teams start right after the non-playoff block, at tmptm(cnt2 + 1), again in
			' reverse sorted order.
			tmptm(cnt2 + cnt) = sl.Item(XX)
			XX = XX - 1
		Next cnt
    End Sub

    ''' <summary>
    ''' One reveal per tick while Auto mode runs; nxt disables Timer1 after pick 1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Call nxt()
    End Sub

    ''' <summary>
    ''' Fires once: enables Continue and turns itself off, so Continue becomes usable only one tick
    ''' after the last reveal.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        butContinue.Enabled = True
        Timer2.Enabled = False
    End Sub
End Class
