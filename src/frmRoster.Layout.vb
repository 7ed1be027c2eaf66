Option Strict Off
Option Explicit On
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates the form's controls: the roster grids, the side panels the code shows and hides
    ''' (team info, depth chart, substitution matrix, key, strategies) and the pop-up panels, each
    ''' with its controls. Handlers attach through their Handles clauses and the AddHandler calls
    ''' of SetupPage.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.butTeamInfo = New System.Windows.Forms.Button()
        Me.butDepthChart = New System.Windows.Forms.Button()
        Me.butSubMatrix = New System.Windows.Forms.Button()
        Me.butKey = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.butRoster2 = New System.Windows.Forms.Button()
        Me.butRatings2 = New System.Windows.Forms.Button()
        Me.butStats2 = New System.Windows.Forms.Button()
        Me.butContracts2 = New System.Windows.Forms.Button()
        Me.butStrategy2 = New System.Windows.Forms.Button()
        Me.butTeamStats2 = New System.Windows.Forms.Button()
        Me.butTeamStats = New System.Windows.Forms.Button()
        Me.butStrategy = New System.Windows.Forms.Button()
        Me.butContracts = New System.Windows.Forms.Button()
        Me.butStats = New System.Windows.Forms.Button()
        Me.butRatings = New System.Windows.Forms.Button()
        Me.butRoster = New System.Windows.Forms.Button()
        Me.cmbLeague = New System.Windows.Forms.ComboBox()
        Me.cmbTeams = New System.Windows.Forms.ComboBox()
        Me.fraSubMatrix = New System.Windows.Forms.Panel()
        Me.fraDepthChart = New System.Windows.Forms.Panel()
        Me.fraKey = New System.Windows.Forms.Panel()
        Me.fraTeamInfo = New System.Windows.Forms.Panel()
        Me.txtRosterOption = New System.Windows.Forms.TextBox()
        Me.imgTeamLogo0 = New System.Windows.Forms.PictureBox()
        Me.imgTeamLogo1 = New System.Windows.Forms.PictureBox()
        Me.labAway = New System.Windows.Forms.Label()
        Me.lab = New System.Windows.Forms.Label()
        Me.labRecord = New System.Windows.Forms.Label()
        Me.labTeamName = New System.Windows.Forms.Label()
        Me.labCityName = New System.Windows.Forms.Label()
        Me.labCapStatus = New System.Windows.Forms.Label()
        Me.labSalary = New System.Windows.Forms.Label()
        Me.labDivision = New System.Windows.Forms.Label()
        Me.chkSummer = New System.Windows.Forms.CheckBox()
        Me.butSignFA = New System.Windows.Forms.Button()
        Me.butTrade = New System.Windows.Forms.Button()
        Me.butCutPlayer = New System.Windows.Forms.Button()
        Me.butRecall = New System.Windows.Forms.Button()
        Me.butRenounce = New System.Windows.Forms.Button()
        Me.butRookieOption = New System.Windows.Forms.Button()
        Me.butSignDraftPick = New System.Windows.Forms.Button()
        Me.butExtension = New System.Windows.Forms.Button()
        Me.butAssign = New System.Windows.Forms.Button()
        Me.GeneralGrid = New System.Windows.Forms.DataGridView()
        Me.GeneralGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RatingsGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ContractsGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StatsGrid1Source = New System.Windows.Forms.BindingSource(Me.components)
        Me.StatsGrid2Source = New System.Windows.Forms.BindingSource(Me.components)
        Me.StatsGrid3Source = New System.Windows.Forms.BindingSource(Me.components)
        Me.TeamStatsGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RatingsGrid = New System.Windows.Forms.DataGridView()
        Me.StatsGrid1 = New System.Windows.Forms.DataGridView()
        Me.StatsGrid2 = New System.Windows.Forms.DataGridView()
        Me.StatsGrid3 = New System.Windows.Forms.DataGridView()
        Me.ContractsGrid = New System.Windows.Forms.DataGridView()
        Me.TeamStatsGrid = New System.Windows.Forms.DataGridView()
        Me.cmbSituation = New System.Windows.Forms.ComboBox()
        Me.butAISuggest = New System.Windows.Forms.Button()
        Me.labMatrixPlayer = New System.Windows.Forms.Label()
        Me.labCNum1 = New System.Windows.Forms.Label()
        Me.labCName1 = New System.Windows.Forms.Label()
        Me.labPFNum1 = New System.Windows.Forms.Label()
        Me.labPFName1 = New System.Windows.Forms.Label()
        Me.labSFNum1 = New System.Windows.Forms.Label()
        Me.labSFName1 = New System.Windows.Forms.Label()
        Me.labSGNum1 = New System.Windows.Forms.Label()
        Me.labSGName1 = New System.Windows.Forms.Label()
        Me.labPGNum1 = New System.Windows.Forms.Label()
        Me.labPGName1 = New System.Windows.Forms.Label()
        Me.labCNum6 = New System.Windows.Forms.Label()
        Me.labCName6 = New System.Windows.Forms.Label()
        Me.labPFNum6 = New System.Windows.Forms.Label()
        Me.labPFName6 = New System.Windows.Forms.Label()
        Me.labSFNum6 = New System.Windows.Forms.Label()
        Me.labSFName6 = New System.Windows.Forms.Label()
        Me.labSGNum6 = New System.Windows.Forms.Label()
        Me.labSGName6 = New System.Windows.Forms.Label()
        Me.labPGNum6 = New System.Windows.Forms.Label()
        Me.labPGName6 = New System.Windows.Forms.Label()
        Me.labCNum5 = New System.Windows.Forms.Label()
        Me.labCName5 = New System.Windows.Forms.Label()
        Me.labPFNum5 = New System.Windows.Forms.Label()
        Me.labPFName5 = New System.Windows.Forms.Label()
        Me.labSFNum5 = New System.Windows.Forms.Label()
        Me.labSFName5 = New System.Windows.Forms.Label()
        Me.labSGNum5 = New System.Windows.Forms.Label()
        Me.labSGName5 = New System.Windows.Forms.Label()
        Me.labPGNum5 = New System.Windows.Forms.Label()
        Me.labPGName5 = New System.Windows.Forms.Label()
        Me.labCNum4 = New System.Windows.Forms.Label()
        Me.labCName4 = New System.Windows.Forms.Label()
        Me.labPFNum4 = New System.Windows.Forms.Label()
        Me.labPFName4 = New System.Windows.Forms.Label()
        Me.labSFNum4 = New System.Windows.Forms.Label()
        Me.labSFName4 = New System.Windows.Forms.Label()
        Me.labSGNum4 = New System.Windows.Forms.Label()
        Me.labSGName4 = New System.Windows.Forms.Label()
        Me.labPGNum4 = New System.Windows.Forms.Label()
        Me.labPGName4 = New System.Windows.Forms.Label()
        Me.labCNum3 = New System.Windows.Forms.Label()
        Me.labCName3 = New System.Windows.Forms.Label()
        Me.labPFNum3 = New System.Windows.Forms.Label()
        Me.labPFName3 = New System.Windows.Forms.Label()
        Me.labSFNum3 = New System.Windows.Forms.Label()
        Me.labSFName3 = New System.Windows.Forms.Label()
        Me.labSGNum3 = New System.Windows.Forms.Label()
        Me.labSGName3 = New System.Windows.Forms.Label()
        Me.labPGNum3 = New System.Windows.Forms.Label()
        Me.labPGName3 = New System.Windows.Forms.Label()
        Me.labCNum2 = New System.Windows.Forms.Label()
        Me.labCName2 = New System.Windows.Forms.Label()
        Me.labPFNum2 = New System.Windows.Forms.Label()
        Me.labPFName2 = New System.Windows.Forms.Label()
        Me.labSFNum2 = New System.Windows.Forms.Label()
        Me.labSFName2 = New System.Windows.Forms.Label()
        Me.labSGNum2 = New System.Windows.Forms.Label()
        Me.labSGName2 = New System.Windows.Forms.Label()
        Me.labPGNum2 = New System.Windows.Forms.Label()
        Me.labPGName2 = New System.Windows.Forms.Label()
        Me.butRestore = New System.Windows.Forms.Button()
        Me.butLock = New System.Windows.Forms.Button()
        Me.labPlayer1 = New System.Windows.Forms.Label()
        Me.labPlayer5 = New System.Windows.Forms.Label()
        Me.labPlayer4 = New System.Windows.Forms.Label()
        Me.labPlayer3 = New System.Windows.Forms.Label()
        Me.labPlayer2 = New System.Windows.Forms.Label()
        Me.labPlayer15 = New System.Windows.Forms.Label()
        Me.labPlayer14 = New System.Windows.Forms.Label()
        Me.labPlayer13 = New System.Windows.Forms.Label()
        Me.labPlayer12 = New System.Windows.Forms.Label()
        Me.labPlayer11 = New System.Windows.Forms.Label()
        Me.labPlayer10 = New System.Windows.Forms.Label()
        Me.labPlayer9 = New System.Windows.Forms.Label()
        Me.labPlayer8 = New System.Windows.Forms.Label()
        Me.labPlayer7 = New System.Windows.Forms.Label()
        Me.labPlayer6 = New System.Windows.Forms.Label()
        Me.chkC1 = New System.Windows.Forms.CheckBox()
        Me.chkPF1 = New System.Windows.Forms.CheckBox()
        Me.chkSF1 = New System.Windows.Forms.CheckBox()
        Me.chkSG1 = New System.Windows.Forms.CheckBox()
        Me.chkPG1 = New System.Windows.Forms.CheckBox()
        Me.chkC9 = New System.Windows.Forms.CheckBox()
        Me.chkPF9 = New System.Windows.Forms.CheckBox()
        Me.chkSF9 = New System.Windows.Forms.CheckBox()
        Me.chkSG9 = New System.Windows.Forms.CheckBox()
        Me.chkPG9 = New System.Windows.Forms.CheckBox()
        Me.chkC8 = New System.Windows.Forms.CheckBox()
        Me.chkPF8 = New System.Windows.Forms.CheckBox()
        Me.chkSF8 = New System.Windows.Forms.CheckBox()
        Me.chkSG8 = New System.Windows.Forms.CheckBox()
        Me.chkPG8 = New System.Windows.Forms.CheckBox()
        Me.chkC7 = New System.Windows.Forms.CheckBox()
        Me.chkPF7 = New System.Windows.Forms.CheckBox()
        Me.chkSF7 = New System.Windows.Forms.CheckBox()
        Me.chkSG7 = New System.Windows.Forms.CheckBox()
        Me.chkPG7 = New System.Windows.Forms.CheckBox()
        Me.chkC6 = New System.Windows.Forms.CheckBox()
        Me.chkPF6 = New System.Windows.Forms.CheckBox()
        Me.chkSF6 = New System.Windows.Forms.CheckBox()
        Me.chkSG6 = New System.Windows.Forms.CheckBox()
        Me.chkPG6 = New System.Windows.Forms.CheckBox()
        Me.chkC5 = New System.Windows.Forms.CheckBox()
        Me.chkPF5 = New System.Windows.Forms.CheckBox()
        Me.chkSF5 = New System.Windows.Forms.CheckBox()
        Me.chkSG5 = New System.Windows.Forms.CheckBox()
        Me.chkPG5 = New System.Windows.Forms.CheckBox()
        Me.chkC4 = New System.Windows.Forms.CheckBox()
        Me.chkPF4 = New System.Windows.Forms.CheckBox()
        Me.chkSF4 = New System.Windows.Forms.CheckBox()
        Me.chkSG4 = New System.Windows.Forms.CheckBox()
        Me.chkPG4 = New System.Windows.Forms.CheckBox()
        Me.chkC3 = New System.Windows.Forms.CheckBox()
        Me.chkPF3 = New System.Windows.Forms.CheckBox()
        Me.chkSF3 = New System.Windows.Forms.CheckBox()
        Me.chkSG3 = New System.Windows.Forms.CheckBox()
        Me.chkPG3 = New System.Windows.Forms.CheckBox()
        Me.chkC2 = New System.Windows.Forms.CheckBox()
        Me.chkPF2 = New System.Windows.Forms.CheckBox()
        Me.chkSF2 = New System.Windows.Forms.CheckBox()
        Me.chkSG2 = New System.Windows.Forms.CheckBox()
        Me.chkPG2 = New System.Windows.Forms.CheckBox()
        Me.chkC15 = New System.Windows.Forms.CheckBox()
        Me.chkPF15 = New System.Windows.Forms.CheckBox()
        Me.chkSF15 = New System.Windows.Forms.CheckBox()
        Me.chkSG15 = New System.Windows.Forms.CheckBox()
        Me.chkPG15 = New System.Windows.Forms.CheckBox()
        Me.chkC14 = New System.Windows.Forms.CheckBox()
        Me.chkPF14 = New System.Windows.Forms.CheckBox()
        Me.chkSF14 = New System.Windows.Forms.CheckBox()
        Me.chkSG14 = New System.Windows.Forms.CheckBox()
        Me.chkPG14 = New System.Windows.Forms.CheckBox()
        Me.chkC13 = New System.Windows.Forms.CheckBox()
        Me.chkPF13 = New System.Windows.Forms.CheckBox()
        Me.chkSF13 = New System.Windows.Forms.CheckBox()
        Me.chkSG13 = New System.Windows.Forms.CheckBox()
        Me.chkPG13 = New System.Windows.Forms.CheckBox()
        Me.chkC12 = New System.Windows.Forms.CheckBox()
        Me.chkPF12 = New System.Windows.Forms.CheckBox()
        Me.chkSF12 = New System.Windows.Forms.CheckBox()
        Me.chkSG12 = New System.Windows.Forms.CheckBox()
        Me.chkPG12 = New System.Windows.Forms.CheckBox()
        Me.chkC11 = New System.Windows.Forms.CheckBox()
        Me.chkPF11 = New System.Windows.Forms.CheckBox()
        Me.chkSF11 = New System.Windows.Forms.CheckBox()
        Me.chkSG11 = New System.Windows.Forms.CheckBox()
        Me.chkPG11 = New System.Windows.Forms.CheckBox()
        Me.chkC10 = New System.Windows.Forms.CheckBox()
        Me.chkPF10 = New System.Windows.Forms.CheckBox()
        Me.chkSF10 = New System.Windows.Forms.CheckBox()
        Me.chkSG10 = New System.Windows.Forms.CheckBox()
        Me.chkPG10 = New System.Windows.Forms.CheckBox()
        Me.txtSubOut15 = New System.Windows.Forms.TextBox()
        Me.txtSubOut14 = New System.Windows.Forms.TextBox()
        Me.txtSubOut13 = New System.Windows.Forms.TextBox()
        Me.txtSubOut12 = New System.Windows.Forms.TextBox()
        Me.txtSubOut11 = New System.Windows.Forms.TextBox()
        Me.txtSubOut10 = New System.Windows.Forms.TextBox()
        Me.txtSubOut9 = New System.Windows.Forms.TextBox()
        Me.txtSubOut8 = New System.Windows.Forms.TextBox()
        Me.txtSubOut7 = New System.Windows.Forms.TextBox()
        Me.txtSubOut6 = New System.Windows.Forms.TextBox()
        Me.txtSubOut5 = New System.Windows.Forms.TextBox()
        Me.txtSubOut4 = New System.Windows.Forms.TextBox()
        Me.txtSubOut3 = New System.Windows.Forms.TextBox()
        Me.txtSubOut2 = New System.Windows.Forms.TextBox()
        Me.txtSubOut1 = New System.Windows.Forms.TextBox()
        Me.imgStatsSeasonTab2 = New System.Windows.Forms.Button()
        Me.imgStatsPostSeasonTab2 = New System.Windows.Forms.Button()
        Me.imgStatsPostSeasonTab1 = New System.Windows.Forms.Button()
        Me.imgStatsSeasonTab1 = New System.Windows.Forms.Button()
        Me.imgStats1Tab2 = New System.Windows.Forms.Button()
        Me.imgStats2Tab2 = New System.Windows.Forms.Button()
        Me.imgStats3Tab2 = New System.Windows.Forms.Button()
        Me.imgStatsType3Tab2 = New System.Windows.Forms.Button()
        Me.imgStatsType2Tab2 = New System.Windows.Forms.Button()
        Me.imgStatsType1Tab2 = New System.Windows.Forms.Button()
        Me.imgStatsType3Tab1 = New System.Windows.Forms.Button()
        Me.imgStatsType2Tab1 = New System.Windows.Forms.Button()
        Me.imgStatsType1Tab1 = New System.Windows.Forms.Button()
        Me.imgStats3Tab1 = New System.Windows.Forms.Button()
        Me.imgStats2Tab1 = New System.Windows.Forms.Button()
        Me.imgStats1Tab1 = New System.Windows.Forms.Button()
        Me.fraStrategies = New System.Windows.Forms.Panel()
        Me.butDoInstruction = New System.Windows.Forms.Button()
        Me.cmbExpense = New System.Windows.Forms.ComboBox()
        Me.cmbInstruction = New System.Windows.Forms.ComboBox()
        Me.cmbLength = New System.Windows.Forms.ComboBox()
        Me.cmbPlayer = New System.Windows.Forms.ComboBox()
        Me.chkUseCoach = New System.Windows.Forms.CheckBox()
        Me.butStrategyDIS = New System.Windows.Forms.Button()
        Me.butRatingsDIS = New System.Windows.Forms.Button()
        Me.fraCutWarning = New System.Windows.Forms.Panel()
        Me.butNoCut = New System.Windows.Forms.Button()
        Me.butCut = New System.Windows.Forms.Button()
        Me.labCut = New System.Windows.Forms.Label()
        Me.fraExtension = New System.Windows.Forms.Panel()
        Me.butNoExtension = New System.Windows.Forms.Button()
        Me.butOfferExtension = New System.Windows.Forms.Button()
        Me.labPlayerSign = New System.Windows.Forms.Label()
        Me.labReply = New System.Windows.Forms.Label()
        Me.labDemand = New System.Windows.Forms.Label()
        Me.labMood = New System.Windows.Forms.Label()
        Me.labRaise = New System.Windows.Forms.Label()
        Me.labYears = New System.Windows.Forms.Label()
        Me.butRaise = New System.Windows.Forms.Button()
        Me.butYears = New System.Windows.Forms.Button()
        Me.butContract = New System.Windows.Forms.Button()
        Me.txtRaise = New System.Windows.Forms.TextBox()
        Me.txtYears = New System.Windows.Forms.TextBox()
        Me.labCurrentInstruction3 = New System.Windows.Forms.Label()
        Me.labCurrentInstruction2 = New System.Windows.Forms.Label()
        Me.labCurrentInstruction1 = New System.Windows.Forms.Label()
        Me.labCurrentInstruction0 = New System.Windows.Forms.Label()
        Me.fraRenounce = New System.Windows.Forms.Panel()
        Me.butNoRenounce = New System.Windows.Forms.Button()
        Me.butRenounceOK = New System.Windows.Forms.Button()
        Me.labRenounce = New System.Windows.Forms.Label()
        Me.fraRookieOption = New System.Windows.Forms.Panel()
        Me.butNoOption = New System.Windows.Forms.Button()
        Me.butSignOption = New System.Windows.Forms.Button()
        Me.labRookieOption = New System.Windows.Forms.Label()
        Me.labContract = New System.Windows.Forms.Label()
        Me.txtContract = New System.Windows.Forms.TextBox()
        Me.fraSignPick = New System.Windows.Forms.Panel()
        Me.butNoSignPick = New System.Windows.Forms.Button()
        Me.butSignPick = New System.Windows.Forms.Button()
        Me.labSignPick = New System.Windows.Forms.Label()
        Me.txtDraftPickYears = New System.Windows.Forms.TextBox()
        Me.picCover = New System.Windows.Forms.PictureBox()
        Me.fraInjuryReport = New System.Windows.Forms.Panel()
        Me.butClose = New System.Windows.Forms.Button()
        Me.labInjuries = New System.Windows.Forms.Label()
        Me.butInjury = New System.Windows.Forms.Button()
        Me.fraHelp = New System.Windows.Forms.Panel()
        Me.imgHelp = New System.Windows.Forms.PictureBox()
        Me.chkRights = New System.Windows.Forms.CheckBox()
        Me.fraSubMatrix.SuspendLayout()
        Me.fraDepthChart.SuspendLayout()
        Me.fraKey.SuspendLayout()
        Me.fraTeamInfo.SuspendLayout()
        Me.fraStrategies.SuspendLayout()
        Me.fraCutWarning.SuspendLayout()
        Me.fraExtension.SuspendLayout()
        Me.fraRenounce.SuspendLayout()
        Me.fraRookieOption.SuspendLayout()
        Me.fraSignPick.SuspendLayout()
        Me.fraInjuryReport.SuspendLayout()
        Me.fraHelp.SuspendLayout()
        CType(Me.GeneralGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RatingsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatsGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatsGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatsGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContractsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TeamStatsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RatingsGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContractsGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatsGrid1Source, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatsGrid2Source, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatsGrid3Source, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TeamStatsGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbLeague
        '
        Me.cmbLeague.Location = New System.Drawing.Point(10, 8)
        Me.cmbLeague.Name = "cmbLeague"
        Me.cmbLeague.Size = New System.Drawing.Size(170, 21)
        Me.cmbLeague.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'cmbTeams
        '
        Me.cmbTeams.Location = New System.Drawing.Point(190, 8)
        Me.cmbTeams.Name = "cmbTeams"
        Me.cmbTeams.Size = New System.Drawing.Size(220, 21)
        Me.cmbTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'imgTeamLogo0
        '
        Me.imgTeamLogo0.Location = New System.Drawing.Point(420, 2)
        Me.imgTeamLogo0.Name = "imgTeamLogo0"
        Me.imgTeamLogo0.Size = New System.Drawing.Size(40, 40)
        Me.imgTeamLogo0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'chkSummer
        '
        Me.chkSummer.Location = New System.Drawing.Point(470, 10)
        Me.chkSummer.Name = "chkSummer"
        Me.chkSummer.Size = New System.Drawing.Size(120, 20)
        Me.chkSummer.ForeColor = System.Drawing.Color.White
        Me.chkSummer.Text = "Summer Roster"
        '
        'imgHelp
        '
        Me.imgHelp.Location = New System.Drawing.Point(600, 8)
        Me.imgHelp.Name = "imgHelp"
        Me.imgHelp.Size = New System.Drawing.Size(20, 20)
        Me.imgHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'txtRosterOption
        '
        Me.txtRosterOption.Location = New System.Drawing.Point(640, 8)
        Me.txtRosterOption.Name = "txtRosterOption"
        Me.txtRosterOption.Size = New System.Drawing.Size(30, 20)
        Me.txtRosterOption.Visible = False
        '
        'butRoster
        '
        Me.butRoster.Location = New System.Drawing.Point(10, 45)
        Me.butRoster.Name = "butRoster"
        Me.butRoster.Size = New System.Drawing.Size(100, 25)
        Me.butRoster.UseVisualStyleBackColor = False
        Me.butRoster.BackColor = System.Drawing.Color.Silver
        Me.butRoster.Text = "Roster"
        '
        'butRatings
        '
        Me.butRatings.Location = New System.Drawing.Point(115, 45)
        Me.butRatings.Name = "butRatings"
        Me.butRatings.Size = New System.Drawing.Size(100, 25)
        Me.butRatings.UseVisualStyleBackColor = False
        Me.butRatings.BackColor = System.Drawing.Color.Silver
        Me.butRatings.Text = "Ratings"
        '
        'butStats
        '
        Me.butStats.Location = New System.Drawing.Point(220, 45)
        Me.butStats.Name = "butStats"
        Me.butStats.Size = New System.Drawing.Size(100, 25)
        Me.butStats.UseVisualStyleBackColor = False
        Me.butStats.BackColor = System.Drawing.Color.Silver
        Me.butStats.Text = "Stats"
        '
        'butContracts
        '
        Me.butContracts.Location = New System.Drawing.Point(325, 45)
        Me.butContracts.Name = "butContracts"
        Me.butContracts.Size = New System.Drawing.Size(100, 25)
        Me.butContracts.UseVisualStyleBackColor = False
        Me.butContracts.BackColor = System.Drawing.Color.Silver
        Me.butContracts.Text = "Contracts"
        '
        'butStrategy
        '
        Me.butStrategy.Location = New System.Drawing.Point(430, 45)
        Me.butStrategy.Name = "butStrategy"
        Me.butStrategy.Size = New System.Drawing.Size(100, 25)
        Me.butStrategy.UseVisualStyleBackColor = False
        Me.butStrategy.BackColor = System.Drawing.Color.Silver
        Me.butStrategy.Text = "Strategy"
        '
        'butTeamStats
        '
        Me.butTeamStats.Location = New System.Drawing.Point(535, 45)
        Me.butTeamStats.Name = "butTeamStats"
        Me.butTeamStats.Size = New System.Drawing.Size(100, 25)
        Me.butTeamStats.UseVisualStyleBackColor = False
        Me.butTeamStats.BackColor = System.Drawing.Color.Silver
        Me.butTeamStats.Text = "Team Stats"
        '
        'butRoster2
        '
        Me.butRoster2.Location = New System.Drawing.Point(10, 45)
        Me.butRoster2.Name = "butRoster2"
        Me.butRoster2.Size = New System.Drawing.Size(100, 25)
        Me.butRoster2.UseVisualStyleBackColor = False
        Me.butRoster2.BackColor = System.Drawing.Color.Silver
        Me.butRoster2.Text = "Roster"
        Me.butRoster2.Enabled = False
        '
        'butRatings2
        '
        Me.butRatings2.Location = New System.Drawing.Point(115, 45)
        Me.butRatings2.Name = "butRatings2"
        Me.butRatings2.Size = New System.Drawing.Size(100, 25)
        Me.butRatings2.UseVisualStyleBackColor = False
        Me.butRatings2.BackColor = System.Drawing.Color.Silver
        Me.butRatings2.Text = "Ratings"
        Me.butRatings2.Enabled = False
        '
        'butStats2
        '
        Me.butStats2.Location = New System.Drawing.Point(220, 45)
        Me.butStats2.Name = "butStats2"
        Me.butStats2.Size = New System.Drawing.Size(100, 25)
        Me.butStats2.UseVisualStyleBackColor = False
        Me.butStats2.BackColor = System.Drawing.Color.Silver
        Me.butStats2.Text = "Stats"
        Me.butStats2.Enabled = False
        '
        'butContracts2
        '
        Me.butContracts2.Location = New System.Drawing.Point(325, 45)
        Me.butContracts2.Name = "butContracts2"
        Me.butContracts2.Size = New System.Drawing.Size(100, 25)
        Me.butContracts2.UseVisualStyleBackColor = False
        Me.butContracts2.BackColor = System.Drawing.Color.Silver
        Me.butContracts2.Text = "Contracts"
        Me.butContracts2.Enabled = False
        '
        'butStrategy2
        '
        Me.butStrategy2.Location = New System.Drawing.Point(430, 45)
        Me.butStrategy2.Name = "butStrategy2"
        Me.butStrategy2.Size = New System.Drawing.Size(100, 25)
        Me.butStrategy2.UseVisualStyleBackColor = False
        Me.butStrategy2.BackColor = System.Drawing.Color.Silver
        Me.butStrategy2.Text = "Strategy"
        Me.butStrategy2.Enabled = False
        '
        'butTeamStats2
        '
        Me.butTeamStats2.Location = New System.Drawing.Point(535, 45)
        Me.butTeamStats2.Name = "butTeamStats2"
        Me.butTeamStats2.Size = New System.Drawing.Size(100, 25)
        Me.butTeamStats2.UseVisualStyleBackColor = False
        Me.butTeamStats2.BackColor = System.Drawing.Color.Silver
        Me.butTeamStats2.Text = "Team Stats"
        Me.butTeamStats2.Enabled = False
        '
        'butRatingsDIS
        '
        Me.butRatingsDIS.Location = New System.Drawing.Point(115, 45)
        Me.butRatingsDIS.Name = "butRatingsDIS"
        Me.butRatingsDIS.Size = New System.Drawing.Size(100, 25)
        Me.butRatingsDIS.UseVisualStyleBackColor = False
        Me.butRatingsDIS.BackColor = System.Drawing.Color.Silver
        Me.butRatingsDIS.Text = "Ratings"
        Me.butRatingsDIS.Enabled = False
        Me.butRatingsDIS.Visible = False
        '
        'butStrategyDIS
        '
        Me.butStrategyDIS.Location = New System.Drawing.Point(430, 45)
        Me.butStrategyDIS.Name = "butStrategyDIS"
        Me.butStrategyDIS.Size = New System.Drawing.Size(100, 25)
        Me.butStrategyDIS.UseVisualStyleBackColor = False
        Me.butStrategyDIS.BackColor = System.Drawing.Color.Silver
        Me.butStrategyDIS.Text = "Strategy"
        Me.butStrategyDIS.Enabled = False
        Me.butStrategyDIS.Visible = False
        '
        'imgStats1Tab1
        '
        Me.imgStats1Tab1.Location = New System.Drawing.Point(10, 76)
        Me.imgStats1Tab1.Name = "imgStats1Tab1"
        Me.imgStats1Tab1.Size = New System.Drawing.Size(84, 23)
        Me.imgStats1Tab1.UseVisualStyleBackColor = False
        Me.imgStats1Tab1.BackColor = System.Drawing.Color.Silver
        Me.imgStats1Tab1.Text = "Game"
        Me.imgStats1Tab1.Visible = False
        '
        'imgStats1Tab2
        '
        Me.imgStats1Tab2.Location = New System.Drawing.Point(10, 76)
        Me.imgStats1Tab2.Name = "imgStats1Tab2"
        Me.imgStats1Tab2.Size = New System.Drawing.Size(84, 23)
        Me.imgStats1Tab2.UseVisualStyleBackColor = False
        Me.imgStats1Tab2.Text = "Game"
        Me.imgStats1Tab2.Visible = False
        Me.imgStats1Tab2.BackColor = System.Drawing.Color.Goldenrod
        '
        'imgStats2Tab1
        '
        Me.imgStats2Tab1.Location = New System.Drawing.Point(96, 76)
        Me.imgStats2Tab1.Name = "imgStats2Tab1"
        Me.imgStats2Tab1.Size = New System.Drawing.Size(84, 23)
        Me.imgStats2Tab1.UseVisualStyleBackColor = False
        Me.imgStats2Tab1.BackColor = System.Drawing.Color.Silver
        Me.imgStats2Tab1.Text = "Shooting"
        Me.imgStats2Tab1.Visible = False
        '
        'imgStats2Tab2
        '
        Me.imgStats2Tab2.Location = New System.Drawing.Point(96, 76)
        Me.imgStats2Tab2.Name = "imgStats2Tab2"
        Me.imgStats2Tab2.Size = New System.Drawing.Size(84, 23)
        Me.imgStats2Tab2.UseVisualStyleBackColor = False
        Me.imgStats2Tab2.Text = "Shooting"
        Me.imgStats2Tab2.Visible = False
        Me.imgStats2Tab2.BackColor = System.Drawing.Color.Goldenrod
        '
        'imgStats3Tab1
        '
        Me.imgStats3Tab1.Location = New System.Drawing.Point(182, 76)
        Me.imgStats3Tab1.Name = "imgStats3Tab1"
        Me.imgStats3Tab1.Size = New System.Drawing.Size(84, 23)
        Me.imgStats3Tab1.UseVisualStyleBackColor = False
        Me.imgStats3Tab1.BackColor = System.Drawing.Color.Silver
        Me.imgStats3Tab1.Text = "Advanced"
        Me.imgStats3Tab1.Visible = False
        '
        'imgStats3Tab2
        '
        Me.imgStats3Tab2.Location = New System.Drawing.Point(182, 76)
        Me.imgStats3Tab2.Name = "imgStats3Tab2"
        Me.imgStats3Tab2.Size = New System.Drawing.Size(84, 23)
        Me.imgStats3Tab2.UseVisualStyleBackColor = False
        Me.imgStats3Tab2.Text = "Advanced"
        Me.imgStats3Tab2.Visible = False
        Me.imgStats3Tab2.BackColor = System.Drawing.Color.Goldenrod
        '
        'imgStatsType1Tab1
        '
        Me.imgStatsType1Tab1.Location = New System.Drawing.Point(268, 76)
        Me.imgStatsType1Tab1.Name = "imgStatsType1Tab1"
        Me.imgStatsType1Tab1.Size = New System.Drawing.Size(84, 23)
        Me.imgStatsType1Tab1.UseVisualStyleBackColor = False
        Me.imgStatsType1Tab1.BackColor = System.Drawing.Color.Silver
        Me.imgStatsType1Tab1.Text = "Per Game"
        Me.imgStatsType1Tab1.Visible = False
        '
        'imgStatsType1Tab2
        '
        Me.imgStatsType1Tab2.Location = New System.Drawing.Point(268, 76)
        Me.imgStatsType1Tab2.Name = "imgStatsType1Tab2"
        Me.imgStatsType1Tab2.Size = New System.Drawing.Size(84, 23)
        Me.imgStatsType1Tab2.UseVisualStyleBackColor = False
        Me.imgStatsType1Tab2.Text = "Per Game"
        Me.imgStatsType1Tab2.Visible = False
        Me.imgStatsType1Tab2.BackColor = System.Drawing.Color.Goldenrod
        '
        'imgStatsType2Tab1
        '
        Me.imgStatsType2Tab1.Location = New System.Drawing.Point(354, 76)
        Me.imgStatsType2Tab1.Name = "imgStatsType2Tab1"
        Me.imgStatsType2Tab1.Size = New System.Drawing.Size(84, 23)
        Me.imgStatsType2Tab1.UseVisualStyleBackColor = False
        Me.imgStatsType2Tab1.BackColor = System.Drawing.Color.Silver
        Me.imgStatsType2Tab1.Text = "Totals"
        Me.imgStatsType2Tab1.Visible = False
        '
        'imgStatsType2Tab2
        '
        Me.imgStatsType2Tab2.Location = New System.Drawing.Point(354, 76)
        Me.imgStatsType2Tab2.Name = "imgStatsType2Tab2"
        Me.imgStatsType2Tab2.Size = New System.Drawing.Size(84, 23)
        Me.imgStatsType2Tab2.UseVisualStyleBackColor = False
        Me.imgStatsType2Tab2.Text = "Totals"
        Me.imgStatsType2Tab2.Visible = False
        Me.imgStatsType2Tab2.BackColor = System.Drawing.Color.Goldenrod
        '
        'imgStatsType3Tab1
        '
        Me.imgStatsType3Tab1.Location = New System.Drawing.Point(440, 76)
        Me.imgStatsType3Tab1.Name = "imgStatsType3Tab1"
        Me.imgStatsType3Tab1.Size = New System.Drawing.Size(84, 23)
        Me.imgStatsType3Tab1.UseVisualStyleBackColor = False
        Me.imgStatsType3Tab1.BackColor = System.Drawing.Color.Silver
        Me.imgStatsType3Tab1.Text = "Per 48"
        Me.imgStatsType3Tab1.Visible = False
        '
        'imgStatsType3Tab2
        '
        Me.imgStatsType3Tab2.Location = New System.Drawing.Point(440, 76)
        Me.imgStatsType3Tab2.Name = "imgStatsType3Tab2"
        Me.imgStatsType3Tab2.Size = New System.Drawing.Size(84, 23)
        Me.imgStatsType3Tab2.UseVisualStyleBackColor = False
        Me.imgStatsType3Tab2.Text = "Per 48"
        Me.imgStatsType3Tab2.Visible = False
        Me.imgStatsType3Tab2.BackColor = System.Drawing.Color.Goldenrod
        '
        'imgStatsSeasonTab1
        '
        Me.imgStatsSeasonTab1.Location = New System.Drawing.Point(526, 76)
        Me.imgStatsSeasonTab1.Name = "imgStatsSeasonTab1"
        Me.imgStatsSeasonTab1.Size = New System.Drawing.Size(84, 23)
        Me.imgStatsSeasonTab1.UseVisualStyleBackColor = False
        Me.imgStatsSeasonTab1.BackColor = System.Drawing.Color.Silver
        Me.imgStatsSeasonTab1.Text = "Season"
        Me.imgStatsSeasonTab1.Visible = False
        '
        'imgStatsSeasonTab2
        '
        Me.imgStatsSeasonTab2.Location = New System.Drawing.Point(526, 76)
        Me.imgStatsSeasonTab2.Name = "imgStatsSeasonTab2"
        Me.imgStatsSeasonTab2.Size = New System.Drawing.Size(84, 23)
        Me.imgStatsSeasonTab2.UseVisualStyleBackColor = False
        Me.imgStatsSeasonTab2.Text = "Season"
        Me.imgStatsSeasonTab2.Visible = False
        Me.imgStatsSeasonTab2.BackColor = System.Drawing.Color.Goldenrod
        '
        'imgStatsPostSeasonTab1
        '
        Me.imgStatsPostSeasonTab1.Location = New System.Drawing.Point(612, 76)
        Me.imgStatsPostSeasonTab1.Name = "imgStatsPostSeasonTab1"
        Me.imgStatsPostSeasonTab1.Size = New System.Drawing.Size(84, 23)
        Me.imgStatsPostSeasonTab1.UseVisualStyleBackColor = False
        Me.imgStatsPostSeasonTab1.BackColor = System.Drawing.Color.Silver
        Me.imgStatsPostSeasonTab1.Text = "Playoffs"
        Me.imgStatsPostSeasonTab1.Visible = False
        '
        'imgStatsPostSeasonTab2
        '
        Me.imgStatsPostSeasonTab2.Location = New System.Drawing.Point(612, 76)
        Me.imgStatsPostSeasonTab2.Name = "imgStatsPostSeasonTab2"
        Me.imgStatsPostSeasonTab2.Size = New System.Drawing.Size(84, 23)
        Me.imgStatsPostSeasonTab2.UseVisualStyleBackColor = False
        Me.imgStatsPostSeasonTab2.Text = "Playoffs"
        Me.imgStatsPostSeasonTab2.Visible = False
        Me.imgStatsPostSeasonTab2.BackColor = System.Drawing.Color.Goldenrod
        '
        'butTeamInfo
        '
        Me.butTeamInfo.Location = New System.Drawing.Point(700, 76)
        Me.butTeamInfo.Name = "butTeamInfo"
        Me.butTeamInfo.Size = New System.Drawing.Size(75, 23)
        Me.butTeamInfo.UseVisualStyleBackColor = False
        Me.butTeamInfo.BackColor = System.Drawing.Color.Silver
        Me.butTeamInfo.Text = "Team Info"
        '
        'butDepthChart
        '
        Me.butDepthChart.Location = New System.Drawing.Point(777, 76)
        Me.butDepthChart.Name = "butDepthChart"
        Me.butDepthChart.Size = New System.Drawing.Size(75, 23)
        Me.butDepthChart.UseVisualStyleBackColor = False
        Me.butDepthChart.BackColor = System.Drawing.Color.Silver
        Me.butDepthChart.Text = "Depth Chart"
        '
        'butSubMatrix
        '
        Me.butSubMatrix.Location = New System.Drawing.Point(854, 76)
        Me.butSubMatrix.Name = "butSubMatrix"
        Me.butSubMatrix.Size = New System.Drawing.Size(75, 23)
        Me.butSubMatrix.UseVisualStyleBackColor = False
        Me.butSubMatrix.BackColor = System.Drawing.Color.Silver
        Me.butSubMatrix.Text = "Sub Matrix"
        '
        'butKey
        '
        Me.butKey.Location = New System.Drawing.Point(931, 76)
        Me.butKey.Name = "butKey"
        Me.butKey.Size = New System.Drawing.Size(75, 23)
        Me.butKey.UseVisualStyleBackColor = False
        Me.butKey.BackColor = System.Drawing.Color.Silver
        Me.butKey.Text = "Key"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(700, 76)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.BackColor = System.Drawing.Color.Silver
        Me.Button4.Text = "Team Info"
        Me.Button4.Enabled = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(777, 76)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.UseVisualStyleBackColor = False
        Me.Button5.BackColor = System.Drawing.Color.Silver
        Me.Button5.Text = "Depth Chart"
        Me.Button5.Enabled = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(854, 76)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.UseVisualStyleBackColor = False
        Me.Button6.BackColor = System.Drawing.Color.Silver
        Me.Button6.Text = "Sub Matrix"
        Me.Button6.Enabled = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(931, 76)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button7.BackColor = System.Drawing.Color.Silver
        Me.Button7.Text = "Key"
        Me.Button7.Enabled = False
        '
        'fraCutWarning
        '
        Me.fraCutWarning.Location = New System.Drawing.Point(300, 150)
        Me.fraCutWarning.Name = "fraCutWarning"
        Me.fraCutWarning.Size = New System.Drawing.Size(420, 260)
        Me.fraCutWarning.Visible = False
        Me.fraCutWarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraCutWarning.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        '
        'fraExtension
        '
        Me.fraExtension.Location = New System.Drawing.Point(300, 150)
        Me.fraExtension.Name = "fraExtension"
        Me.fraExtension.Size = New System.Drawing.Size(420, 260)
        Me.fraExtension.Visible = False
        Me.fraExtension.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraExtension.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        '
        'fraRenounce
        '
        Me.fraRenounce.Location = New System.Drawing.Point(300, 150)
        Me.fraRenounce.Name = "fraRenounce"
        Me.fraRenounce.Size = New System.Drawing.Size(420, 260)
        Me.fraRenounce.Visible = False
        Me.fraRenounce.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraRenounce.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        '
        'fraRookieOption
        '
        Me.fraRookieOption.Location = New System.Drawing.Point(300, 150)
        Me.fraRookieOption.Name = "fraRookieOption"
        Me.fraRookieOption.Size = New System.Drawing.Size(420, 260)
        Me.fraRookieOption.Visible = False
        Me.fraRookieOption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraRookieOption.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        '
        'fraSignPick
        '
        Me.fraSignPick.Location = New System.Drawing.Point(300, 150)
        Me.fraSignPick.Name = "fraSignPick"
        Me.fraSignPick.Size = New System.Drawing.Size(420, 260)
        Me.fraSignPick.Visible = False
        Me.fraSignPick.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraSignPick.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        '
        'fraInjuryReport
        '
        Me.fraInjuryReport.Location = New System.Drawing.Point(300, 150)
        Me.fraInjuryReport.Name = "fraInjuryReport"
        Me.fraInjuryReport.Size = New System.Drawing.Size(420, 260)
        Me.fraInjuryReport.Visible = False
        Me.fraInjuryReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraInjuryReport.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        '
        'fraHelp
        '
        Me.fraHelp.Location = New System.Drawing.Point(41, 319)
        Me.fraHelp.Name = "fraHelp"
        Me.fraHelp.Size = New System.Drawing.Size(260, 120)
        Me.fraHelp.Visible = False
        Me.fraHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraHelp.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        '
        'fraStrategies
        '
        Me.fraStrategies.Location = New System.Drawing.Point(305, 102)
        Me.fraStrategies.Name = "fraStrategies"
        Me.fraStrategies.Size = New System.Drawing.Size(390, 330)
        Me.fraStrategies.Visible = False
        Me.fraStrategies.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraStrategies.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        '
        'RatingsGrid
        '
        Me.RatingsGrid.Location = New System.Drawing.Point(5, 102)
        Me.RatingsGrid.Name = "RatingsGrid"
        Me.RatingsGrid.Size = New System.Drawing.Size(690, 330)
        Me.RatingsGrid.AllowUserToAddRows = False
        Me.RatingsGrid.AllowUserToDeleteRows = False
        Me.RatingsGrid.AllowUserToResizeRows = False
        Me.RatingsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.RatingsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.RatingsGrid.MultiSelect = False
        Me.RatingsGrid.ReadOnly = True
        Me.RatingsGrid.RowHeadersVisible = False
        Me.RatingsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RatingsGrid.Visible = False
        '
        'StatsGrid1
        '
        Me.StatsGrid1.Location = New System.Drawing.Point(5, 102)
        Me.StatsGrid1.Name = "StatsGrid1"
        Me.StatsGrid1.Size = New System.Drawing.Size(690, 330)
        Me.StatsGrid1.AllowUserToAddRows = False
        Me.StatsGrid1.AllowUserToDeleteRows = False
        Me.StatsGrid1.AllowUserToResizeRows = False
        Me.StatsGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StatsGrid1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.StatsGrid1.MultiSelect = False
        Me.StatsGrid1.ReadOnly = True
        Me.StatsGrid1.RowHeadersVisible = False
        Me.StatsGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StatsGrid1.Visible = False
        '
        'StatsGrid2
        '
        Me.StatsGrid2.Location = New System.Drawing.Point(5, 102)
        Me.StatsGrid2.Name = "StatsGrid2"
        Me.StatsGrid2.Size = New System.Drawing.Size(690, 330)
        Me.StatsGrid2.AllowUserToAddRows = False
        Me.StatsGrid2.AllowUserToDeleteRows = False
        Me.StatsGrid2.AllowUserToResizeRows = False
        Me.StatsGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StatsGrid2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.StatsGrid2.MultiSelect = False
        Me.StatsGrid2.ReadOnly = True
        Me.StatsGrid2.RowHeadersVisible = False
        Me.StatsGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StatsGrid2.Visible = False
        '
        'StatsGrid3
        '
        Me.StatsGrid3.Location = New System.Drawing.Point(5, 102)
        Me.StatsGrid3.Name = "StatsGrid3"
        Me.StatsGrid3.Size = New System.Drawing.Size(690, 330)
        Me.StatsGrid3.AllowUserToAddRows = False
        Me.StatsGrid3.AllowUserToDeleteRows = False
        Me.StatsGrid3.AllowUserToResizeRows = False
        Me.StatsGrid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StatsGrid3.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.StatsGrid3.MultiSelect = False
        Me.StatsGrid3.ReadOnly = True
        Me.StatsGrid3.RowHeadersVisible = False
        Me.StatsGrid3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StatsGrid3.Visible = False
        '
        'ContractsGrid
        '
        Me.ContractsGrid.Location = New System.Drawing.Point(5, 102)
        Me.ContractsGrid.Name = "ContractsGrid"
        Me.ContractsGrid.Size = New System.Drawing.Size(690, 330)
        Me.ContractsGrid.AllowUserToAddRows = False
        Me.ContractsGrid.AllowUserToDeleteRows = False
        Me.ContractsGrid.AllowUserToResizeRows = False
        Me.ContractsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ContractsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ContractsGrid.MultiSelect = False
        Me.ContractsGrid.ReadOnly = True
        Me.ContractsGrid.RowHeadersVisible = False
        Me.ContractsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ContractsGrid.Visible = False
        '
        'TeamStatsGrid
        '
        Me.TeamStatsGrid.Location = New System.Drawing.Point(5, 102)
        Me.TeamStatsGrid.Name = "TeamStatsGrid"
        Me.TeamStatsGrid.Size = New System.Drawing.Size(690, 330)
        Me.TeamStatsGrid.AllowUserToAddRows = False
        Me.TeamStatsGrid.AllowUserToDeleteRows = False
        Me.TeamStatsGrid.AllowUserToResizeRows = False
        Me.TeamStatsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TeamStatsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TeamStatsGrid.MultiSelect = False
        Me.TeamStatsGrid.ReadOnly = True
        Me.TeamStatsGrid.RowHeadersVisible = False
        Me.TeamStatsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TeamStatsGrid.Visible = False
        '
        'GeneralGrid
        '
        Me.GeneralGrid.Location = New System.Drawing.Point(5, 102)
        Me.GeneralGrid.Name = "GeneralGrid"
        Me.GeneralGrid.Size = New System.Drawing.Size(690, 330)
        Me.GeneralGrid.AllowUserToAddRows = False
        Me.GeneralGrid.AllowUserToDeleteRows = False
        Me.GeneralGrid.AllowUserToResizeRows = False
        Me.GeneralGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GeneralGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GeneralGrid.MultiSelect = False
        Me.GeneralGrid.ReadOnly = True
        Me.GeneralGrid.RowHeadersVisible = False
        Me.GeneralGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'fraTeamInfo
        '
        Me.fraTeamInfo.Location = New System.Drawing.Point(700, 102)
        Me.fraTeamInfo.Name = "fraTeamInfo"
        Me.fraTeamInfo.Size = New System.Drawing.Size(309, 360)
        Me.fraTeamInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraTeamInfo.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        '
        'fraDepthChart
        '
        Me.fraDepthChart.Location = New System.Drawing.Point(700, 102)
        Me.fraDepthChart.Name = "fraDepthChart"
        Me.fraDepthChart.Size = New System.Drawing.Size(309, 360)
        Me.fraDepthChart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraDepthChart.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        Me.fraDepthChart.Visible = False
        '
        'fraSubMatrix
        '
        Me.fraSubMatrix.Location = New System.Drawing.Point(700, 102)
        Me.fraSubMatrix.Name = "fraSubMatrix"
        Me.fraSubMatrix.Size = New System.Drawing.Size(309, 360)
        Me.fraSubMatrix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraSubMatrix.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        Me.fraSubMatrix.Visible = False
        '
        'fraKey
        '
        Me.fraKey.Location = New System.Drawing.Point(700, 102)
        Me.fraKey.Name = "fraKey"
        Me.fraKey.Size = New System.Drawing.Size(309, 360)
        Me.fraKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraKey.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        Me.fraKey.Visible = False
        '
        'butSignFA
        '
        Me.butSignFA.Location = New System.Drawing.Point(5, 440)
        Me.butSignFA.Name = "butSignFA"
        Me.butSignFA.Size = New System.Drawing.Size(75, 40)
        Me.butSignFA.UseVisualStyleBackColor = False
        Me.butSignFA.BackColor = System.Drawing.Color.Silver
        Me.butSignFA.Text = "Sign Free Agent"
        '
        'butTrade
        '
        Me.butTrade.Location = New System.Drawing.Point(82, 440)
        Me.butTrade.Name = "butTrade"
        Me.butTrade.Size = New System.Drawing.Size(75, 40)
        Me.butTrade.UseVisualStyleBackColor = False
        Me.butTrade.BackColor = System.Drawing.Color.Silver
        Me.butTrade.Text = "Trade"
        '
        'butCutPlayer
        '
        Me.butCutPlayer.Location = New System.Drawing.Point(159, 440)
        Me.butCutPlayer.Name = "butCutPlayer"
        Me.butCutPlayer.Size = New System.Drawing.Size(75, 40)
        Me.butCutPlayer.UseVisualStyleBackColor = False
        Me.butCutPlayer.BackColor = System.Drawing.Color.Silver
        Me.butCutPlayer.Text = "Release"
        '
        'butAssign
        '
        Me.butAssign.Location = New System.Drawing.Point(236, 440)
        Me.butAssign.Name = "butAssign"
        Me.butAssign.Size = New System.Drawing.Size(75, 40)
        Me.butAssign.UseVisualStyleBackColor = False
        Me.butAssign.BackColor = System.Drawing.Color.Silver
        Me.butAssign.Text = "Assign to D-League"
        '
        'butRenounce
        '
        Me.butRenounce.Location = New System.Drawing.Point(313, 440)
        Me.butRenounce.Name = "butRenounce"
        Me.butRenounce.Size = New System.Drawing.Size(75, 40)
        Me.butRenounce.UseVisualStyleBackColor = False
        Me.butRenounce.BackColor = System.Drawing.Color.Silver
        Me.butRenounce.Text = "Renounce"
        '
        'butRookieOption
        '
        Me.butRookieOption.Location = New System.Drawing.Point(390, 440)
        Me.butRookieOption.Name = "butRookieOption"
        Me.butRookieOption.Size = New System.Drawing.Size(75, 40)
        Me.butRookieOption.UseVisualStyleBackColor = False
        Me.butRookieOption.BackColor = System.Drawing.Color.Silver
        Me.butRookieOption.Text = "Exercise Option"
        '
        'butSignDraftPick
        '
        Me.butSignDraftPick.Location = New System.Drawing.Point(467, 440)
        Me.butSignDraftPick.Name = "butSignDraftPick"
        Me.butSignDraftPick.Size = New System.Drawing.Size(75, 40)
        Me.butSignDraftPick.UseVisualStyleBackColor = False
        Me.butSignDraftPick.BackColor = System.Drawing.Color.Silver
        Me.butSignDraftPick.Text = "Contract Offer"
        '
        'butExtension
        '
        Me.butExtension.Location = New System.Drawing.Point(544, 440)
        Me.butExtension.Name = "butExtension"
        Me.butExtension.Size = New System.Drawing.Size(75, 40)
        Me.butExtension.UseVisualStyleBackColor = False
        Me.butExtension.BackColor = System.Drawing.Color.Silver
        Me.butExtension.Text = "Extension"
        '
        'butInjury
        '
        Me.butInjury.Location = New System.Drawing.Point(621, 440)
        Me.butInjury.Name = "butInjury"
        Me.butInjury.Size = New System.Drawing.Size(75, 40)
        Me.butInjury.UseVisualStyleBackColor = False
        Me.butInjury.BackColor = System.Drawing.Color.Silver
        Me.butInjury.Text = "Injury Report"
        '
        'butRecall
        '
        Me.butRecall.Location = New System.Drawing.Point(236, 440)
        Me.butRecall.Name = "butRecall"
        Me.butRecall.Size = New System.Drawing.Size(75, 40)
        Me.butRecall.UseVisualStyleBackColor = False
        Me.butRecall.BackColor = System.Drawing.Color.Silver
        Me.butRecall.Text = "Recall"
        Me.butRecall.Visible = False
        '
        'imgTeamLogo1
        '
        Me.imgTeamLogo1.Location = New System.Drawing.Point(10, 10)
        Me.imgTeamLogo1.Name = "imgTeamLogo1"
        Me.imgTeamLogo1.Size = New System.Drawing.Size(80, 80)
        Me.imgTeamLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'labCityName
        '
        Me.labCityName.Location = New System.Drawing.Point(100, 10)
        Me.labCityName.Name = "labCityName"
        Me.labCityName.Size = New System.Drawing.Size(200, 20)
        Me.labCityName.ForeColor = System.Drawing.Color.White
        Me.labCityName.BackColor = System.Drawing.Color.Transparent
        '
        'labTeamName
        '
        Me.labTeamName.Location = New System.Drawing.Point(100, 34)
        Me.labTeamName.Name = "labTeamName"
        Me.labTeamName.Size = New System.Drawing.Size(200, 20)
        Me.labTeamName.ForeColor = System.Drawing.Color.White
        Me.labTeamName.BackColor = System.Drawing.Color.Transparent
        '
        'labRecord
        '
        Me.labRecord.Location = New System.Drawing.Point(100, 58)
        Me.labRecord.Name = "labRecord"
        Me.labRecord.Size = New System.Drawing.Size(200, 20)
        Me.labRecord.ForeColor = System.Drawing.Color.White
        Me.labRecord.BackColor = System.Drawing.Color.Transparent
        '
        'lab
        '
        Me.lab.Location = New System.Drawing.Point(100, 82)
        Me.lab.Name = "lab"
        Me.lab.Size = New System.Drawing.Size(200, 20)
        Me.lab.ForeColor = System.Drawing.Color.White
        Me.lab.BackColor = System.Drawing.Color.Transparent
        '
        'labAway
        '
        Me.labAway.Location = New System.Drawing.Point(100, 106)
        Me.labAway.Name = "labAway"
        Me.labAway.Size = New System.Drawing.Size(200, 20)
        Me.labAway.ForeColor = System.Drawing.Color.White
        Me.labAway.BackColor = System.Drawing.Color.Transparent
        '
        'labDivision
        '
        Me.labDivision.Location = New System.Drawing.Point(100, 130)
        Me.labDivision.Name = "labDivision"
        Me.labDivision.Size = New System.Drawing.Size(200, 20)
        Me.labDivision.ForeColor = System.Drawing.Color.White
        Me.labDivision.BackColor = System.Drawing.Color.Transparent
        '
        'labSalary
        '
        Me.labSalary.Location = New System.Drawing.Point(100, 154)
        Me.labSalary.Name = "labSalary"
        Me.labSalary.Size = New System.Drawing.Size(200, 20)
        Me.labSalary.ForeColor = System.Drawing.Color.White
        Me.labSalary.BackColor = System.Drawing.Color.Transparent
        '
        'labCapStatus
        '
        Me.labCapStatus.Location = New System.Drawing.Point(100, 178)
        Me.labCapStatus.Name = "labCapStatus"
        Me.labCapStatus.Size = New System.Drawing.Size(200, 20)
        Me.labCapStatus.ForeColor = System.Drawing.Color.White
        Me.labCapStatus.BackColor = System.Drawing.Color.Transparent
        '
        'labPlayer1
        '
        Me.labPlayer1.Location = New System.Drawing.Point(4, 8)
        Me.labPlayer1.Name = "labPlayer1"
        Me.labPlayer1.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer1.ForeColor = System.Drawing.Color.White
        Me.labPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1.AllowDrop = True
        '
        'chkPG1
        '
        Me.chkPG1.Location = New System.Drawing.Point(134, 8)
        Me.chkPG1.Name = "chkPG1"
        Me.chkPG1.Size = New System.Drawing.Size(20, 20)
        Me.chkPG1.ForeColor = System.Drawing.Color.White
        '
        'chkSG1
        '
        Me.chkSG1.Location = New System.Drawing.Point(158, 8)
        Me.chkSG1.Name = "chkSG1"
        Me.chkSG1.Size = New System.Drawing.Size(20, 20)
        Me.chkSG1.ForeColor = System.Drawing.Color.White
        '
        'chkSF1
        '
        Me.chkSF1.Location = New System.Drawing.Point(182, 8)
        Me.chkSF1.Name = "chkSF1"
        Me.chkSF1.Size = New System.Drawing.Size(20, 20)
        Me.chkSF1.ForeColor = System.Drawing.Color.White
        '
        'chkPF1
        '
        Me.chkPF1.Location = New System.Drawing.Point(206, 8)
        Me.chkPF1.Name = "chkPF1"
        Me.chkPF1.Size = New System.Drawing.Size(20, 20)
        Me.chkPF1.ForeColor = System.Drawing.Color.White
        '
        'chkC1
        '
        Me.chkC1.Location = New System.Drawing.Point(230, 8)
        Me.chkC1.Name = "chkC1"
        Me.chkC1.Size = New System.Drawing.Size(20, 20)
        Me.chkC1.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut1
        '
        Me.txtSubOut1.Location = New System.Drawing.Point(258, 8)
        Me.txtSubOut1.Name = "txtSubOut1"
        Me.txtSubOut1.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer2
        '
        Me.labPlayer2.Location = New System.Drawing.Point(4, 30)
        Me.labPlayer2.Name = "labPlayer2"
        Me.labPlayer2.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer2.ForeColor = System.Drawing.Color.White
        Me.labPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2.AllowDrop = True
        '
        'chkPG2
        '
        Me.chkPG2.Location = New System.Drawing.Point(134, 30)
        Me.chkPG2.Name = "chkPG2"
        Me.chkPG2.Size = New System.Drawing.Size(20, 20)
        Me.chkPG2.ForeColor = System.Drawing.Color.White
        '
        'chkSG2
        '
        Me.chkSG2.Location = New System.Drawing.Point(158, 30)
        Me.chkSG2.Name = "chkSG2"
        Me.chkSG2.Size = New System.Drawing.Size(20, 20)
        Me.chkSG2.ForeColor = System.Drawing.Color.White
        '
        'chkSF2
        '
        Me.chkSF2.Location = New System.Drawing.Point(182, 30)
        Me.chkSF2.Name = "chkSF2"
        Me.chkSF2.Size = New System.Drawing.Size(20, 20)
        Me.chkSF2.ForeColor = System.Drawing.Color.White
        '
        'chkPF2
        '
        Me.chkPF2.Location = New System.Drawing.Point(206, 30)
        Me.chkPF2.Name = "chkPF2"
        Me.chkPF2.Size = New System.Drawing.Size(20, 20)
        Me.chkPF2.ForeColor = System.Drawing.Color.White
        '
        'chkC2
        '
        Me.chkC2.Location = New System.Drawing.Point(230, 30)
        Me.chkC2.Name = "chkC2"
        Me.chkC2.Size = New System.Drawing.Size(20, 20)
        Me.chkC2.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut2
        '
        Me.txtSubOut2.Location = New System.Drawing.Point(258, 30)
        Me.txtSubOut2.Name = "txtSubOut2"
        Me.txtSubOut2.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer3
        '
        Me.labPlayer3.Location = New System.Drawing.Point(4, 52)
        Me.labPlayer3.Name = "labPlayer3"
        Me.labPlayer3.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer3.ForeColor = System.Drawing.Color.White
        Me.labPlayer3.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer3.AllowDrop = True
        '
        'chkPG3
        '
        Me.chkPG3.Location = New System.Drawing.Point(134, 52)
        Me.chkPG3.Name = "chkPG3"
        Me.chkPG3.Size = New System.Drawing.Size(20, 20)
        Me.chkPG3.ForeColor = System.Drawing.Color.White
        '
        'chkSG3
        '
        Me.chkSG3.Location = New System.Drawing.Point(158, 52)
        Me.chkSG3.Name = "chkSG3"
        Me.chkSG3.Size = New System.Drawing.Size(20, 20)
        Me.chkSG3.ForeColor = System.Drawing.Color.White
        '
        'chkSF3
        '
        Me.chkSF3.Location = New System.Drawing.Point(182, 52)
        Me.chkSF3.Name = "chkSF3"
        Me.chkSF3.Size = New System.Drawing.Size(20, 20)
        Me.chkSF3.ForeColor = System.Drawing.Color.White
        '
        'chkPF3
        '
        Me.chkPF3.Location = New System.Drawing.Point(206, 52)
        Me.chkPF3.Name = "chkPF3"
        Me.chkPF3.Size = New System.Drawing.Size(20, 20)
        Me.chkPF3.ForeColor = System.Drawing.Color.White
        '
        'chkC3
        '
        Me.chkC3.Location = New System.Drawing.Point(230, 52)
        Me.chkC3.Name = "chkC3"
        Me.chkC3.Size = New System.Drawing.Size(20, 20)
        Me.chkC3.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut3
        '
        Me.txtSubOut3.Location = New System.Drawing.Point(258, 52)
        Me.txtSubOut3.Name = "txtSubOut3"
        Me.txtSubOut3.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer4
        '
        Me.labPlayer4.Location = New System.Drawing.Point(4, 74)
        Me.labPlayer4.Name = "labPlayer4"
        Me.labPlayer4.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer4.ForeColor = System.Drawing.Color.White
        Me.labPlayer4.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer4.AllowDrop = True
        '
        'chkPG4
        '
        Me.chkPG4.Location = New System.Drawing.Point(134, 74)
        Me.chkPG4.Name = "chkPG4"
        Me.chkPG4.Size = New System.Drawing.Size(20, 20)
        Me.chkPG4.ForeColor = System.Drawing.Color.White
        '
        'chkSG4
        '
        Me.chkSG4.Location = New System.Drawing.Point(158, 74)
        Me.chkSG4.Name = "chkSG4"
        Me.chkSG4.Size = New System.Drawing.Size(20, 20)
        Me.chkSG4.ForeColor = System.Drawing.Color.White
        '
        'chkSF4
        '
        Me.chkSF4.Location = New System.Drawing.Point(182, 74)
        Me.chkSF4.Name = "chkSF4"
        Me.chkSF4.Size = New System.Drawing.Size(20, 20)
        Me.chkSF4.ForeColor = System.Drawing.Color.White
        '
        'chkPF4
        '
        Me.chkPF4.Location = New System.Drawing.Point(206, 74)
        Me.chkPF4.Name = "chkPF4"
        Me.chkPF4.Size = New System.Drawing.Size(20, 20)
        Me.chkPF4.ForeColor = System.Drawing.Color.White
        '
        'chkC4
        '
        Me.chkC4.Location = New System.Drawing.Point(230, 74)
        Me.chkC4.Name = "chkC4"
        Me.chkC4.Size = New System.Drawing.Size(20, 20)
        Me.chkC4.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut4
        '
        Me.txtSubOut4.Location = New System.Drawing.Point(258, 74)
        Me.txtSubOut4.Name = "txtSubOut4"
        Me.txtSubOut4.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer5
        '
        Me.labPlayer5.Location = New System.Drawing.Point(4, 96)
        Me.labPlayer5.Name = "labPlayer5"
        Me.labPlayer5.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer5.ForeColor = System.Drawing.Color.White
        Me.labPlayer5.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer5.AllowDrop = True
        '
        'chkPG5
        '
        Me.chkPG5.Location = New System.Drawing.Point(134, 96)
        Me.chkPG5.Name = "chkPG5"
        Me.chkPG5.Size = New System.Drawing.Size(20, 20)
        Me.chkPG5.ForeColor = System.Drawing.Color.White
        '
        'chkSG5
        '
        Me.chkSG5.Location = New System.Drawing.Point(158, 96)
        Me.chkSG5.Name = "chkSG5"
        Me.chkSG5.Size = New System.Drawing.Size(20, 20)
        Me.chkSG5.ForeColor = System.Drawing.Color.White
        '
        'chkSF5
        '
        Me.chkSF5.Location = New System.Drawing.Point(182, 96)
        Me.chkSF5.Name = "chkSF5"
        Me.chkSF5.Size = New System.Drawing.Size(20, 20)
        Me.chkSF5.ForeColor = System.Drawing.Color.White
        '
        'chkPF5
        '
        Me.chkPF5.Location = New System.Drawing.Point(206, 96)
        Me.chkPF5.Name = "chkPF5"
        Me.chkPF5.Size = New System.Drawing.Size(20, 20)
        Me.chkPF5.ForeColor = System.Drawing.Color.White
        '
        'chkC5
        '
        Me.chkC5.Location = New System.Drawing.Point(230, 96)
        Me.chkC5.Name = "chkC5"
        Me.chkC5.Size = New System.Drawing.Size(20, 20)
        Me.chkC5.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut5
        '
        Me.txtSubOut5.Location = New System.Drawing.Point(258, 96)
        Me.txtSubOut5.Name = "txtSubOut5"
        Me.txtSubOut5.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer6
        '
        Me.labPlayer6.Location = New System.Drawing.Point(4, 118)
        Me.labPlayer6.Name = "labPlayer6"
        Me.labPlayer6.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer6.ForeColor = System.Drawing.Color.White
        Me.labPlayer6.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer6.AllowDrop = True
        '
        'chkPG6
        '
        Me.chkPG6.Location = New System.Drawing.Point(134, 118)
        Me.chkPG6.Name = "chkPG6"
        Me.chkPG6.Size = New System.Drawing.Size(20, 20)
        Me.chkPG6.ForeColor = System.Drawing.Color.White
        '
        'chkSG6
        '
        Me.chkSG6.Location = New System.Drawing.Point(158, 118)
        Me.chkSG6.Name = "chkSG6"
        Me.chkSG6.Size = New System.Drawing.Size(20, 20)
        Me.chkSG6.ForeColor = System.Drawing.Color.White
        '
        'chkSF6
        '
        Me.chkSF6.Location = New System.Drawing.Point(182, 118)
        Me.chkSF6.Name = "chkSF6"
        Me.chkSF6.Size = New System.Drawing.Size(20, 20)
        Me.chkSF6.ForeColor = System.Drawing.Color.White
        '
        'chkPF6
        '
        Me.chkPF6.Location = New System.Drawing.Point(206, 118)
        Me.chkPF6.Name = "chkPF6"
        Me.chkPF6.Size = New System.Drawing.Size(20, 20)
        Me.chkPF6.ForeColor = System.Drawing.Color.White
        '
        'chkC6
        '
        Me.chkC6.Location = New System.Drawing.Point(230, 118)
        Me.chkC6.Name = "chkC6"
        Me.chkC6.Size = New System.Drawing.Size(20, 20)
        Me.chkC6.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut6
        '
        Me.txtSubOut6.Location = New System.Drawing.Point(258, 118)
        Me.txtSubOut6.Name = "txtSubOut6"
        Me.txtSubOut6.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer7
        '
        Me.labPlayer7.Location = New System.Drawing.Point(4, 140)
        Me.labPlayer7.Name = "labPlayer7"
        Me.labPlayer7.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer7.ForeColor = System.Drawing.Color.White
        Me.labPlayer7.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer7.AllowDrop = True
        '
        'chkPG7
        '
        Me.chkPG7.Location = New System.Drawing.Point(134, 140)
        Me.chkPG7.Name = "chkPG7"
        Me.chkPG7.Size = New System.Drawing.Size(20, 20)
        Me.chkPG7.ForeColor = System.Drawing.Color.White
        '
        'chkSG7
        '
        Me.chkSG7.Location = New System.Drawing.Point(158, 140)
        Me.chkSG7.Name = "chkSG7"
        Me.chkSG7.Size = New System.Drawing.Size(20, 20)
        Me.chkSG7.ForeColor = System.Drawing.Color.White
        '
        'chkSF7
        '
        Me.chkSF7.Location = New System.Drawing.Point(182, 140)
        Me.chkSF7.Name = "chkSF7"
        Me.chkSF7.Size = New System.Drawing.Size(20, 20)
        Me.chkSF7.ForeColor = System.Drawing.Color.White
        '
        'chkPF7
        '
        Me.chkPF7.Location = New System.Drawing.Point(206, 140)
        Me.chkPF7.Name = "chkPF7"
        Me.chkPF7.Size = New System.Drawing.Size(20, 20)
        Me.chkPF7.ForeColor = System.Drawing.Color.White
        '
        'chkC7
        '
        Me.chkC7.Location = New System.Drawing.Point(230, 140)
        Me.chkC7.Name = "chkC7"
        Me.chkC7.Size = New System.Drawing.Size(20, 20)
        Me.chkC7.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut7
        '
        Me.txtSubOut7.Location = New System.Drawing.Point(258, 140)
        Me.txtSubOut7.Name = "txtSubOut7"
        Me.txtSubOut7.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer8
        '
        Me.labPlayer8.Location = New System.Drawing.Point(4, 162)
        Me.labPlayer8.Name = "labPlayer8"
        Me.labPlayer8.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer8.ForeColor = System.Drawing.Color.White
        Me.labPlayer8.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer8.AllowDrop = True
        '
        'chkPG8
        '
        Me.chkPG8.Location = New System.Drawing.Point(134, 162)
        Me.chkPG8.Name = "chkPG8"
        Me.chkPG8.Size = New System.Drawing.Size(20, 20)
        Me.chkPG8.ForeColor = System.Drawing.Color.White
        '
        'chkSG8
        '
        Me.chkSG8.Location = New System.Drawing.Point(158, 162)
        Me.chkSG8.Name = "chkSG8"
        Me.chkSG8.Size = New System.Drawing.Size(20, 20)
        Me.chkSG8.ForeColor = System.Drawing.Color.White
        '
        'chkSF8
        '
        Me.chkSF8.Location = New System.Drawing.Point(182, 162)
        Me.chkSF8.Name = "chkSF8"
        Me.chkSF8.Size = New System.Drawing.Size(20, 20)
        Me.chkSF8.ForeColor = System.Drawing.Color.White
        '
        'chkPF8
        '
        Me.chkPF8.Location = New System.Drawing.Point(206, 162)
        Me.chkPF8.Name = "chkPF8"
        Me.chkPF8.Size = New System.Drawing.Size(20, 20)
        Me.chkPF8.ForeColor = System.Drawing.Color.White
        '
        'chkC8
        '
        Me.chkC8.Location = New System.Drawing.Point(230, 162)
        Me.chkC8.Name = "chkC8"
        Me.chkC8.Size = New System.Drawing.Size(20, 20)
        Me.chkC8.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut8
        '
        Me.txtSubOut8.Location = New System.Drawing.Point(258, 162)
        Me.txtSubOut8.Name = "txtSubOut8"
        Me.txtSubOut8.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer9
        '
        Me.labPlayer9.Location = New System.Drawing.Point(4, 184)
        Me.labPlayer9.Name = "labPlayer9"
        Me.labPlayer9.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer9.ForeColor = System.Drawing.Color.White
        Me.labPlayer9.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer9.AllowDrop = True
        '
        'chkPG9
        '
        Me.chkPG9.Location = New System.Drawing.Point(134, 184)
        Me.chkPG9.Name = "chkPG9"
        Me.chkPG9.Size = New System.Drawing.Size(20, 20)
        Me.chkPG9.ForeColor = System.Drawing.Color.White
        '
        'chkSG9
        '
        Me.chkSG9.Location = New System.Drawing.Point(158, 184)
        Me.chkSG9.Name = "chkSG9"
        Me.chkSG9.Size = New System.Drawing.Size(20, 20)
        Me.chkSG9.ForeColor = System.Drawing.Color.White
        '
        'chkSF9
        '
        Me.chkSF9.Location = New System.Drawing.Point(182, 184)
        Me.chkSF9.Name = "chkSF9"
        Me.chkSF9.Size = New System.Drawing.Size(20, 20)
        Me.chkSF9.ForeColor = System.Drawing.Color.White
        '
        'chkPF9
        '
        Me.chkPF9.Location = New System.Drawing.Point(206, 184)
        Me.chkPF9.Name = "chkPF9"
        Me.chkPF9.Size = New System.Drawing.Size(20, 20)
        Me.chkPF9.ForeColor = System.Drawing.Color.White
        '
        'chkC9
        '
        Me.chkC9.Location = New System.Drawing.Point(230, 184)
        Me.chkC9.Name = "chkC9"
        Me.chkC9.Size = New System.Drawing.Size(20, 20)
        Me.chkC9.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut9
        '
        Me.txtSubOut9.Location = New System.Drawing.Point(258, 184)
        Me.txtSubOut9.Name = "txtSubOut9"
        Me.txtSubOut9.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer10
        '
        Me.labPlayer10.Location = New System.Drawing.Point(4, 206)
        Me.labPlayer10.Name = "labPlayer10"
        Me.labPlayer10.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer10.ForeColor = System.Drawing.Color.White
        Me.labPlayer10.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer10.AllowDrop = True
        '
        'chkPG10
        '
        Me.chkPG10.Location = New System.Drawing.Point(134, 206)
        Me.chkPG10.Name = "chkPG10"
        Me.chkPG10.Size = New System.Drawing.Size(20, 20)
        Me.chkPG10.ForeColor = System.Drawing.Color.White
        '
        'chkSG10
        '
        Me.chkSG10.Location = New System.Drawing.Point(158, 206)
        Me.chkSG10.Name = "chkSG10"
        Me.chkSG10.Size = New System.Drawing.Size(20, 20)
        Me.chkSG10.ForeColor = System.Drawing.Color.White
        '
        'chkSF10
        '
        Me.chkSF10.Location = New System.Drawing.Point(182, 206)
        Me.chkSF10.Name = "chkSF10"
        Me.chkSF10.Size = New System.Drawing.Size(20, 20)
        Me.chkSF10.ForeColor = System.Drawing.Color.White
        '
        'chkPF10
        '
        Me.chkPF10.Location = New System.Drawing.Point(206, 206)
        Me.chkPF10.Name = "chkPF10"
        Me.chkPF10.Size = New System.Drawing.Size(20, 20)
        Me.chkPF10.ForeColor = System.Drawing.Color.White
        '
        'chkC10
        '
        Me.chkC10.Location = New System.Drawing.Point(230, 206)
        Me.chkC10.Name = "chkC10"
        Me.chkC10.Size = New System.Drawing.Size(20, 20)
        Me.chkC10.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut10
        '
        Me.txtSubOut10.Location = New System.Drawing.Point(258, 206)
        Me.txtSubOut10.Name = "txtSubOut10"
        Me.txtSubOut10.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer11
        '
        Me.labPlayer11.Location = New System.Drawing.Point(4, 228)
        Me.labPlayer11.Name = "labPlayer11"
        Me.labPlayer11.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer11.ForeColor = System.Drawing.Color.White
        Me.labPlayer11.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer11.AllowDrop = True
        '
        'chkPG11
        '
        Me.chkPG11.Location = New System.Drawing.Point(134, 228)
        Me.chkPG11.Name = "chkPG11"
        Me.chkPG11.Size = New System.Drawing.Size(20, 20)
        Me.chkPG11.ForeColor = System.Drawing.Color.White
        '
        'chkSG11
        '
        Me.chkSG11.Location = New System.Drawing.Point(158, 228)
        Me.chkSG11.Name = "chkSG11"
        Me.chkSG11.Size = New System.Drawing.Size(20, 20)
        Me.chkSG11.ForeColor = System.Drawing.Color.White
        '
        'chkSF11
        '
        Me.chkSF11.Location = New System.Drawing.Point(182, 228)
        Me.chkSF11.Name = "chkSF11"
        Me.chkSF11.Size = New System.Drawing.Size(20, 20)
        Me.chkSF11.ForeColor = System.Drawing.Color.White
        '
        'chkPF11
        '
        Me.chkPF11.Location = New System.Drawing.Point(206, 228)
        Me.chkPF11.Name = "chkPF11"
        Me.chkPF11.Size = New System.Drawing.Size(20, 20)
        Me.chkPF11.ForeColor = System.Drawing.Color.White
        '
        'chkC11
        '
        Me.chkC11.Location = New System.Drawing.Point(230, 228)
        Me.chkC11.Name = "chkC11"
        Me.chkC11.Size = New System.Drawing.Size(20, 20)
        Me.chkC11.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut11
        '
        Me.txtSubOut11.Location = New System.Drawing.Point(258, 228)
        Me.txtSubOut11.Name = "txtSubOut11"
        Me.txtSubOut11.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer12
        '
        Me.labPlayer12.Location = New System.Drawing.Point(4, 250)
        Me.labPlayer12.Name = "labPlayer12"
        Me.labPlayer12.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer12.ForeColor = System.Drawing.Color.White
        Me.labPlayer12.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer12.AllowDrop = True
        '
        'chkPG12
        '
        Me.chkPG12.Location = New System.Drawing.Point(134, 250)
        Me.chkPG12.Name = "chkPG12"
        Me.chkPG12.Size = New System.Drawing.Size(20, 20)
        Me.chkPG12.ForeColor = System.Drawing.Color.White
        '
        'chkSG12
        '
        Me.chkSG12.Location = New System.Drawing.Point(158, 250)
        Me.chkSG12.Name = "chkSG12"
        Me.chkSG12.Size = New System.Drawing.Size(20, 20)
        Me.chkSG12.ForeColor = System.Drawing.Color.White
        '
        'chkSF12
        '
        Me.chkSF12.Location = New System.Drawing.Point(182, 250)
        Me.chkSF12.Name = "chkSF12"
        Me.chkSF12.Size = New System.Drawing.Size(20, 20)
        Me.chkSF12.ForeColor = System.Drawing.Color.White
        '
        'chkPF12
        '
        Me.chkPF12.Location = New System.Drawing.Point(206, 250)
        Me.chkPF12.Name = "chkPF12"
        Me.chkPF12.Size = New System.Drawing.Size(20, 20)
        Me.chkPF12.ForeColor = System.Drawing.Color.White
        '
        'chkC12
        '
        Me.chkC12.Location = New System.Drawing.Point(230, 250)
        Me.chkC12.Name = "chkC12"
        Me.chkC12.Size = New System.Drawing.Size(20, 20)
        Me.chkC12.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut12
        '
        Me.txtSubOut12.Location = New System.Drawing.Point(258, 250)
        Me.txtSubOut12.Name = "txtSubOut12"
        Me.txtSubOut12.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer13
        '
        Me.labPlayer13.Location = New System.Drawing.Point(4, 272)
        Me.labPlayer13.Name = "labPlayer13"
        Me.labPlayer13.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer13.ForeColor = System.Drawing.Color.White
        Me.labPlayer13.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer13.AllowDrop = True
        '
        'chkPG13
        '
        Me.chkPG13.Location = New System.Drawing.Point(134, 272)
        Me.chkPG13.Name = "chkPG13"
        Me.chkPG13.Size = New System.Drawing.Size(20, 20)
        Me.chkPG13.ForeColor = System.Drawing.Color.White
        '
        'chkSG13
        '
        Me.chkSG13.Location = New System.Drawing.Point(158, 272)
        Me.chkSG13.Name = "chkSG13"
        Me.chkSG13.Size = New System.Drawing.Size(20, 20)
        Me.chkSG13.ForeColor = System.Drawing.Color.White
        '
        'chkSF13
        '
        Me.chkSF13.Location = New System.Drawing.Point(182, 272)
        Me.chkSF13.Name = "chkSF13"
        Me.chkSF13.Size = New System.Drawing.Size(20, 20)
        Me.chkSF13.ForeColor = System.Drawing.Color.White
        '
        'chkPF13
        '
        Me.chkPF13.Location = New System.Drawing.Point(206, 272)
        Me.chkPF13.Name = "chkPF13"
        Me.chkPF13.Size = New System.Drawing.Size(20, 20)
        Me.chkPF13.ForeColor = System.Drawing.Color.White
        '
        'chkC13
        '
        Me.chkC13.Location = New System.Drawing.Point(230, 272)
        Me.chkC13.Name = "chkC13"
        Me.chkC13.Size = New System.Drawing.Size(20, 20)
        Me.chkC13.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut13
        '
        Me.txtSubOut13.Location = New System.Drawing.Point(258, 272)
        Me.txtSubOut13.Name = "txtSubOut13"
        Me.txtSubOut13.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer14
        '
        Me.labPlayer14.Location = New System.Drawing.Point(4, 294)
        Me.labPlayer14.Name = "labPlayer14"
        Me.labPlayer14.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer14.ForeColor = System.Drawing.Color.White
        Me.labPlayer14.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer14.AllowDrop = True
        '
        'chkPG14
        '
        Me.chkPG14.Location = New System.Drawing.Point(134, 294)
        Me.chkPG14.Name = "chkPG14"
        Me.chkPG14.Size = New System.Drawing.Size(20, 20)
        Me.chkPG14.ForeColor = System.Drawing.Color.White
        '
        'chkSG14
        '
        Me.chkSG14.Location = New System.Drawing.Point(158, 294)
        Me.chkSG14.Name = "chkSG14"
        Me.chkSG14.Size = New System.Drawing.Size(20, 20)
        Me.chkSG14.ForeColor = System.Drawing.Color.White
        '
        'chkSF14
        '
        Me.chkSF14.Location = New System.Drawing.Point(182, 294)
        Me.chkSF14.Name = "chkSF14"
        Me.chkSF14.Size = New System.Drawing.Size(20, 20)
        Me.chkSF14.ForeColor = System.Drawing.Color.White
        '
        'chkPF14
        '
        Me.chkPF14.Location = New System.Drawing.Point(206, 294)
        Me.chkPF14.Name = "chkPF14"
        Me.chkPF14.Size = New System.Drawing.Size(20, 20)
        Me.chkPF14.ForeColor = System.Drawing.Color.White
        '
        'chkC14
        '
        Me.chkC14.Location = New System.Drawing.Point(230, 294)
        Me.chkC14.Name = "chkC14"
        Me.chkC14.Size = New System.Drawing.Size(20, 20)
        Me.chkC14.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut14
        '
        Me.txtSubOut14.Location = New System.Drawing.Point(258, 294)
        Me.txtSubOut14.Name = "txtSubOut14"
        Me.txtSubOut14.Size = New System.Drawing.Size(44, 20)
        '
        'labPlayer15
        '
        Me.labPlayer15.Location = New System.Drawing.Point(4, 316)
        Me.labPlayer15.Name = "labPlayer15"
        Me.labPlayer15.Size = New System.Drawing.Size(128, 20)
        Me.labPlayer15.ForeColor = System.Drawing.Color.White
        Me.labPlayer15.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer15.AllowDrop = True
        '
        'chkPG15
        '
        Me.chkPG15.Location = New System.Drawing.Point(134, 316)
        Me.chkPG15.Name = "chkPG15"
        Me.chkPG15.Size = New System.Drawing.Size(20, 20)
        Me.chkPG15.ForeColor = System.Drawing.Color.White
        '
        'chkSG15
        '
        Me.chkSG15.Location = New System.Drawing.Point(158, 316)
        Me.chkSG15.Name = "chkSG15"
        Me.chkSG15.Size = New System.Drawing.Size(20, 20)
        Me.chkSG15.ForeColor = System.Drawing.Color.White
        '
        'chkSF15
        '
        Me.chkSF15.Location = New System.Drawing.Point(182, 316)
        Me.chkSF15.Name = "chkSF15"
        Me.chkSF15.Size = New System.Drawing.Size(20, 20)
        Me.chkSF15.ForeColor = System.Drawing.Color.White
        '
        'chkPF15
        '
        Me.chkPF15.Location = New System.Drawing.Point(206, 316)
        Me.chkPF15.Name = "chkPF15"
        Me.chkPF15.Size = New System.Drawing.Size(20, 20)
        Me.chkPF15.ForeColor = System.Drawing.Color.White
        '
        'chkC15
        '
        Me.chkC15.Location = New System.Drawing.Point(230, 316)
        Me.chkC15.Name = "chkC15"
        Me.chkC15.Size = New System.Drawing.Size(20, 20)
        Me.chkC15.ForeColor = System.Drawing.Color.White
        '
        'txtSubOut15
        '
        Me.txtSubOut15.Location = New System.Drawing.Point(258, 316)
        Me.txtSubOut15.Name = "txtSubOut15"
        Me.txtSubOut15.Size = New System.Drawing.Size(44, 20)
        '
        'cmbSituation
        '
        Me.cmbSituation.Location = New System.Drawing.Point(4, 4)
        Me.cmbSituation.Name = "cmbSituation"
        Me.cmbSituation.Size = New System.Drawing.Size(140, 21)
        Me.cmbSituation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'labMatrixPlayer
        '
        Me.labMatrixPlayer.Location = New System.Drawing.Point(150, 6)
        Me.labMatrixPlayer.Name = "labMatrixPlayer"
        Me.labMatrixPlayer.Size = New System.Drawing.Size(155, 20)
        Me.labMatrixPlayer.ForeColor = System.Drawing.Color.White
        Me.labMatrixPlayer.BackColor = System.Drawing.Color.Transparent
        '
        'labPGNum1
        '
        Me.labPGNum1.Location = New System.Drawing.Point(4, 32)
        Me.labPGNum1.Name = "labPGNum1"
        Me.labPGNum1.Size = New System.Drawing.Size(58, 16)
        Me.labPGNum1.ForeColor = System.Drawing.Color.White
        Me.labPGNum1.AllowDrop = True
        Me.labPGNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPGNum1.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labPGName1
        '
        Me.labPGName1.Location = New System.Drawing.Point(4, 49)
        Me.labPGName1.Name = "labPGName1"
        Me.labPGName1.Size = New System.Drawing.Size(58, 16)
        Me.labPGName1.ForeColor = System.Drawing.Color.White
        Me.labPGName1.BackColor = System.Drawing.Color.Transparent
        Me.labPGName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labSGNum1
        '
        Me.labSGNum1.Location = New System.Drawing.Point(64, 32)
        Me.labSGNum1.Name = "labSGNum1"
        Me.labSGNum1.Size = New System.Drawing.Size(58, 16)
        Me.labSGNum1.ForeColor = System.Drawing.Color.White
        Me.labSGNum1.AllowDrop = True
        Me.labSGNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSGNum1.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labSGName1
        '
        Me.labSGName1.Location = New System.Drawing.Point(64, 49)
        Me.labSGName1.Name = "labSGName1"
        Me.labSGName1.Size = New System.Drawing.Size(58, 16)
        Me.labSGName1.ForeColor = System.Drawing.Color.White
        Me.labSGName1.BackColor = System.Drawing.Color.Transparent
        Me.labSGName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labSFNum1
        '
        Me.labSFNum1.Location = New System.Drawing.Point(124, 32)
        Me.labSFNum1.Name = "labSFNum1"
        Me.labSFNum1.Size = New System.Drawing.Size(58, 16)
        Me.labSFNum1.ForeColor = System.Drawing.Color.White
        Me.labSFNum1.AllowDrop = True
        Me.labSFNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSFNum1.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labSFName1
        '
        Me.labSFName1.Location = New System.Drawing.Point(124, 49)
        Me.labSFName1.Name = "labSFName1"
        Me.labSFName1.Size = New System.Drawing.Size(58, 16)
        Me.labSFName1.ForeColor = System.Drawing.Color.White
        Me.labSFName1.BackColor = System.Drawing.Color.Transparent
        Me.labSFName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labPFNum1
        '
        Me.labPFNum1.Location = New System.Drawing.Point(184, 32)
        Me.labPFNum1.Name = "labPFNum1"
        Me.labPFNum1.Size = New System.Drawing.Size(58, 16)
        Me.labPFNum1.ForeColor = System.Drawing.Color.White
        Me.labPFNum1.AllowDrop = True
        Me.labPFNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPFNum1.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labPFName1
        '
        Me.labPFName1.Location = New System.Drawing.Point(184, 49)
        Me.labPFName1.Name = "labPFName1"
        Me.labPFName1.Size = New System.Drawing.Size(58, 16)
        Me.labPFName1.ForeColor = System.Drawing.Color.White
        Me.labPFName1.BackColor = System.Drawing.Color.Transparent
        Me.labPFName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labCNum1
        '
        Me.labCNum1.Location = New System.Drawing.Point(244, 32)
        Me.labCNum1.Name = "labCNum1"
        Me.labCNum1.Size = New System.Drawing.Size(58, 16)
        Me.labCNum1.ForeColor = System.Drawing.Color.White
        Me.labCNum1.AllowDrop = True
        Me.labCNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labCNum1.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labCName1
        '
        Me.labCName1.Location = New System.Drawing.Point(244, 49)
        Me.labCName1.Name = "labCName1"
        Me.labCName1.Size = New System.Drawing.Size(58, 16)
        Me.labCName1.ForeColor = System.Drawing.Color.White
        Me.labCName1.BackColor = System.Drawing.Color.Transparent
        Me.labCName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labPGNum2
        '
        Me.labPGNum2.Location = New System.Drawing.Point(4, 72)
        Me.labPGNum2.Name = "labPGNum2"
        Me.labPGNum2.Size = New System.Drawing.Size(58, 16)
        Me.labPGNum2.ForeColor = System.Drawing.Color.White
        Me.labPGNum2.AllowDrop = True
        Me.labPGNum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPGNum2.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labPGName2
        '
        Me.labPGName2.Location = New System.Drawing.Point(4, 89)
        Me.labPGName2.Name = "labPGName2"
        Me.labPGName2.Size = New System.Drawing.Size(58, 16)
        Me.labPGName2.ForeColor = System.Drawing.Color.White
        Me.labPGName2.BackColor = System.Drawing.Color.Transparent
        Me.labPGName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labSGNum2
        '
        Me.labSGNum2.Location = New System.Drawing.Point(64, 72)
        Me.labSGNum2.Name = "labSGNum2"
        Me.labSGNum2.Size = New System.Drawing.Size(58, 16)
        Me.labSGNum2.ForeColor = System.Drawing.Color.White
        Me.labSGNum2.AllowDrop = True
        Me.labSGNum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSGNum2.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labSGName2
        '
        Me.labSGName2.Location = New System.Drawing.Point(64, 89)
        Me.labSGName2.Name = "labSGName2"
        Me.labSGName2.Size = New System.Drawing.Size(58, 16)
        Me.labSGName2.ForeColor = System.Drawing.Color.White
        Me.labSGName2.BackColor = System.Drawing.Color.Transparent
        Me.labSGName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labSFNum2
        '
        Me.labSFNum2.Location = New System.Drawing.Point(124, 72)
        Me.labSFNum2.Name = "labSFNum2"
        Me.labSFNum2.Size = New System.Drawing.Size(58, 16)
        Me.labSFNum2.ForeColor = System.Drawing.Color.White
        Me.labSFNum2.AllowDrop = True
        Me.labSFNum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSFNum2.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labSFName2
        '
        Me.labSFName2.Location = New System.Drawing.Point(124, 89)
        Me.labSFName2.Name = "labSFName2"
        Me.labSFName2.Size = New System.Drawing.Size(58, 16)
        Me.labSFName2.ForeColor = System.Drawing.Color.White
        Me.labSFName2.BackColor = System.Drawing.Color.Transparent
        Me.labSFName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labPFNum2
        '
        Me.labPFNum2.Location = New System.Drawing.Point(184, 72)
        Me.labPFNum2.Name = "labPFNum2"
        Me.labPFNum2.Size = New System.Drawing.Size(58, 16)
        Me.labPFNum2.ForeColor = System.Drawing.Color.White
        Me.labPFNum2.AllowDrop = True
        Me.labPFNum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPFNum2.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labPFName2
        '
        Me.labPFName2.Location = New System.Drawing.Point(184, 89)
        Me.labPFName2.Name = "labPFName2"
        Me.labPFName2.Size = New System.Drawing.Size(58, 16)
        Me.labPFName2.ForeColor = System.Drawing.Color.White
        Me.labPFName2.BackColor = System.Drawing.Color.Transparent
        Me.labPFName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labCNum2
        '
        Me.labCNum2.Location = New System.Drawing.Point(244, 72)
        Me.labCNum2.Name = "labCNum2"
        Me.labCNum2.Size = New System.Drawing.Size(58, 16)
        Me.labCNum2.ForeColor = System.Drawing.Color.White
        Me.labCNum2.AllowDrop = True
        Me.labCNum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labCNum2.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labCName2
        '
        Me.labCName2.Location = New System.Drawing.Point(244, 89)
        Me.labCName2.Name = "labCName2"
        Me.labCName2.Size = New System.Drawing.Size(58, 16)
        Me.labCName2.ForeColor = System.Drawing.Color.White
        Me.labCName2.BackColor = System.Drawing.Color.Transparent
        Me.labCName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labPGNum3
        '
        Me.labPGNum3.Location = New System.Drawing.Point(4, 112)
        Me.labPGNum3.Name = "labPGNum3"
        Me.labPGNum3.Size = New System.Drawing.Size(58, 16)
        Me.labPGNum3.ForeColor = System.Drawing.Color.White
        Me.labPGNum3.AllowDrop = True
        Me.labPGNum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPGNum3.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labPGName3
        '
        Me.labPGName3.Location = New System.Drawing.Point(4, 129)
        Me.labPGName3.Name = "labPGName3"
        Me.labPGName3.Size = New System.Drawing.Size(58, 16)
        Me.labPGName3.ForeColor = System.Drawing.Color.White
        Me.labPGName3.BackColor = System.Drawing.Color.Transparent
        Me.labPGName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labSGNum3
        '
        Me.labSGNum3.Location = New System.Drawing.Point(64, 112)
        Me.labSGNum3.Name = "labSGNum3"
        Me.labSGNum3.Size = New System.Drawing.Size(58, 16)
        Me.labSGNum3.ForeColor = System.Drawing.Color.White
        Me.labSGNum3.AllowDrop = True
        Me.labSGNum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSGNum3.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labSGName3
        '
        Me.labSGName3.Location = New System.Drawing.Point(64, 129)
        Me.labSGName3.Name = "labSGName3"
        Me.labSGName3.Size = New System.Drawing.Size(58, 16)
        Me.labSGName3.ForeColor = System.Drawing.Color.White
        Me.labSGName3.BackColor = System.Drawing.Color.Transparent
        Me.labSGName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labSFNum3
        '
        Me.labSFNum3.Location = New System.Drawing.Point(124, 112)
        Me.labSFNum3.Name = "labSFNum3"
        Me.labSFNum3.Size = New System.Drawing.Size(58, 16)
        Me.labSFNum3.ForeColor = System.Drawing.Color.White
        Me.labSFNum3.AllowDrop = True
        Me.labSFNum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSFNum3.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labSFName3
        '
        Me.labSFName3.Location = New System.Drawing.Point(124, 129)
        Me.labSFName3.Name = "labSFName3"
        Me.labSFName3.Size = New System.Drawing.Size(58, 16)
        Me.labSFName3.ForeColor = System.Drawing.Color.White
        Me.labSFName3.BackColor = System.Drawing.Color.Transparent
        Me.labSFName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labPFNum3
        '
        Me.labPFNum3.Location = New System.Drawing.Point(184, 112)
        Me.labPFNum3.Name = "labPFNum3"
        Me.labPFNum3.Size = New System.Drawing.Size(58, 16)
        Me.labPFNum3.ForeColor = System.Drawing.Color.White
        Me.labPFNum3.AllowDrop = True
        Me.labPFNum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPFNum3.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labPFName3
        '
        Me.labPFName3.Location = New System.Drawing.Point(184, 129)
        Me.labPFName3.Name = "labPFName3"
        Me.labPFName3.Size = New System.Drawing.Size(58, 16)
        Me.labPFName3.ForeColor = System.Drawing.Color.White
        Me.labPFName3.BackColor = System.Drawing.Color.Transparent
        Me.labPFName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labCNum3
        '
        Me.labCNum3.Location = New System.Drawing.Point(244, 112)
        Me.labCNum3.Name = "labCNum3"
        Me.labCNum3.Size = New System.Drawing.Size(58, 16)
        Me.labCNum3.ForeColor = System.Drawing.Color.White
        Me.labCNum3.AllowDrop = True
        Me.labCNum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labCNum3.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labCName3
        '
        Me.labCName3.Location = New System.Drawing.Point(244, 129)
        Me.labCName3.Name = "labCName3"
        Me.labCName3.Size = New System.Drawing.Size(58, 16)
        Me.labCName3.ForeColor = System.Drawing.Color.White
        Me.labCName3.BackColor = System.Drawing.Color.Transparent
        Me.labCName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labPGNum4
        '
        Me.labPGNum4.Location = New System.Drawing.Point(4, 152)
        Me.labPGNum4.Name = "labPGNum4"
        Me.labPGNum4.Size = New System.Drawing.Size(58, 16)
        Me.labPGNum4.ForeColor = System.Drawing.Color.White
        Me.labPGNum4.AllowDrop = True
        Me.labPGNum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPGNum4.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labPGName4
        '
        Me.labPGName4.Location = New System.Drawing.Point(4, 169)
        Me.labPGName4.Name = "labPGName4"
        Me.labPGName4.Size = New System.Drawing.Size(58, 16)
        Me.labPGName4.ForeColor = System.Drawing.Color.White
        Me.labPGName4.BackColor = System.Drawing.Color.Transparent
        Me.labPGName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labSGNum4
        '
        Me.labSGNum4.Location = New System.Drawing.Point(64, 152)
        Me.labSGNum4.Name = "labSGNum4"
        Me.labSGNum4.Size = New System.Drawing.Size(58, 16)
        Me.labSGNum4.ForeColor = System.Drawing.Color.White
        Me.labSGNum4.AllowDrop = True
        Me.labSGNum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSGNum4.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labSGName4
        '
        Me.labSGName4.Location = New System.Drawing.Point(64, 169)
        Me.labSGName4.Name = "labSGName4"
        Me.labSGName4.Size = New System.Drawing.Size(58, 16)
        Me.labSGName4.ForeColor = System.Drawing.Color.White
        Me.labSGName4.BackColor = System.Drawing.Color.Transparent
        Me.labSGName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labSFNum4
        '
        Me.labSFNum4.Location = New System.Drawing.Point(124, 152)
        Me.labSFNum4.Name = "labSFNum4"
        Me.labSFNum4.Size = New System.Drawing.Size(58, 16)
        Me.labSFNum4.ForeColor = System.Drawing.Color.White
        Me.labSFNum4.AllowDrop = True
        Me.labSFNum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSFNum4.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labSFName4
        '
        Me.labSFName4.Location = New System.Drawing.Point(124, 169)
        Me.labSFName4.Name = "labSFName4"
        Me.labSFName4.Size = New System.Drawing.Size(58, 16)
        Me.labSFName4.ForeColor = System.Drawing.Color.White
        Me.labSFName4.BackColor = System.Drawing.Color.Transparent
        Me.labSFName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labPFNum4
        '
        Me.labPFNum4.Location = New System.Drawing.Point(184, 152)
        Me.labPFNum4.Name = "labPFNum4"
        Me.labPFNum4.Size = New System.Drawing.Size(58, 16)
        Me.labPFNum4.ForeColor = System.Drawing.Color.White
        Me.labPFNum4.AllowDrop = True
        Me.labPFNum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPFNum4.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labPFName4
        '
        Me.labPFName4.Location = New System.Drawing.Point(184, 169)
        Me.labPFName4.Name = "labPFName4"
        Me.labPFName4.Size = New System.Drawing.Size(58, 16)
        Me.labPFName4.ForeColor = System.Drawing.Color.White
        Me.labPFName4.BackColor = System.Drawing.Color.Transparent
        Me.labPFName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labCNum4
        '
        Me.labCNum4.Location = New System.Drawing.Point(244, 152)
        Me.labCNum4.Name = "labCNum4"
        Me.labCNum4.Size = New System.Drawing.Size(58, 16)
        Me.labCNum4.ForeColor = System.Drawing.Color.White
        Me.labCNum4.AllowDrop = True
        Me.labCNum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labCNum4.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labCName4
        '
        Me.labCName4.Location = New System.Drawing.Point(244, 169)
        Me.labCName4.Name = "labCName4"
        Me.labCName4.Size = New System.Drawing.Size(58, 16)
        Me.labCName4.ForeColor = System.Drawing.Color.White
        Me.labCName4.BackColor = System.Drawing.Color.Transparent
        Me.labCName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labPGNum5
        '
        Me.labPGNum5.Location = New System.Drawing.Point(4, 192)
        Me.labPGNum5.Name = "labPGNum5"
        Me.labPGNum5.Size = New System.Drawing.Size(58, 16)
        Me.labPGNum5.ForeColor = System.Drawing.Color.White
        Me.labPGNum5.AllowDrop = True
        Me.labPGNum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPGNum5.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labPGName5
        '
        Me.labPGName5.Location = New System.Drawing.Point(4, 209)
        Me.labPGName5.Name = "labPGName5"
        Me.labPGName5.Size = New System.Drawing.Size(58, 16)
        Me.labPGName5.ForeColor = System.Drawing.Color.White
        Me.labPGName5.BackColor = System.Drawing.Color.Transparent
        Me.labPGName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labSGNum5
        '
        Me.labSGNum5.Location = New System.Drawing.Point(64, 192)
        Me.labSGNum5.Name = "labSGNum5"
        Me.labSGNum5.Size = New System.Drawing.Size(58, 16)
        Me.labSGNum5.ForeColor = System.Drawing.Color.White
        Me.labSGNum5.AllowDrop = True
        Me.labSGNum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSGNum5.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labSGName5
        '
        Me.labSGName5.Location = New System.Drawing.Point(64, 209)
        Me.labSGName5.Name = "labSGName5"
        Me.labSGName5.Size = New System.Drawing.Size(58, 16)
        Me.labSGName5.ForeColor = System.Drawing.Color.White
        Me.labSGName5.BackColor = System.Drawing.Color.Transparent
        Me.labSGName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labSFNum5
        '
        Me.labSFNum5.Location = New System.Drawing.Point(124, 192)
        Me.labSFNum5.Name = "labSFNum5"
        Me.labSFNum5.Size = New System.Drawing.Size(58, 16)
        Me.labSFNum5.ForeColor = System.Drawing.Color.White
        Me.labSFNum5.AllowDrop = True
        Me.labSFNum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSFNum5.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labSFName5
        '
        Me.labSFName5.Location = New System.Drawing.Point(124, 209)
        Me.labSFName5.Name = "labSFName5"
        Me.labSFName5.Size = New System.Drawing.Size(58, 16)
        Me.labSFName5.ForeColor = System.Drawing.Color.White
        Me.labSFName5.BackColor = System.Drawing.Color.Transparent
        Me.labSFName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labPFNum5
        '
        Me.labPFNum5.Location = New System.Drawing.Point(184, 192)
        Me.labPFNum5.Name = "labPFNum5"
        Me.labPFNum5.Size = New System.Drawing.Size(58, 16)
        Me.labPFNum5.ForeColor = System.Drawing.Color.White
        Me.labPFNum5.AllowDrop = True
        Me.labPFNum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPFNum5.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labPFName5
        '
        Me.labPFName5.Location = New System.Drawing.Point(184, 209)
        Me.labPFName5.Name = "labPFName5"
        Me.labPFName5.Size = New System.Drawing.Size(58, 16)
        Me.labPFName5.ForeColor = System.Drawing.Color.White
        Me.labPFName5.BackColor = System.Drawing.Color.Transparent
        Me.labPFName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labCNum5
        '
        Me.labCNum5.Location = New System.Drawing.Point(244, 192)
        Me.labCNum5.Name = "labCNum5"
        Me.labCNum5.Size = New System.Drawing.Size(58, 16)
        Me.labCNum5.ForeColor = System.Drawing.Color.White
        Me.labCNum5.AllowDrop = True
        Me.labCNum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labCNum5.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labCName5
        '
        Me.labCName5.Location = New System.Drawing.Point(244, 209)
        Me.labCName5.Name = "labCName5"
        Me.labCName5.Size = New System.Drawing.Size(58, 16)
        Me.labCName5.ForeColor = System.Drawing.Color.White
        Me.labCName5.BackColor = System.Drawing.Color.Transparent
        Me.labCName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labPGNum6
        '
        Me.labPGNum6.Location = New System.Drawing.Point(4, 232)
        Me.labPGNum6.Name = "labPGNum6"
        Me.labPGNum6.Size = New System.Drawing.Size(58, 16)
        Me.labPGNum6.ForeColor = System.Drawing.Color.White
        Me.labPGNum6.AllowDrop = True
        Me.labPGNum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPGNum6.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labPGName6
        '
        Me.labPGName6.Location = New System.Drawing.Point(4, 249)
        Me.labPGName6.Name = "labPGName6"
        Me.labPGName6.Size = New System.Drawing.Size(58, 16)
        Me.labPGName6.ForeColor = System.Drawing.Color.White
        Me.labPGName6.BackColor = System.Drawing.Color.Transparent
        Me.labPGName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labSGNum6
        '
        Me.labSGNum6.Location = New System.Drawing.Point(64, 232)
        Me.labSGNum6.Name = "labSGNum6"
        Me.labSGNum6.Size = New System.Drawing.Size(58, 16)
        Me.labSGNum6.ForeColor = System.Drawing.Color.White
        Me.labSGNum6.AllowDrop = True
        Me.labSGNum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSGNum6.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labSGName6
        '
        Me.labSGName6.Location = New System.Drawing.Point(64, 249)
        Me.labSGName6.Name = "labSGName6"
        Me.labSGName6.Size = New System.Drawing.Size(58, 16)
        Me.labSGName6.ForeColor = System.Drawing.Color.White
        Me.labSGName6.BackColor = System.Drawing.Color.Transparent
        Me.labSGName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labSFNum6
        '
        Me.labSFNum6.Location = New System.Drawing.Point(124, 232)
        Me.labSFNum6.Name = "labSFNum6"
        Me.labSFNum6.Size = New System.Drawing.Size(58, 16)
        Me.labSFNum6.ForeColor = System.Drawing.Color.White
        Me.labSFNum6.AllowDrop = True
        Me.labSFNum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSFNum6.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labSFName6
        '
        Me.labSFName6.Location = New System.Drawing.Point(124, 249)
        Me.labSFName6.Name = "labSFName6"
        Me.labSFName6.Size = New System.Drawing.Size(58, 16)
        Me.labSFName6.ForeColor = System.Drawing.Color.White
        Me.labSFName6.BackColor = System.Drawing.Color.Transparent
        Me.labSFName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labPFNum6
        '
        Me.labPFNum6.Location = New System.Drawing.Point(184, 232)
        Me.labPFNum6.Name = "labPFNum6"
        Me.labPFNum6.Size = New System.Drawing.Size(58, 16)
        Me.labPFNum6.ForeColor = System.Drawing.Color.White
        Me.labPFNum6.AllowDrop = True
        Me.labPFNum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPFNum6.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labPFName6
        '
        Me.labPFName6.Location = New System.Drawing.Point(184, 249)
        Me.labPFName6.Name = "labPFName6"
        Me.labPFName6.Size = New System.Drawing.Size(58, 16)
        Me.labPFName6.ForeColor = System.Drawing.Color.White
        Me.labPFName6.BackColor = System.Drawing.Color.Transparent
        Me.labPFName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labCNum6
        '
        Me.labCNum6.Location = New System.Drawing.Point(244, 232)
        Me.labCNum6.Name = "labCNum6"
        Me.labCNum6.Size = New System.Drawing.Size(58, 16)
        Me.labCNum6.ForeColor = System.Drawing.Color.White
        Me.labCNum6.AllowDrop = True
        Me.labCNum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labCNum6.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        '
        'labCName6
        '
        Me.labCName6.Location = New System.Drawing.Point(244, 249)
        Me.labCName6.Name = "labCName6"
        Me.labCName6.Size = New System.Drawing.Size(58, 16)
        Me.labCName6.ForeColor = System.Drawing.Color.White
        Me.labCName6.BackColor = System.Drawing.Color.Transparent
        Me.labCName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'butAISuggest
        '
        Me.butAISuggest.Location = New System.Drawing.Point(4, 320)
        Me.butAISuggest.Name = "butAISuggest"
        Me.butAISuggest.Size = New System.Drawing.Size(95, 28)
        Me.butAISuggest.UseVisualStyleBackColor = False
        Me.butAISuggest.BackColor = System.Drawing.Color.Silver
        Me.butAISuggest.Text = "AI Suggest"
        '
        'butLock
        '
        Me.butLock.Location = New System.Drawing.Point(105, 320)
        Me.butLock.Name = "butLock"
        Me.butLock.Size = New System.Drawing.Size(95, 28)
        Me.butLock.UseVisualStyleBackColor = False
        Me.butLock.BackColor = System.Drawing.Color.Silver
        Me.butLock.Text = "Lock"
        '
        'butRestore
        '
        Me.butRestore.Location = New System.Drawing.Point(206, 320)
        Me.butRestore.Name = "butRestore"
        Me.butRestore.Size = New System.Drawing.Size(95, 28)
        Me.butRestore.UseVisualStyleBackColor = False
        Me.butRestore.BackColor = System.Drawing.Color.Silver
        Me.butRestore.Text = "Restore"
        '
        'cmbPlayer
        '
        Me.cmbPlayer.Location = New System.Drawing.Point(10, 10)
        Me.cmbPlayer.Name = "cmbPlayer"
        Me.cmbPlayer.Size = New System.Drawing.Size(200, 21)
        Me.cmbPlayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'chkUseCoach
        '
        Me.chkUseCoach.Location = New System.Drawing.Point(220, 10)
        Me.chkUseCoach.Name = "chkUseCoach"
        Me.chkUseCoach.Size = New System.Drawing.Size(160, 20)
        Me.chkUseCoach.ForeColor = System.Drawing.Color.White
        Me.chkUseCoach.Text = "Use Coach Settings"
        '
        'cmbInstruction
        '
        Me.cmbInstruction.Location = New System.Drawing.Point(10, 40)
        Me.cmbInstruction.Name = "cmbInstruction"
        Me.cmbInstruction.Size = New System.Drawing.Size(200, 21)
        Me.cmbInstruction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInstruction.Items.AddRange(New Object() {"Shoot More Threes", "Shoot More Jumpers", "Post Up More", "Drive More", "Shoot More", "Pass More"})
        '
        'cmbExpense
        '
        Me.cmbExpense.Location = New System.Drawing.Point(220, 40)
        Me.cmbExpense.Name = "cmbExpense"
        Me.cmbExpense.Size = New System.Drawing.Size(160, 21)
        Me.cmbExpense.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'cmbLength
        '
        Me.cmbLength.Location = New System.Drawing.Point(10, 70)
        Me.cmbLength.Name = "cmbLength"
        Me.cmbLength.Size = New System.Drawing.Size(200, 21)
        Me.cmbLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLength.Items.AddRange(New Object() {"1 Week", "2 Weeks", "3 Weeks"})
        '
        'butDoInstruction
        '
        Me.butDoInstruction.Location = New System.Drawing.Point(220, 68)
        Me.butDoInstruction.Name = "butDoInstruction"
        Me.butDoInstruction.Size = New System.Drawing.Size(160, 25)
        Me.butDoInstruction.UseVisualStyleBackColor = False
        Me.butDoInstruction.BackColor = System.Drawing.Color.Silver
        Me.butDoInstruction.Text = "Give Instruction"
        '
        'labCurrentInstruction0
        '
        Me.labCurrentInstruction0.Location = New System.Drawing.Point(10, 110)
        Me.labCurrentInstruction0.Name = "labCurrentInstruction0"
        Me.labCurrentInstruction0.Size = New System.Drawing.Size(370, 20)
        Me.labCurrentInstruction0.ForeColor = System.Drawing.Color.White
        Me.labCurrentInstruction0.BackColor = System.Drawing.Color.Transparent
        '
        'labCurrentInstruction1
        '
        Me.labCurrentInstruction1.Location = New System.Drawing.Point(10, 134)
        Me.labCurrentInstruction1.Name = "labCurrentInstruction1"
        Me.labCurrentInstruction1.Size = New System.Drawing.Size(370, 20)
        Me.labCurrentInstruction1.ForeColor = System.Drawing.Color.White
        Me.labCurrentInstruction1.BackColor = System.Drawing.Color.Transparent
        '
        'labCurrentInstruction2
        '
        Me.labCurrentInstruction2.Location = New System.Drawing.Point(10, 158)
        Me.labCurrentInstruction2.Name = "labCurrentInstruction2"
        Me.labCurrentInstruction2.Size = New System.Drawing.Size(370, 20)
        Me.labCurrentInstruction2.ForeColor = System.Drawing.Color.White
        Me.labCurrentInstruction2.BackColor = System.Drawing.Color.Transparent
        '
        'labCurrentInstruction3
        '
        Me.labCurrentInstruction3.Location = New System.Drawing.Point(10, 182)
        Me.labCurrentInstruction3.Name = "labCurrentInstruction3"
        Me.labCurrentInstruction3.Size = New System.Drawing.Size(370, 20)
        Me.labCurrentInstruction3.ForeColor = System.Drawing.Color.White
        Me.labCurrentInstruction3.BackColor = System.Drawing.Color.Transparent
        '
        'labCut
        '
        Me.labCut.Location = New System.Drawing.Point(10, 10)
        Me.labCut.Name = "labCut"
        Me.labCut.Size = New System.Drawing.Size(398, 170)
        Me.labCut.ForeColor = System.Drawing.Color.White
        Me.labCut.BackColor = System.Drawing.Color.Transparent
        '
        'butCut
        '
        Me.butCut.Location = New System.Drawing.Point(110, 200)
        Me.butCut.Name = "butCut"
        Me.butCut.Size = New System.Drawing.Size(90, 30)
        Me.butCut.UseVisualStyleBackColor = False
        Me.butCut.BackColor = System.Drawing.Color.Silver
        Me.butCut.Text = "Continue"
        '
        'butNoCut
        '
        Me.butNoCut.Location = New System.Drawing.Point(220, 200)
        Me.butNoCut.Name = "butNoCut"
        Me.butNoCut.Size = New System.Drawing.Size(90, 30)
        Me.butNoCut.UseVisualStyleBackColor = False
        Me.butNoCut.BackColor = System.Drawing.Color.Silver
        Me.butNoCut.Text = "Cancel"
        '
        'labPlayerSign
        '
        Me.labPlayerSign.Location = New System.Drawing.Point(10, 8)
        Me.labPlayerSign.Name = "labPlayerSign"
        Me.labPlayerSign.Size = New System.Drawing.Size(398, 20)
        Me.labPlayerSign.ForeColor = System.Drawing.Color.White
        Me.labPlayerSign.BackColor = System.Drawing.Color.Transparent
        '
        'labMood
        '
        Me.labMood.Location = New System.Drawing.Point(10, 30)
        Me.labMood.Name = "labMood"
        Me.labMood.Size = New System.Drawing.Size(398, 20)
        Me.labMood.ForeColor = System.Drawing.Color.White
        Me.labMood.BackColor = System.Drawing.Color.Transparent
        '
        'labDemand
        '
        Me.labDemand.Location = New System.Drawing.Point(10, 52)
        Me.labDemand.Name = "labDemand"
        Me.labDemand.Size = New System.Drawing.Size(398, 20)
        Me.labDemand.ForeColor = System.Drawing.Color.White
        Me.labDemand.BackColor = System.Drawing.Color.Transparent
        '
        'labReply
        '
        Me.labReply.Location = New System.Drawing.Point(10, 74)
        Me.labReply.Name = "labReply"
        Me.labReply.Size = New System.Drawing.Size(398, 20)
        Me.labReply.ForeColor = System.Drawing.Color.White
        Me.labReply.BackColor = System.Drawing.Color.Transparent
        '
        'txtContract
        '
        Me.txtContract.Location = New System.Drawing.Point(10, 100)
        Me.txtContract.Name = "txtContract"
        Me.txtContract.Size = New System.Drawing.Size(120, 20)
        '
        'butContract
        '
        Me.butContract.Location = New System.Drawing.Point(140, 98)
        Me.butContract.Name = "butContract"
        Me.butContract.Size = New System.Drawing.Size(60, 24)
        Me.butContract.UseVisualStyleBackColor = False
        Me.butContract.BackColor = System.Drawing.Color.Silver
        Me.butContract.Text = "Set"
        '
        'labContract
        '
        Me.labContract.Location = New System.Drawing.Point(210, 100)
        Me.labContract.Name = "labContract"
        Me.labContract.Size = New System.Drawing.Size(190, 20)
        Me.labContract.ForeColor = System.Drawing.Color.White
        Me.labContract.BackColor = System.Drawing.Color.Transparent
        '
        'txtYears
        '
        Me.txtYears.Location = New System.Drawing.Point(10, 130)
        Me.txtYears.Name = "txtYears"
        Me.txtYears.Size = New System.Drawing.Size(120, 20)
        '
        'butYears
        '
        Me.butYears.Location = New System.Drawing.Point(140, 128)
        Me.butYears.Name = "butYears"
        Me.butYears.Size = New System.Drawing.Size(60, 24)
        Me.butYears.UseVisualStyleBackColor = False
        Me.butYears.BackColor = System.Drawing.Color.Silver
        Me.butYears.Text = "Set"
        '
        'labYears
        '
        Me.labYears.Location = New System.Drawing.Point(210, 130)
        Me.labYears.Name = "labYears"
        Me.labYears.Size = New System.Drawing.Size(190, 20)
        Me.labYears.ForeColor = System.Drawing.Color.White
        Me.labYears.BackColor = System.Drawing.Color.Transparent
        '
        'txtRaise
        '
        Me.txtRaise.Location = New System.Drawing.Point(10, 160)
        Me.txtRaise.Name = "txtRaise"
        Me.txtRaise.Size = New System.Drawing.Size(120, 20)
        '
        'butRaise
        '
        Me.butRaise.Location = New System.Drawing.Point(140, 158)
        Me.butRaise.Name = "butRaise"
        Me.butRaise.Size = New System.Drawing.Size(60, 24)
        Me.butRaise.UseVisualStyleBackColor = False
        Me.butRaise.BackColor = System.Drawing.Color.Silver
        Me.butRaise.Text = "Set"
        '
        'labRaise
        '
        Me.labRaise.Location = New System.Drawing.Point(210, 160)
        Me.labRaise.Name = "labRaise"
        Me.labRaise.Size = New System.Drawing.Size(190, 20)
        Me.labRaise.ForeColor = System.Drawing.Color.White
        Me.labRaise.BackColor = System.Drawing.Color.Transparent
        '
        'butOfferExtension
        '
        Me.butOfferExtension.Location = New System.Drawing.Point(110, 200)
        Me.butOfferExtension.Name = "butOfferExtension"
        Me.butOfferExtension.Size = New System.Drawing.Size(90, 30)
        Me.butOfferExtension.UseVisualStyleBackColor = False
        Me.butOfferExtension.BackColor = System.Drawing.Color.Silver
        Me.butOfferExtension.Text = "Offer"
        '
        'butNoExtension
        '
        Me.butNoExtension.Location = New System.Drawing.Point(220, 200)
        Me.butNoExtension.Name = "butNoExtension"
        Me.butNoExtension.Size = New System.Drawing.Size(90, 30)
        Me.butNoExtension.UseVisualStyleBackColor = False
        Me.butNoExtension.BackColor = System.Drawing.Color.Silver
        Me.butNoExtension.Text = "Cancel"
        '
        'labRenounce
        '
        Me.labRenounce.Location = New System.Drawing.Point(10, 10)
        Me.labRenounce.Name = "labRenounce"
        Me.labRenounce.Size = New System.Drawing.Size(398, 170)
        Me.labRenounce.ForeColor = System.Drawing.Color.White
        Me.labRenounce.BackColor = System.Drawing.Color.Transparent
        '
        'butRenounceOK
        '
        Me.butRenounceOK.Location = New System.Drawing.Point(110, 200)
        Me.butRenounceOK.Name = "butRenounceOK"
        Me.butRenounceOK.Size = New System.Drawing.Size(90, 30)
        Me.butRenounceOK.UseVisualStyleBackColor = False
        Me.butRenounceOK.BackColor = System.Drawing.Color.Silver
        Me.butRenounceOK.Text = "OK"
        '
        'butNoRenounce
        '
        Me.butNoRenounce.Location = New System.Drawing.Point(220, 200)
        Me.butNoRenounce.Name = "butNoRenounce"
        Me.butNoRenounce.Size = New System.Drawing.Size(90, 30)
        Me.butNoRenounce.UseVisualStyleBackColor = False
        Me.butNoRenounce.BackColor = System.Drawing.Color.Silver
        Me.butNoRenounce.Text = "Cancel"
        '
        'labRookieOption
        '
        Me.labRookieOption.Location = New System.Drawing.Point(10, 10)
        Me.labRookieOption.Name = "labRookieOption"
        Me.labRookieOption.Size = New System.Drawing.Size(398, 170)
        Me.labRookieOption.ForeColor = System.Drawing.Color.White
        Me.labRookieOption.BackColor = System.Drawing.Color.Transparent
        '
        'butSignOption
        '
        Me.butSignOption.Location = New System.Drawing.Point(90, 200)
        Me.butSignOption.Name = "butSignOption"
        Me.butSignOption.Size = New System.Drawing.Size(110, 30)
        Me.butSignOption.UseVisualStyleBackColor = False
        Me.butSignOption.BackColor = System.Drawing.Color.Silver
        Me.butSignOption.Text = "Exercise Option"
        '
        'butNoOption
        '
        Me.butNoOption.Location = New System.Drawing.Point(220, 200)
        Me.butNoOption.Name = "butNoOption"
        Me.butNoOption.Size = New System.Drawing.Size(90, 30)
        Me.butNoOption.UseVisualStyleBackColor = False
        Me.butNoOption.BackColor = System.Drawing.Color.Silver
        Me.butNoOption.Text = "Cancel"
        '
        'labSignPick
        '
        Me.labSignPick.Location = New System.Drawing.Point(10, 10)
        Me.labSignPick.Name = "labSignPick"
        Me.labSignPick.Size = New System.Drawing.Size(398, 150)
        Me.labSignPick.ForeColor = System.Drawing.Color.White
        Me.labSignPick.BackColor = System.Drawing.Color.Transparent
        '
        'picCover
        '
        Me.picCover.Location = New System.Drawing.Point(10, 165)
        Me.picCover.Name = "picCover"
        Me.picCover.Size = New System.Drawing.Size(60, 20)
        Me.picCover.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        '
        'txtDraftPickYears
        '
        Me.txtDraftPickYears.Location = New System.Drawing.Point(10, 165)
        Me.txtDraftPickYears.Name = "txtDraftPickYears"
        Me.txtDraftPickYears.Size = New System.Drawing.Size(60, 20)
        Me.txtDraftPickYears.Text = "1"
        '
        'chkRights
        '
        Me.chkRights.Location = New System.Drawing.Point(80, 165)
        Me.chkRights.Name = "chkRights"
        Me.chkRights.Size = New System.Drawing.Size(200, 20)
        Me.chkRights.ForeColor = System.Drawing.Color.White
        Me.chkRights.Text = "Retain Rights"
        '
        'butSignPick
        '
        Me.butSignPick.Location = New System.Drawing.Point(110, 200)
        Me.butSignPick.Name = "butSignPick"
        Me.butSignPick.Size = New System.Drawing.Size(90, 30)
        Me.butSignPick.UseVisualStyleBackColor = False
        Me.butSignPick.BackColor = System.Drawing.Color.Silver
        Me.butSignPick.Text = "Make Offer"
        '
        'butNoSignPick
        '
        Me.butNoSignPick.Location = New System.Drawing.Point(220, 200)
        Me.butNoSignPick.Name = "butNoSignPick"
        Me.butNoSignPick.Size = New System.Drawing.Size(90, 30)
        Me.butNoSignPick.UseVisualStyleBackColor = False
        Me.butNoSignPick.BackColor = System.Drawing.Color.Silver
        Me.butNoSignPick.Text = "Cancel"
        '
        'labInjuries
        '
        Me.labInjuries.Location = New System.Drawing.Point(10, 10)
        Me.labInjuries.Name = "labInjuries"
        Me.labInjuries.Size = New System.Drawing.Size(398, 180)
        Me.labInjuries.ForeColor = System.Drawing.Color.White
        Me.labInjuries.BackColor = System.Drawing.Color.Transparent
        '
        'butClose
        '
        Me.butClose.Location = New System.Drawing.Point(160, 200)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(90, 30)
        Me.butClose.UseVisualStyleBackColor = False
        Me.butClose.BackColor = System.Drawing.Color.Silver
        Me.butClose.Text = "Close"
        '
        'frmRoster children
        '
        Me.Controls.Add(Me.cmbLeague)
        Me.Controls.Add(Me.cmbTeams)
        Me.Controls.Add(Me.imgTeamLogo0)
        Me.Controls.Add(Me.chkSummer)
        Me.Controls.Add(Me.imgHelp)
        Me.Controls.Add(Me.txtRosterOption)
        Me.Controls.Add(Me.butRoster)
        Me.Controls.Add(Me.butRatings)
        Me.Controls.Add(Me.butStats)
        Me.Controls.Add(Me.butContracts)
        Me.Controls.Add(Me.butStrategy)
        Me.Controls.Add(Me.butTeamStats)
        Me.Controls.Add(Me.butRoster2)
        Me.Controls.Add(Me.butRatings2)
        Me.Controls.Add(Me.butStats2)
        Me.Controls.Add(Me.butContracts2)
        Me.Controls.Add(Me.butStrategy2)
        Me.Controls.Add(Me.butTeamStats2)
        Me.Controls.Add(Me.butRatingsDIS)
        Me.Controls.Add(Me.butStrategyDIS)
        Me.Controls.Add(Me.imgStats1Tab1)
        Me.Controls.Add(Me.imgStats1Tab2)
        Me.Controls.Add(Me.imgStats2Tab1)
        Me.Controls.Add(Me.imgStats2Tab2)
        Me.Controls.Add(Me.imgStats3Tab1)
        Me.Controls.Add(Me.imgStats3Tab2)
        Me.Controls.Add(Me.imgStatsType1Tab1)
        Me.Controls.Add(Me.imgStatsType1Tab2)
        Me.Controls.Add(Me.imgStatsType2Tab1)
        Me.Controls.Add(Me.imgStatsType2Tab2)
        Me.Controls.Add(Me.imgStatsType3Tab1)
        Me.Controls.Add(Me.imgStatsType3Tab2)
        Me.Controls.Add(Me.imgStatsSeasonTab1)
        Me.Controls.Add(Me.imgStatsSeasonTab2)
        Me.Controls.Add(Me.imgStatsPostSeasonTab1)
        Me.Controls.Add(Me.imgStatsPostSeasonTab2)
        Me.Controls.Add(Me.butTeamInfo)
        Me.Controls.Add(Me.butDepthChart)
        Me.Controls.Add(Me.butSubMatrix)
        Me.Controls.Add(Me.butKey)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.fraCutWarning)
        Me.Controls.Add(Me.fraExtension)
        Me.Controls.Add(Me.fraRenounce)
        Me.Controls.Add(Me.fraRookieOption)
        Me.Controls.Add(Me.fraSignPick)
        Me.Controls.Add(Me.fraInjuryReport)
        Me.Controls.Add(Me.fraHelp)
        Me.Controls.Add(Me.fraStrategies)
        Me.Controls.Add(Me.RatingsGrid)
        Me.Controls.Add(Me.StatsGrid1)
        Me.Controls.Add(Me.StatsGrid2)
        Me.Controls.Add(Me.StatsGrid3)
        Me.Controls.Add(Me.ContractsGrid)
        Me.Controls.Add(Me.TeamStatsGrid)
        Me.Controls.Add(Me.GeneralGrid)
        Me.Controls.Add(Me.fraTeamInfo)
        Me.Controls.Add(Me.fraDepthChart)
        Me.Controls.Add(Me.fraSubMatrix)
        Me.Controls.Add(Me.fraKey)
        Me.Controls.Add(Me.butSignFA)
        Me.Controls.Add(Me.butTrade)
        Me.Controls.Add(Me.butCutPlayer)
        Me.Controls.Add(Me.butAssign)
        Me.Controls.Add(Me.butRenounce)
        Me.Controls.Add(Me.butRookieOption)
        Me.Controls.Add(Me.butSignDraftPick)
        Me.Controls.Add(Me.butExtension)
        Me.Controls.Add(Me.butInjury)
        Me.Controls.Add(Me.butRecall)
        '
        'fraSubMatrix children
        '
        Me.fraSubMatrix.Controls.Add(Me.cmbSituation)
        Me.fraSubMatrix.Controls.Add(Me.labMatrixPlayer)
        Me.fraSubMatrix.Controls.Add(Me.labPGNum1)
        Me.fraSubMatrix.Controls.Add(Me.labPGName1)
        Me.fraSubMatrix.Controls.Add(Me.labSGNum1)
        Me.fraSubMatrix.Controls.Add(Me.labSGName1)
        Me.fraSubMatrix.Controls.Add(Me.labSFNum1)
        Me.fraSubMatrix.Controls.Add(Me.labSFName1)
        Me.fraSubMatrix.Controls.Add(Me.labPFNum1)
        Me.fraSubMatrix.Controls.Add(Me.labPFName1)
        Me.fraSubMatrix.Controls.Add(Me.labCNum1)
        Me.fraSubMatrix.Controls.Add(Me.labCName1)
        Me.fraSubMatrix.Controls.Add(Me.labPGNum2)
        Me.fraSubMatrix.Controls.Add(Me.labPGName2)
        Me.fraSubMatrix.Controls.Add(Me.labSGNum2)
        Me.fraSubMatrix.Controls.Add(Me.labSGName2)
        Me.fraSubMatrix.Controls.Add(Me.labSFNum2)
        Me.fraSubMatrix.Controls.Add(Me.labSFName2)
        Me.fraSubMatrix.Controls.Add(Me.labPFNum2)
        Me.fraSubMatrix.Controls.Add(Me.labPFName2)
        Me.fraSubMatrix.Controls.Add(Me.labCNum2)
        Me.fraSubMatrix.Controls.Add(Me.labCName2)
        Me.fraSubMatrix.Controls.Add(Me.labPGNum3)
        Me.fraSubMatrix.Controls.Add(Me.labPGName3)
        Me.fraSubMatrix.Controls.Add(Me.labSGNum3)
        Me.fraSubMatrix.Controls.Add(Me.labSGName3)
        Me.fraSubMatrix.Controls.Add(Me.labSFNum3)
        Me.fraSubMatrix.Controls.Add(Me.labSFName3)
        Me.fraSubMatrix.Controls.Add(Me.labPFNum3)
        Me.fraSubMatrix.Controls.Add(Me.labPFName3)
        Me.fraSubMatrix.Controls.Add(Me.labCNum3)
        Me.fraSubMatrix.Controls.Add(Me.labCName3)
        Me.fraSubMatrix.Controls.Add(Me.labPGNum4)
        Me.fraSubMatrix.Controls.Add(Me.labPGName4)
        Me.fraSubMatrix.Controls.Add(Me.labSGNum4)
        Me.fraSubMatrix.Controls.Add(Me.labSGName4)
        Me.fraSubMatrix.Controls.Add(Me.labSFNum4)
        Me.fraSubMatrix.Controls.Add(Me.labSFName4)
        Me.fraSubMatrix.Controls.Add(Me.labPFNum4)
        Me.fraSubMatrix.Controls.Add(Me.labPFName4)
        Me.fraSubMatrix.Controls.Add(Me.labCNum4)
        Me.fraSubMatrix.Controls.Add(Me.labCName4)
        Me.fraSubMatrix.Controls.Add(Me.labPGNum5)
        Me.fraSubMatrix.Controls.Add(Me.labPGName5)
        Me.fraSubMatrix.Controls.Add(Me.labSGNum5)
        Me.fraSubMatrix.Controls.Add(Me.labSGName5)
        Me.fraSubMatrix.Controls.Add(Me.labSFNum5)
        Me.fraSubMatrix.Controls.Add(Me.labSFName5)
        Me.fraSubMatrix.Controls.Add(Me.labPFNum5)
        Me.fraSubMatrix.Controls.Add(Me.labPFName5)
        Me.fraSubMatrix.Controls.Add(Me.labCNum5)
        Me.fraSubMatrix.Controls.Add(Me.labCName5)
        Me.fraSubMatrix.Controls.Add(Me.labPGNum6)
        Me.fraSubMatrix.Controls.Add(Me.labPGName6)
        Me.fraSubMatrix.Controls.Add(Me.labSGNum6)
        Me.fraSubMatrix.Controls.Add(Me.labSGName6)
        Me.fraSubMatrix.Controls.Add(Me.labSFNum6)
        Me.fraSubMatrix.Controls.Add(Me.labSFName6)
        Me.fraSubMatrix.Controls.Add(Me.labPFNum6)
        Me.fraSubMatrix.Controls.Add(Me.labPFName6)
        Me.fraSubMatrix.Controls.Add(Me.labCNum6)
        Me.fraSubMatrix.Controls.Add(Me.labCName6)
        Me.fraSubMatrix.Controls.Add(Me.butAISuggest)
        Me.fraSubMatrix.Controls.Add(Me.butLock)
        Me.fraSubMatrix.Controls.Add(Me.butRestore)
        '
        'fraDepthChart children
        '
        Me.fraDepthChart.Controls.Add(Me.labPlayer1)
        Me.fraDepthChart.Controls.Add(Me.chkPG1)
        Me.fraDepthChart.Controls.Add(Me.chkSG1)
        Me.fraDepthChart.Controls.Add(Me.chkSF1)
        Me.fraDepthChart.Controls.Add(Me.chkPF1)
        Me.fraDepthChart.Controls.Add(Me.chkC1)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut1)
        Me.fraDepthChart.Controls.Add(Me.labPlayer2)
        Me.fraDepthChart.Controls.Add(Me.chkPG2)
        Me.fraDepthChart.Controls.Add(Me.chkSG2)
        Me.fraDepthChart.Controls.Add(Me.chkSF2)
        Me.fraDepthChart.Controls.Add(Me.chkPF2)
        Me.fraDepthChart.Controls.Add(Me.chkC2)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut2)
        Me.fraDepthChart.Controls.Add(Me.labPlayer3)
        Me.fraDepthChart.Controls.Add(Me.chkPG3)
        Me.fraDepthChart.Controls.Add(Me.chkSG3)
        Me.fraDepthChart.Controls.Add(Me.chkSF3)
        Me.fraDepthChart.Controls.Add(Me.chkPF3)
        Me.fraDepthChart.Controls.Add(Me.chkC3)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut3)
        Me.fraDepthChart.Controls.Add(Me.labPlayer4)
        Me.fraDepthChart.Controls.Add(Me.chkPG4)
        Me.fraDepthChart.Controls.Add(Me.chkSG4)
        Me.fraDepthChart.Controls.Add(Me.chkSF4)
        Me.fraDepthChart.Controls.Add(Me.chkPF4)
        Me.fraDepthChart.Controls.Add(Me.chkC4)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut4)
        Me.fraDepthChart.Controls.Add(Me.labPlayer5)
        Me.fraDepthChart.Controls.Add(Me.chkPG5)
        Me.fraDepthChart.Controls.Add(Me.chkSG5)
        Me.fraDepthChart.Controls.Add(Me.chkSF5)
        Me.fraDepthChart.Controls.Add(Me.chkPF5)
        Me.fraDepthChart.Controls.Add(Me.chkC5)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut5)
        Me.fraDepthChart.Controls.Add(Me.labPlayer6)
        Me.fraDepthChart.Controls.Add(Me.chkPG6)
        Me.fraDepthChart.Controls.Add(Me.chkSG6)
        Me.fraDepthChart.Controls.Add(Me.chkSF6)
        Me.fraDepthChart.Controls.Add(Me.chkPF6)
        Me.fraDepthChart.Controls.Add(Me.chkC6)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut6)
        Me.fraDepthChart.Controls.Add(Me.labPlayer7)
        Me.fraDepthChart.Controls.Add(Me.chkPG7)
        Me.fraDepthChart.Controls.Add(Me.chkSG7)
        Me.fraDepthChart.Controls.Add(Me.chkSF7)
        Me.fraDepthChart.Controls.Add(Me.chkPF7)
        Me.fraDepthChart.Controls.Add(Me.chkC7)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut7)
        Me.fraDepthChart.Controls.Add(Me.labPlayer8)
        Me.fraDepthChart.Controls.Add(Me.chkPG8)
        Me.fraDepthChart.Controls.Add(Me.chkSG8)
        Me.fraDepthChart.Controls.Add(Me.chkSF8)
        Me.fraDepthChart.Controls.Add(Me.chkPF8)
        Me.fraDepthChart.Controls.Add(Me.chkC8)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut8)
        Me.fraDepthChart.Controls.Add(Me.labPlayer9)
        Me.fraDepthChart.Controls.Add(Me.chkPG9)
        Me.fraDepthChart.Controls.Add(Me.chkSG9)
        Me.fraDepthChart.Controls.Add(Me.chkSF9)
        Me.fraDepthChart.Controls.Add(Me.chkPF9)
        Me.fraDepthChart.Controls.Add(Me.chkC9)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut9)
        Me.fraDepthChart.Controls.Add(Me.labPlayer10)
        Me.fraDepthChart.Controls.Add(Me.chkPG10)
        Me.fraDepthChart.Controls.Add(Me.chkSG10)
        Me.fraDepthChart.Controls.Add(Me.chkSF10)
        Me.fraDepthChart.Controls.Add(Me.chkPF10)
        Me.fraDepthChart.Controls.Add(Me.chkC10)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut10)
        Me.fraDepthChart.Controls.Add(Me.labPlayer11)
        Me.fraDepthChart.Controls.Add(Me.chkPG11)
        Me.fraDepthChart.Controls.Add(Me.chkSG11)
        Me.fraDepthChart.Controls.Add(Me.chkSF11)
        Me.fraDepthChart.Controls.Add(Me.chkPF11)
        Me.fraDepthChart.Controls.Add(Me.chkC11)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut11)
        Me.fraDepthChart.Controls.Add(Me.labPlayer12)
        Me.fraDepthChart.Controls.Add(Me.chkPG12)
        Me.fraDepthChart.Controls.Add(Me.chkSG12)
        Me.fraDepthChart.Controls.Add(Me.chkSF12)
        Me.fraDepthChart.Controls.Add(Me.chkPF12)
        Me.fraDepthChart.Controls.Add(Me.chkC12)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut12)
        Me.fraDepthChart.Controls.Add(Me.labPlayer13)
        Me.fraDepthChart.Controls.Add(Me.chkPG13)
        Me.fraDepthChart.Controls.Add(Me.chkSG13)
        Me.fraDepthChart.Controls.Add(Me.chkSF13)
        Me.fraDepthChart.Controls.Add(Me.chkPF13)
        Me.fraDepthChart.Controls.Add(Me.chkC13)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut13)
        Me.fraDepthChart.Controls.Add(Me.labPlayer14)
        Me.fraDepthChart.Controls.Add(Me.chkPG14)
        Me.fraDepthChart.Controls.Add(Me.chkSG14)
        Me.fraDepthChart.Controls.Add(Me.chkSF14)
        Me.fraDepthChart.Controls.Add(Me.chkPF14)
        Me.fraDepthChart.Controls.Add(Me.chkC14)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut14)
        Me.fraDepthChart.Controls.Add(Me.labPlayer15)
        Me.fraDepthChart.Controls.Add(Me.chkPG15)
        Me.fraDepthChart.Controls.Add(Me.chkSG15)
        Me.fraDepthChart.Controls.Add(Me.chkSF15)
        Me.fraDepthChart.Controls.Add(Me.chkPF15)
        Me.fraDepthChart.Controls.Add(Me.chkC15)
        Me.fraDepthChart.Controls.Add(Me.txtSubOut15)
        '
        'fraTeamInfo children
        '
        Me.fraTeamInfo.Controls.Add(Me.imgTeamLogo1)
        Me.fraTeamInfo.Controls.Add(Me.labCityName)
        Me.fraTeamInfo.Controls.Add(Me.labTeamName)
        Me.fraTeamInfo.Controls.Add(Me.labRecord)
        Me.fraTeamInfo.Controls.Add(Me.lab)
        Me.fraTeamInfo.Controls.Add(Me.labAway)
        Me.fraTeamInfo.Controls.Add(Me.labDivision)
        Me.fraTeamInfo.Controls.Add(Me.labSalary)
        Me.fraTeamInfo.Controls.Add(Me.labCapStatus)
        '
        'fraStrategies children
        '
        Me.fraStrategies.Controls.Add(Me.cmbPlayer)
        Me.fraStrategies.Controls.Add(Me.chkUseCoach)
        Me.fraStrategies.Controls.Add(Me.cmbInstruction)
        Me.fraStrategies.Controls.Add(Me.cmbExpense)
        Me.fraStrategies.Controls.Add(Me.cmbLength)
        Me.fraStrategies.Controls.Add(Me.butDoInstruction)
        Me.fraStrategies.Controls.Add(Me.labCurrentInstruction0)
        Me.fraStrategies.Controls.Add(Me.labCurrentInstruction1)
        Me.fraStrategies.Controls.Add(Me.labCurrentInstruction2)
        Me.fraStrategies.Controls.Add(Me.labCurrentInstruction3)
        '
        'fraCutWarning children
        '
        Me.fraCutWarning.Controls.Add(Me.labCut)
        Me.fraCutWarning.Controls.Add(Me.butCut)
        Me.fraCutWarning.Controls.Add(Me.butNoCut)
        '
        'fraExtension children
        '
        Me.fraExtension.Controls.Add(Me.labPlayerSign)
        Me.fraExtension.Controls.Add(Me.labMood)
        Me.fraExtension.Controls.Add(Me.labDemand)
        Me.fraExtension.Controls.Add(Me.labReply)
        Me.fraExtension.Controls.Add(Me.txtContract)
        Me.fraExtension.Controls.Add(Me.butContract)
        Me.fraExtension.Controls.Add(Me.labContract)
        Me.fraExtension.Controls.Add(Me.txtYears)
        Me.fraExtension.Controls.Add(Me.butYears)
        Me.fraExtension.Controls.Add(Me.labYears)
        Me.fraExtension.Controls.Add(Me.txtRaise)
        Me.fraExtension.Controls.Add(Me.butRaise)
        Me.fraExtension.Controls.Add(Me.labRaise)
        Me.fraExtension.Controls.Add(Me.butOfferExtension)
        Me.fraExtension.Controls.Add(Me.butNoExtension)
        '
        'fraRenounce children
        '
        Me.fraRenounce.Controls.Add(Me.labRenounce)
        Me.fraRenounce.Controls.Add(Me.butRenounceOK)
        Me.fraRenounce.Controls.Add(Me.butNoRenounce)
        '
        'fraRookieOption children
        '
        Me.fraRookieOption.Controls.Add(Me.labRookieOption)
        Me.fraRookieOption.Controls.Add(Me.butSignOption)
        Me.fraRookieOption.Controls.Add(Me.butNoOption)
        '
        'fraSignPick children
        '
        Me.fraSignPick.Controls.Add(Me.labSignPick)
        Me.fraSignPick.Controls.Add(Me.picCover)
        Me.fraSignPick.Controls.Add(Me.txtDraftPickYears)
        Me.fraSignPick.Controls.Add(Me.chkRights)
        Me.fraSignPick.Controls.Add(Me.butSignPick)
        Me.fraSignPick.Controls.Add(Me.butNoSignPick)
        '
        'fraInjuryReport children
        '
        Me.fraInjuryReport.Controls.Add(Me.labInjuries)
        Me.fraInjuryReport.Controls.Add(Me.butClose)
        '
        'frmRoster
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRoster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Roster"
        CType(Me.GeneralGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatsGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatsGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatsGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContractsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TeamStatsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingsGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContractsGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatsGrid1Source, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatsGrid2Source, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatsGrid3Source, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TeamStatsGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSubMatrix.ResumeLayout(False)
        Me.fraDepthChart.ResumeLayout(False)
        Me.fraKey.ResumeLayout(False)
        Me.fraTeamInfo.ResumeLayout(False)
        Me.fraStrategies.ResumeLayout(False)
        Me.fraCutWarning.ResumeLayout(False)
        Me.fraExtension.ResumeLayout(False)
        Me.fraRenounce.ResumeLayout(False)
        Me.fraRookieOption.ResumeLayout(False)
        Me.fraSignPick.ResumeLayout(False)
        Me.fraInjuryReport.ResumeLayout(False)
        Me.fraHelp.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
