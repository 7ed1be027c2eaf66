Option Strict Off
Option Explicit On

''' <summary>
''' The metrics guide, the office magazine's fourth guide (from the season's first day): the
''' league's players who have played, ranked by the scores the season's awards use
''' (frmAwards.SortPlayerLeaders: the MVP score for offence, the DPOY score for defence), five to a
''' page with their season numbers, paged like the other guides.
''' </summary>
Public Class frmMetrics
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 1-based page of the list on screen; page n shows ranks 5n-4 to 5n.
    ''' </summary>
    Private currentpage As Short
    ''' <summary>
    ''' 0 is the offence list (MVP score), 1 the defence list (DPOY score).
    ''' </summary>
    Private PagePosition As Short
    ''' <summary>
    ''' PlayerIDs by rank from 1; NumRanked is the last rank held, and a 0 is a blank slot.
    ''' </summary>
    Private Ranked(1000) As Short
    Private NumRanked As Short
    Private labPlayerName(5) As Label
    Private labPos(5) As Label
    Private labStats(5) As Label

    Friend WithEvents labTitle As System.Windows.Forms.Label
    Friend WithEvents butOffense As System.Windows.Forms.Button
    Friend WithEvents butDefense As System.Windows.Forms.Button
    Friend WithEvents butPrevPlayer As System.Windows.Forms.Button
    Friend WithEvents butNextPlayer As System.Windows.Forms.Button
    Friend WithEvents butClose As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim i As Short
        Me.labTitle = New System.Windows.Forms.Label()
        Me.butOffense = New System.Windows.Forms.Button()
        Me.butDefense = New System.Windows.Forms.Button()
        Me.butPrevPlayer = New System.Windows.Forms.Button()
        Me.butNextPlayer = New System.Windows.Forms.Button()
        Me.butClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        LayControl(Me.labTitle, "labTitle", Me, 20, 15, 700, 24)
        Me.labTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        LayControl(Me.butOffense, "butOffense", Me, 780, 15, 100, 25, "Offense")
        LayControl(Me.butDefense, "butDefense", Me, 890, 15, 100, 25, "Defense")
        For i = 1 To 5
            labPlayerName(i) = LayControl(New System.Windows.Forms.Label(), "labPlayerName" & i, Me, 20, 50 + (i - 1) * 93, 600, 20)
            labPlayerName(i).Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
            labPos(i) = LayControl(New System.Windows.Forms.Label(), "labPos" & i, Me, 20, 72 + (i - 1) * 93, 600, 18)
            labStats(i) = LayControl(New System.Windows.Forms.Label(), "labStats" & i, Me, 20, 92 + (i - 1) * 93, 970, 18)
        Next
        LayControl(Me.butPrevPlayer, "butPrevPlayer", Me, 728, 490, 40, 25, "<")
        LayControl(Me.butNextPlayer, "butNextPlayer", Me, 775, 490, 40, 25, ">")
        LayControl(Me.butClose, "butClose", Me, 890, 490, 100, 25, "Close")
        For Each oControl As System.Windows.Forms.Control In Me.Controls
            oControl.ForeColor = System.Drawing.Color.White
            If TypeOf oControl Is System.Windows.Forms.Button Then oControl.BackColor = System.Drawing.Color.DimGray
        Next
        Me.BackColor = System.Drawing.Color.FromArgb(62, 62, 62)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.ClientSize = New System.Drawing.Size(1014, 560)
        Me.Name = "frmMetrics"
        Me.Text = "Metrics Guide"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Opens the guide on page 1 of the offence list.
    ''' </summary>
    Public Sub ShowGuide()
        MdiParent = frmBackground
        StartPosition = FormStartPosition.Manual
        Left = 3
        Top = 133
        PagePosition = 0
        FindPlayers()
        Show()
    End Sub

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Close()
    End Sub

    Private Sub butNextPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNextPlayer.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        currentpage = currentpage + 1
        DisplayPlayers()
    End Sub

    Private Sub butPrevPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrevPlayer.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        currentpage = currentpage - 1
        DisplayPlayers()
    End Sub

    Private Sub butOffense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOffense.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PagePosition = 0
        FindPlayers()
    End Sub

    Private Sub butDefense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDefense.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PagePosition = 1
        FindPlayers()
    End Sub

    ''' <summary>
    ''' Ranks the pro league's players who have played by the award score of the list on screen and
    ''' shows its first page.
    ''' </summary>
    Private Sub FindPlayers()
        Dim i As Short
        frmAwards.SortPlayerLeaders(If(PagePosition = 0, "MVP", "DPOY"), 1)
        NumRanked = 0
        For i = 1 To 1000
            Ranked(i) = Val(frmAwards.PlayerListSorted(i))
            If Ranked(i) > 0 Then NumRanked = i
        Next
        currentpage = 1
        DisplayPlayers()
    End Sub

    ''' <summary>
    ''' Fills the five slots of the current page and hides the button of the list already shown.
    ''' </summary>
    Private Sub DisplayPlayers()
        Dim i, iSlot As Short
        Dim player As clsPlayer
        butOffense.Visible = PagePosition <> 0
        butDefense.Visible = PagePosition <> 1
        labTitle.Text = If(PagePosition = 0, "Offense - ranked by the MVP score", "Defense - ranked by the Defensive Player of the Year score")
        butPrevPlayer.Enabled = currentpage > 1
        butNextPlayer.Enabled = currentpage * 5 < NumRanked
        For iSlot = 1 To 5
            i = (currentpage - 1) * 5 + iSlot
            If Ranked(i) > 0 Then
                player = PlayerList.Item(Ranked(i))
                labPlayerName(iSlot).Text = i & ". " & player.GetFirstName & " " & player.GetLastName
                labPos(iSlot).Text = ConvertPosition(player.Position) & " - " & TeamList.Item(player.TeamID).GetCityName & " " & TeamList.Item(player.TeamID).GetTeamName
                With CurrentStatsList.Item(Ranked(i))
                    labStats(iSlot).Text = "G " & .G & "   MPG " & Format(.MPG, "0.0") & "   PPG " & Format(.PPG, "0.0") & "   RPG " & Format(.RPG, "0.0") & "   APG " & Format(.APG, "0.0") & "   SPG " & Format(.SPG, "0.0") & "   BPG " & Format(.BPG, "0.0") & "   TOPG " & Format(.TOPG, "0.0")
                End With
            Else
                labPlayerName(iSlot).Text = ""
                labPos(iSlot).Text = ""
                labStats(iSlot).Text = ""
            End If
        Next
    End Sub
End Class
