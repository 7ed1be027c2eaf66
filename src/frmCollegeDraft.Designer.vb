<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCollegeDraft
    Inherits System.Windows.Forms.Form

    Private Declare Ansi Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    Public Sub New()
        InitializeComponent()
        ' Under Mono, MdiParent set in Load (after the handle exists) re-creates the handle: Load runs again
        ' from inside that line and the old window keeps getting messages after the form is closed. Set
        ' here, before the handle exists, Load's own assignment finds it set.
        MdiParent = frmBackground
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private BindingSource1 As System.Windows.Forms.BindingSource
    Private DraftSimTimer As System.Windows.Forms.Timer
    Private DraftHoursTimer As System.Windows.Forms.Timer
    Private TeamSelectTimer As System.Windows.Forms.Timer
    Private UserSelectTimer As System.Windows.Forms.Timer
    Private AutoPauseTimer As System.Windows.Forms.Timer
    Private Text1 As System.Windows.Forms.TextBox
    Private Command1 As System.Windows.Forms.Button
    Private Command2 As System.Windows.Forms.Button
    Private cmdPromote As System.Windows.Forms.Button
    Private Command4 As System.Windows.Forms.Button
    Private Command5 As System.Windows.Forms.Button
    Private Command7 As System.Windows.Forms.Button
    Private lblTimer As System.Windows.Forms.Label
    Private Frame15 As System.Windows.Forms.PictureBox
    Private chkAutoPause As System.Windows.Forms.CheckBox
    Private Label1 As System.Windows.Forms.Label
    Private lblHours As System.Windows.Forms.Label
    Private Label7 As System.Windows.Forms.Label
    Private Label10 As System.Windows.Forms.Label
    Private Label6 As System.Windows.Forms.Label
    Private Label8 As System.Windows.Forms.Label
    Private Label9 As System.Windows.Forms.Label
    Private Label11 As System.Windows.Forms.Label
    Private Label12 As System.Windows.Forms.Label
    Private imgYr12 As System.Windows.Forms.PictureBox
    Private lblYr11 As System.Windows.Forms.Label
    Private imgYr11 As System.Windows.Forms.PictureBox
    Private lblYr12 As System.Windows.Forms.Label
    Private imgYr22 As System.Windows.Forms.PictureBox
    Private lblYr21 As System.Windows.Forms.Label
    Private imgYr21 As System.Windows.Forms.PictureBox
    Private lblYr22 As System.Windows.Forms.Label
    Private imgYr32 As System.Windows.Forms.PictureBox
    Private lblYr31 As System.Windows.Forms.Label
    Private imgYr31 As System.Windows.Forms.PictureBox
    Private lblYr32 As System.Windows.Forms.Label
    Private imgYr42 As System.Windows.Forms.PictureBox
    Private lblYr41 As System.Windows.Forms.Label
    Private imgYr41 As System.Windows.Forms.PictureBox
    Private lblYr42 As System.Windows.Forms.Label
    Private imgYr52 As System.Windows.Forms.PictureBox
    Private lblYr51 As System.Windows.Forms.Label
    Private imgYr51 As System.Windows.Forms.PictureBox
    Private lblYr52 As System.Windows.Forms.Label
    Private imgYr62 As System.Windows.Forms.PictureBox
    Private lblYr61 As System.Windows.Forms.Label
    Private imgYr61 As System.Windows.Forms.PictureBox
    Private lblYr62 As System.Windows.Forms.Label
    Private imgYr72 As System.Windows.Forms.PictureBox
    Private lblYr71 As System.Windows.Forms.Label
    Private imgYr71 As System.Windows.Forms.PictureBox
    Private lblYr72 As System.Windows.Forms.Label
    Private imgYr82 As System.Windows.Forms.PictureBox
    Private lblYr81 As System.Windows.Forms.Label
    Private imgYr81 As System.Windows.Forms.PictureBox
    Private lblYr82 As System.Windows.Forms.Label
    Private imgYr92 As System.Windows.Forms.PictureBox
    Private lblYr91 As System.Windows.Forms.Label
    Private imgYr91 As System.Windows.Forms.PictureBox
    Private lblYr92 As System.Windows.Forms.Label
    Private imgYr102 As System.Windows.Forms.PictureBox
    Private lblYr101 As System.Windows.Forms.Label
    Private imgYr101 As System.Windows.Forms.PictureBox
    Private lblYr102 As System.Windows.Forms.Label
    Private imgYr112 As System.Windows.Forms.PictureBox
    Private lblYr111 As System.Windows.Forms.Label
    Private imgYr111 As System.Windows.Forms.PictureBox
    Private lblYr112 As System.Windows.Forms.Label
    Private imgYr122 As System.Windows.Forms.PictureBox
    Private lblYr121 As System.Windows.Forms.Label
    Private imgYr121 As System.Windows.Forms.PictureBox
    Private lblYr122 As System.Windows.Forms.Label
    Private imgYr132 As System.Windows.Forms.PictureBox
    Private lblYr131 As System.Windows.Forms.Label
    Private imgYr131 As System.Windows.Forms.PictureBox
    Private lblYr132 As System.Windows.Forms.Label
    Private imgYr142 As System.Windows.Forms.PictureBox
    Private lblYr141 As System.Windows.Forms.Label
    Private imgYr141 As System.Windows.Forms.PictureBox
    Private lblYr142 As System.Windows.Forms.Label
    Private imgYr152 As System.Windows.Forms.PictureBox
    Private lblYr151 As System.Windows.Forms.Label
    Private imgYr151 As System.Windows.Forms.PictureBox
    Private lblYr152 As System.Windows.Forms.Label
    Private imgTeamLogo As System.Windows.Forms.PictureBox
    Private lblTeamName As System.Windows.Forms.Label
    Private imgPick1 As System.Windows.Forms.PictureBox
    Private imgPick2 As System.Windows.Forms.PictureBox
    Private lblPick As System.Windows.Forms.Label
    Private imgPick3 As System.Windows.Forms.PictureBox
    Private imgPick4 As System.Windows.Forms.PictureBox
    Private Label13 As System.Windows.Forms.Label
    Private Label14 As System.Windows.Forms.Label
    Private Label15 As System.Windows.Forms.Label
    Private Label16 As System.Windows.Forms.Label
    Private Frame3 As System.Windows.Forms.Panel
    Private imgDraftComments As System.Windows.Forms.PictureBox
    Private Label3 As System.Windows.Forms.Label
    Private lblDraftSpeed As System.Windows.Forms.Label
    Private Label4 As System.Windows.Forms.Label
    Private Label5 As System.Windows.Forms.Label
    Private imgDraftLogo As System.Windows.Forms.PictureBox
    Private Label17 As System.Windows.Forms.Label
    Private Label18 As System.Windows.Forms.Label
    Private Label19 As System.Windows.Forms.Label
    Private Frame6 As System.Windows.Forms.Panel
    Private imgDraftSpeed As System.Windows.Forms.PictureBox
    Private Command14 As System.Windows.Forms.Button
    Private Command15 As System.Windows.Forms.Button
    Private Command16 As System.Windows.Forms.Button
    Private optDraftSpeed5 As System.Windows.Forms.CheckBox
    Private optDraftSpeed4 As System.Windows.Forms.CheckBox
    Private optDraftSpeed3 As System.Windows.Forms.CheckBox
    Private optDraftSpeed2 As System.Windows.Forms.CheckBox
    Private optDraftSpeed1 As System.Windows.Forms.CheckBox
    Private Label32 As System.Windows.Forms.Label
    Private Label33 As System.Windows.Forms.Label
    Private Label34 As System.Windows.Forms.Label
    Private imgYr162 As System.Windows.Forms.PictureBox
    Private imgYr161 As System.Windows.Forms.PictureBox
    Private imgYr172 As System.Windows.Forms.PictureBox
    Private imgYr171 As System.Windows.Forms.PictureBox
    Private Panel2 As System.Windows.Forms.Panel
    Private Label35 As System.Windows.Forms.Label
    Private lblDraftingFAL As System.Windows.Forms.Label
    Private imgFAL As System.Windows.Forms.PictureBox
    Private picAllrookies As System.Windows.Forms.PictureBox
    Private BindingSourceGI As System.Windows.Forms.BindingSource
    Private Panel3 As System.Windows.Forms.Panel
    Private Command17 As System.Windows.Forms.Button
    Private lblClassMode As System.Windows.Forms.Label
    Private Label20 As System.Windows.Forms.Label
    Private Label21 As System.Windows.Forms.Label
    Private Label22 As System.Windows.Forms.Label
    Private Label23 As System.Windows.Forms.Label
    Private Label24 As System.Windows.Forms.Label
    Private Label25 As System.Windows.Forms.Label
    Private imgClass As System.Windows.Forms.PictureBox
    Private Panel4 As System.Windows.Forms.Panel
    Private Label26 As System.Windows.Forms.Label
    Private Label27 As System.Windows.Forms.Label
    Private imgRookie As System.Windows.Forms.PictureBox
    Private picDraftPick As System.Windows.Forms.PictureBox
    Private Panel5 As System.Windows.Forms.Panel
    Private Command18 As System.Windows.Forms.Button
    Private gdPicksMade As System.Windows.Forms.DataGridView
    Private bndPitchers As System.Windows.Forms.BindingSource
    Private PanelDraftTeamPick As System.Windows.Forms.Panel
    Private Panel6 As System.Windows.Forms.Panel
    Private Panel7 As System.Windows.Forms.Panel
    Private Command19 As System.Windows.Forms.Button
    Private cmdLeaders As System.Windows.Forms.Button
    Private cmdTransactions As System.Windows.Forms.Button
    Private cmdStandings As System.Windows.Forms.Button
    Private griTeamMajors As System.Windows.Forms.DataGridView
    Private griTeamMinors As System.Windows.Forms.DataGridView

    Private intRound As Short
    Private intPick As Short
    Private intOverall As Short
    Private intTeamUp As Short
    Private intUserTeam As Short
    Private intNumTeams As Short
    Private strLeague As String
    Private intNumRounds As Short
    Private strPlayerName As String
    Private intSelectedRow As Short
    Private intDraftSpeed As Short
    Private intTimerCount As Short
    Private intHoursLeft As Short
    Private intMaxRounds As Short
    Private intPlayersLeft As Short
    Private intLastPick As Short
    Private intNextTeam As Short
    Private intCounter1 As Short
    Private intCounter2 As Short
    Private intCounter3 As Short
    Private intCounter4 As Short
    Private intCounter5 As Short
    Private intCounter6 As Short
    Private intCounter7 As Short
    Private objTeams(33) As Object
    Private strTeamNames(33) As String
    Private intTeamPicks(33, 2) As Short
    Private strTeamInfo1(33, 2) As String
    Private strTeamInfo2(33, 2) As String
    Private strTeamInfo3(33, 2) As String
    Private strPositions(64) As String
    Private blnUserTeams(33) As Boolean
    Private Teams(33) As frmCollegeDraft.teNeed
    Private Players(1000) As frmCollegeDraft.teRookies
    Private DraftTeams(33) As frmCollegeDraft.teValue
    Private strTeamAbbr(32) As String
    Private intDraftOrder(1000) As Short
    Private intSpeeds(5) As Short
    Private blnDrafted(3500) As Boolean
    Private blnDraftDone As Boolean
    Private blnPaused As Boolean
    Private blnLoading As Boolean
    Private intSimCount As Short
    Private blnUserPick As Boolean
    Private intRoundPicks(20) As Short
    Private imgYears As System.Windows.Forms.PictureBox()
    Private lblYears1 As System.Windows.Forms.Label()
    Private lblYears2 As System.Windows.Forms.Label()
    Private optSpeeds As System.Windows.Forms.CheckBox()
    Private dtPlayers As New System.Data.DataTable()
    Private dtPicks As New System.Data.DataTable()
    Private dtRoster As New System.Data.DataTable()

End Class
