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
    <System.Diagnostics.DebuggerStepThrough()>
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
        Me.SuspendLayout()
        LayControl(Me.cmbLeague, "cmbLeague", Me, 10, 8, 170, 21)
        Me.cmbLeague.ForeColor = System.Drawing.Color.Black
        Me.cmbLeague.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        LayControl(Me.cmbTeams, "cmbTeams", Me, 190, 8, 220, 21)
        Me.cmbTeams.ForeColor = System.Drawing.Color.Black
        Me.cmbTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        LayControl(Me.imgTeamLogo0, "imgTeamLogo0", Me, 420, 2, 40, 40)
        Me.imgTeamLogo0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        LayControl(Me.chkSummer, "chkSummer", Me, 470, 10, 120, 20, "Summer Roster")
        LayControl(Me.imgHelp, "imgHelp", Me, 600, 8, 20, 20)
        Me.imgHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LayControl(Me.txtRosterOption, "txtRosterOption", Me, 640, 8, 30, 20)
        Me.txtRosterOption.ForeColor = System.Drawing.Color.Black
        Me.txtRosterOption.Visible = False
        LayControl(Me.butRoster, "butRoster", Me, 10, 45, 100, 25, "Roster")
        Me.butRoster.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butRatings, "butRatings", Me, 115, 45, 100, 25, "Ratings")
        Me.butRatings.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butStats, "butStats", Me, 220, 45, 100, 25, "Stats")
        Me.butStats.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butContracts, "butContracts", Me, 325, 45, 100, 25, "Contracts")
        Me.butContracts.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butStrategy, "butStrategy", Me, 430, 45, 100, 25, "Strategy")
        Me.butStrategy.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butTeamStats, "butTeamStats", Me, 535, 45, 100, 25, "Team Stats")
        Me.butTeamStats.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butRoster2, "butRoster2", Me, 10, 45, 100, 25, "Roster")
        Me.butRoster2.BackColor = System.Drawing.Color.DimGray
        Me.butRoster2.Enabled = False
        LayControl(Me.butRatings2, "butRatings2", Me, 115, 45, 100, 25, "Ratings")
        Me.butRatings2.BackColor = System.Drawing.Color.DimGray
        Me.butRatings2.Enabled = False
        LayControl(Me.butStats2, "butStats2", Me, 220, 45, 100, 25, "Stats")
        Me.butStats2.BackColor = System.Drawing.Color.DimGray
        Me.butStats2.Enabled = False
        LayControl(Me.butContracts2, "butContracts2", Me, 325, 45, 100, 25, "Contracts")
        Me.butContracts2.BackColor = System.Drawing.Color.DimGray
        Me.butContracts2.Enabled = False
        LayControl(Me.butStrategy2, "butStrategy2", Me, 430, 45, 100, 25, "Strategy")
        Me.butStrategy2.BackColor = System.Drawing.Color.DimGray
        Me.butStrategy2.Enabled = False
        LayControl(Me.butTeamStats2, "butTeamStats2", Me, 535, 45, 100, 25, "Team Stats")
        Me.butTeamStats2.BackColor = System.Drawing.Color.DimGray
        Me.butTeamStats2.Enabled = False
        LayControl(Me.butRatingsDIS, "butRatingsDIS", Me, 115, 45, 100, 25, "Ratings")
        Me.butRatingsDIS.BackColor = System.Drawing.Color.DimGray
        Me.butRatingsDIS.Enabled = False
        Me.butRatingsDIS.Visible = False
        LayControl(Me.butStrategyDIS, "butStrategyDIS", Me, 430, 45, 100, 25, "Strategy")
        Me.butStrategyDIS.BackColor = System.Drawing.Color.DimGray
        Me.butStrategyDIS.Enabled = False
        Me.butStrategyDIS.Visible = False
        LayControl(Me.imgStats1Tab1, "imgStats1Tab1", Me, 10, 76, 84, 23, "Game")
        Me.imgStats1Tab1.BackColor = System.Drawing.Color.DimGray
        Me.imgStats1Tab1.Visible = False
        LayControl(Me.imgStats1Tab2, "imgStats1Tab2", Me, 10, 76, 84, 23, "Game")
        Me.imgStats1Tab2.Visible = False
        Me.imgStats1Tab2.BackColor = System.Drawing.Color.Goldenrod
        LayControl(Me.imgStats2Tab1, "imgStats2Tab1", Me, 96, 76, 84, 23, "Shooting")
        Me.imgStats2Tab1.BackColor = System.Drawing.Color.DimGray
        Me.imgStats2Tab1.Visible = False
        LayControl(Me.imgStats2Tab2, "imgStats2Tab2", Me, 96, 76, 84, 23, "Shooting")
        Me.imgStats2Tab2.Visible = False
        Me.imgStats2Tab2.BackColor = System.Drawing.Color.Goldenrod
        LayControl(Me.imgStats3Tab1, "imgStats3Tab1", Me, 182, 76, 84, 23, "Advanced")
        Me.imgStats3Tab1.BackColor = System.Drawing.Color.DimGray
        Me.imgStats3Tab1.Visible = False
        LayControl(Me.imgStats3Tab2, "imgStats3Tab2", Me, 182, 76, 84, 23, "Advanced")
        Me.imgStats3Tab2.Visible = False
        Me.imgStats3Tab2.BackColor = System.Drawing.Color.Goldenrod
        LayControl(Me.imgStatsType1Tab1, "imgStatsType1Tab1", Me, 268, 76, 84, 23, "Per Game")
        Me.imgStatsType1Tab1.BackColor = System.Drawing.Color.DimGray
        Me.imgStatsType1Tab1.Visible = False
        LayControl(Me.imgStatsType1Tab2, "imgStatsType1Tab2", Me, 268, 76, 84, 23, "Per Game")
        Me.imgStatsType1Tab2.Visible = False
        Me.imgStatsType1Tab2.BackColor = System.Drawing.Color.Goldenrod
        LayControl(Me.imgStatsType2Tab1, "imgStatsType2Tab1", Me, 354, 76, 84, 23, "Totals")
        Me.imgStatsType2Tab1.BackColor = System.Drawing.Color.DimGray
        Me.imgStatsType2Tab1.Visible = False
        LayControl(Me.imgStatsType2Tab2, "imgStatsType2Tab2", Me, 354, 76, 84, 23, "Totals")
        Me.imgStatsType2Tab2.Visible = False
        Me.imgStatsType2Tab2.BackColor = System.Drawing.Color.Goldenrod
        LayControl(Me.imgStatsType3Tab1, "imgStatsType3Tab1", Me, 440, 76, 84, 23, "Per 48")
        Me.imgStatsType3Tab1.BackColor = System.Drawing.Color.DimGray
        Me.imgStatsType3Tab1.Visible = False
        LayControl(Me.imgStatsType3Tab2, "imgStatsType3Tab2", Me, 440, 76, 84, 23, "Per 48")
        Me.imgStatsType3Tab2.Visible = False
        Me.imgStatsType3Tab2.BackColor = System.Drawing.Color.Goldenrod
        LayControl(Me.imgStatsSeasonTab1, "imgStatsSeasonTab1", Me, 526, 76, 84, 23, "Season")
        Me.imgStatsSeasonTab1.BackColor = System.Drawing.Color.DimGray
        Me.imgStatsSeasonTab1.Visible = False
        LayControl(Me.imgStatsSeasonTab2, "imgStatsSeasonTab2", Me, 526, 76, 84, 23, "Season")
        Me.imgStatsSeasonTab2.Visible = False
        Me.imgStatsSeasonTab2.BackColor = System.Drawing.Color.Goldenrod
        LayControl(Me.imgStatsPostSeasonTab1, "imgStatsPostSeasonTab1", Me, 612, 76, 84, 23, "Playoffs")
        Me.imgStatsPostSeasonTab1.BackColor = System.Drawing.Color.DimGray
        Me.imgStatsPostSeasonTab1.Visible = False
        LayControl(Me.imgStatsPostSeasonTab2, "imgStatsPostSeasonTab2", Me, 612, 76, 84, 23, "Playoffs")
        Me.imgStatsPostSeasonTab2.Visible = False
        Me.imgStatsPostSeasonTab2.BackColor = System.Drawing.Color.Goldenrod
        LayControl(Me.butTeamInfo, "butTeamInfo", Me, 700, 76, 75, 23, "Team Info")
        Me.butTeamInfo.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butDepthChart, "butDepthChart", Me, 777, 76, 75, 23, "Depth Chart")
        Me.butDepthChart.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butSubMatrix, "butSubMatrix", Me, 854, 76, 75, 23, "Sub Matrix")
        Me.butSubMatrix.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butKey, "butKey", Me, 931, 76, 75, 23, "Key")
        Me.butKey.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.Button4, "Button4", Me, 700, 76, 75, 23, "Team Info")
        Me.Button4.BackColor = System.Drawing.Color.DimGray
        Me.Button4.Enabled = False
        LayControl(Me.Button5, "Button5", Me, 777, 76, 75, 23, "Depth Chart")
        Me.Button5.BackColor = System.Drawing.Color.DimGray
        Me.Button5.Enabled = False
        LayControl(Me.Button6, "Button6", Me, 854, 76, 75, 23, "Sub Matrix")
        Me.Button6.BackColor = System.Drawing.Color.DimGray
        Me.Button6.Enabled = False
        LayControl(Me.Button7, "Button7", Me, 931, 76, 75, 23, "Key")
        Me.Button7.BackColor = System.Drawing.Color.DimGray
        Me.Button7.Enabled = False
        LayControl(Me.fraCutWarning, "fraCutWarning", Me, 300, 150, 420, 260)
        Me.fraCutWarning.Visible = False
        Me.fraCutWarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraCutWarning.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        LayControl(Me.fraExtension, "fraExtension", Me, 300, 150, 420, 260)
        Me.fraExtension.Visible = False
        Me.fraExtension.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraExtension.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        LayControl(Me.fraRenounce, "fraRenounce", Me, 300, 150, 420, 260)
        Me.fraRenounce.Visible = False
        Me.fraRenounce.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraRenounce.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        LayControl(Me.fraRookieOption, "fraRookieOption", Me, 300, 150, 420, 260)
        Me.fraRookieOption.Visible = False
        Me.fraRookieOption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraRookieOption.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        LayControl(Me.fraSignPick, "fraSignPick", Me, 300, 150, 420, 260)
        Me.fraSignPick.Visible = False
        Me.fraSignPick.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraSignPick.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        LayControl(Me.fraInjuryReport, "fraInjuryReport", Me, 300, 150, 420, 260)
        Me.fraInjuryReport.Visible = False
        Me.fraInjuryReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraInjuryReport.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        LayControl(Me.fraHelp, "fraHelp", Me, 41, 319, 260, 120)
        Me.fraHelp.Visible = False
        Me.fraHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraHelp.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        LayControl(Me.fraStrategies, "fraStrategies", Me, 305, 102, 390, 330)
        Me.fraStrategies.Visible = False
        Me.fraStrategies.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraStrategies.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        LayControl(Me.RatingsGrid, "RatingsGrid", Me, 5, 102, 690, 330)
        LayControl(Me.StatsGrid1, "StatsGrid1", Me, 5, 102, 690, 330)
        LayControl(Me.StatsGrid2, "StatsGrid2", Me, 5, 102, 690, 330)
        LayControl(Me.StatsGrid3, "StatsGrid3", Me, 5, 102, 690, 330)
        LayControl(Me.ContractsGrid, "ContractsGrid", Me, 5, 102, 690, 330)
        LayControl(Me.TeamStatsGrid, "TeamStatsGrid", Me, 5, 102, 690, 330)
        LayControl(Me.GeneralGrid, "GeneralGrid", Me, 5, 102, 690, 330)
        ' The roster's views share one grid look: read-only, whole rows selected.
        For Each oGrid As System.Windows.Forms.DataGridView In New System.Windows.Forms.DataGridView() {Me.RatingsGrid, Me.StatsGrid1, Me.StatsGrid2, Me.StatsGrid3, Me.ContractsGrid, Me.TeamStatsGrid, Me.GeneralGrid}
            oGrid.ForeColor = System.Drawing.Color.Black
            oGrid.AllowUserToAddRows = False
            oGrid.AllowUserToDeleteRows = False
            oGrid.AllowUserToResizeRows = False
            oGrid.MultiSelect = False
            oGrid.ReadOnly = True
            oGrid.RowHeadersVisible = False
            oGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Next
        LayControl(Me.fraTeamInfo, "fraTeamInfo", Me, 700, 102, 309, 360)
        Me.fraTeamInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraTeamInfo.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        LayControl(Me.fraDepthChart, "fraDepthChart", Me, 700, 102, 309, 360)
        Me.fraDepthChart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraDepthChart.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        Me.fraDepthChart.Visible = False
        LayControl(Me.fraSubMatrix, "fraSubMatrix", Me, 700, 102, 309, 360)
        Me.fraSubMatrix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraSubMatrix.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        Me.fraSubMatrix.Visible = False
        LayControl(Me.fraKey, "fraKey", Me, 700, 102, 309, 360)
        Me.fraKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraKey.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        Me.fraKey.Visible = False
        LayControl(Me.butSignFA, "butSignFA", Me, 5, 440, 75, 40, "Sign Free Agent")
        Me.butSignFA.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butTrade, "butTrade", Me, 82, 440, 75, 40, "Trade")
        Me.butTrade.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butCutPlayer, "butCutPlayer", Me, 159, 440, 75, 40, "Release")
        Me.butCutPlayer.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butAssign, "butAssign", Me, 236, 440, 75, 40, "Assign to D-League")
        Me.butAssign.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butRenounce, "butRenounce", Me, 313, 440, 75, 40, "Renounce")
        Me.butRenounce.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butRookieOption, "butRookieOption", Me, 390, 440, 75, 40, "Exercise Option")
        Me.butRookieOption.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butSignDraftPick, "butSignDraftPick", Me, 467, 440, 75, 40, "Contract Offer")
        Me.butSignDraftPick.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butExtension, "butExtension", Me, 544, 440, 75, 40, "Extension")
        Me.butExtension.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butInjury, "butInjury", Me, 621, 440, 75, 40, "Injury Report")
        Me.butInjury.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butRecall, "butRecall", Me, 236, 440, 75, 40, "Recall")
        Me.butRecall.BackColor = System.Drawing.Color.DimGray
        Me.butRecall.Visible = False
        LayControl(Me.imgTeamLogo1, "imgTeamLogo1", Me.fraTeamInfo, 10, 10, 80, 80)
        Me.imgTeamLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        LayControl(Me.labCityName, "labCityName", Me.fraTeamInfo, 100, 10, 200, 20)
        LayControl(Me.labTeamName, "labTeamName", Me.fraTeamInfo, 100, 34, 200, 20)
        LayControl(Me.labRecord, "labRecord", Me.fraTeamInfo, 100, 58, 200, 20)
        LayControl(Me.lab, "lab", Me.fraTeamInfo, 100, 82, 200, 20)
        LayControl(Me.labAway, "labAway", Me.fraTeamInfo, 100, 106, 200, 20)
        LayControl(Me.labDivision, "labDivision", Me.fraTeamInfo, 100, 130, 200, 20)
        LayControl(Me.labSalary, "labSalary", Me.fraTeamInfo, 100, 154, 200, 20)
        LayControl(Me.labCapStatus, "labCapStatus", Me.fraTeamInfo, 100, 178, 200, 20)
        LayControl(Me.labPlayer1, "labPlayer1", Me.fraDepthChart, 4, 8, 128, 20)
        Me.labPlayer1.AllowDrop = True
        LayControl(Me.chkPG1, "chkPG1", Me.fraDepthChart, 134, 8, 20, 20)
        LayControl(Me.chkSG1, "chkSG1", Me.fraDepthChart, 158, 8, 20, 20)
        LayControl(Me.chkSF1, "chkSF1", Me.fraDepthChart, 182, 8, 20, 20)
        LayControl(Me.chkPF1, "chkPF1", Me.fraDepthChart, 206, 8, 20, 20)
        LayControl(Me.chkC1, "chkC1", Me.fraDepthChart, 230, 8, 20, 20)
        LayControl(Me.txtSubOut1, "txtSubOut1", Me.fraDepthChart, 258, 8, 44, 20)
        Me.txtSubOut1.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer2, "labPlayer2", Me.fraDepthChart, 4, 30, 128, 20)
        Me.labPlayer2.AllowDrop = True
        LayControl(Me.chkPG2, "chkPG2", Me.fraDepthChart, 134, 30, 20, 20)
        LayControl(Me.chkSG2, "chkSG2", Me.fraDepthChart, 158, 30, 20, 20)
        LayControl(Me.chkSF2, "chkSF2", Me.fraDepthChart, 182, 30, 20, 20)
        LayControl(Me.chkPF2, "chkPF2", Me.fraDepthChart, 206, 30, 20, 20)
        LayControl(Me.chkC2, "chkC2", Me.fraDepthChart, 230, 30, 20, 20)
        LayControl(Me.txtSubOut2, "txtSubOut2", Me.fraDepthChart, 258, 30, 44, 20)
        Me.txtSubOut2.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer3, "labPlayer3", Me.fraDepthChart, 4, 52, 128, 20)
        Me.labPlayer3.AllowDrop = True
        LayControl(Me.chkPG3, "chkPG3", Me.fraDepthChart, 134, 52, 20, 20)
        LayControl(Me.chkSG3, "chkSG3", Me.fraDepthChart, 158, 52, 20, 20)
        LayControl(Me.chkSF3, "chkSF3", Me.fraDepthChart, 182, 52, 20, 20)
        LayControl(Me.chkPF3, "chkPF3", Me.fraDepthChart, 206, 52, 20, 20)
        LayControl(Me.chkC3, "chkC3", Me.fraDepthChart, 230, 52, 20, 20)
        LayControl(Me.txtSubOut3, "txtSubOut3", Me.fraDepthChart, 258, 52, 44, 20)
        Me.txtSubOut3.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer4, "labPlayer4", Me.fraDepthChart, 4, 74, 128, 20)
        Me.labPlayer4.AllowDrop = True
        LayControl(Me.chkPG4, "chkPG4", Me.fraDepthChart, 134, 74, 20, 20)
        LayControl(Me.chkSG4, "chkSG4", Me.fraDepthChart, 158, 74, 20, 20)
        LayControl(Me.chkSF4, "chkSF4", Me.fraDepthChart, 182, 74, 20, 20)
        LayControl(Me.chkPF4, "chkPF4", Me.fraDepthChart, 206, 74, 20, 20)
        LayControl(Me.chkC4, "chkC4", Me.fraDepthChart, 230, 74, 20, 20)
        LayControl(Me.txtSubOut4, "txtSubOut4", Me.fraDepthChart, 258, 74, 44, 20)
        Me.txtSubOut4.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer5, "labPlayer5", Me.fraDepthChart, 4, 96, 128, 20)
        Me.labPlayer5.AllowDrop = True
        LayControl(Me.chkPG5, "chkPG5", Me.fraDepthChart, 134, 96, 20, 20)
        LayControl(Me.chkSG5, "chkSG5", Me.fraDepthChart, 158, 96, 20, 20)
        LayControl(Me.chkSF5, "chkSF5", Me.fraDepthChart, 182, 96, 20, 20)
        LayControl(Me.chkPF5, "chkPF5", Me.fraDepthChart, 206, 96, 20, 20)
        LayControl(Me.chkC5, "chkC5", Me.fraDepthChart, 230, 96, 20, 20)
        LayControl(Me.txtSubOut5, "txtSubOut5", Me.fraDepthChart, 258, 96, 44, 20)
        Me.txtSubOut5.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer6, "labPlayer6", Me.fraDepthChart, 4, 118, 128, 20)
        Me.labPlayer6.AllowDrop = True
        LayControl(Me.chkPG6, "chkPG6", Me.fraDepthChart, 134, 118, 20, 20)
        LayControl(Me.chkSG6, "chkSG6", Me.fraDepthChart, 158, 118, 20, 20)
        LayControl(Me.chkSF6, "chkSF6", Me.fraDepthChart, 182, 118, 20, 20)
        LayControl(Me.chkPF6, "chkPF6", Me.fraDepthChart, 206, 118, 20, 20)
        LayControl(Me.chkC6, "chkC6", Me.fraDepthChart, 230, 118, 20, 20)
        LayControl(Me.txtSubOut6, "txtSubOut6", Me.fraDepthChart, 258, 118, 44, 20)
        Me.txtSubOut6.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer7, "labPlayer7", Me.fraDepthChart, 4, 140, 128, 20)
        Me.labPlayer7.AllowDrop = True
        LayControl(Me.chkPG7, "chkPG7", Me.fraDepthChart, 134, 140, 20, 20)
        LayControl(Me.chkSG7, "chkSG7", Me.fraDepthChart, 158, 140, 20, 20)
        LayControl(Me.chkSF7, "chkSF7", Me.fraDepthChart, 182, 140, 20, 20)
        LayControl(Me.chkPF7, "chkPF7", Me.fraDepthChart, 206, 140, 20, 20)
        LayControl(Me.chkC7, "chkC7", Me.fraDepthChart, 230, 140, 20, 20)
        LayControl(Me.txtSubOut7, "txtSubOut7", Me.fraDepthChart, 258, 140, 44, 20)
        Me.txtSubOut7.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer8, "labPlayer8", Me.fraDepthChart, 4, 162, 128, 20)
        Me.labPlayer8.AllowDrop = True
        LayControl(Me.chkPG8, "chkPG8", Me.fraDepthChart, 134, 162, 20, 20)
        LayControl(Me.chkSG8, "chkSG8", Me.fraDepthChart, 158, 162, 20, 20)
        LayControl(Me.chkSF8, "chkSF8", Me.fraDepthChart, 182, 162, 20, 20)
        LayControl(Me.chkPF8, "chkPF8", Me.fraDepthChart, 206, 162, 20, 20)
        LayControl(Me.chkC8, "chkC8", Me.fraDepthChart, 230, 162, 20, 20)
        LayControl(Me.txtSubOut8, "txtSubOut8", Me.fraDepthChart, 258, 162, 44, 20)
        Me.txtSubOut8.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer9, "labPlayer9", Me.fraDepthChart, 4, 184, 128, 20)
        Me.labPlayer9.AllowDrop = True
        LayControl(Me.chkPG9, "chkPG9", Me.fraDepthChart, 134, 184, 20, 20)
        LayControl(Me.chkSG9, "chkSG9", Me.fraDepthChart, 158, 184, 20, 20)
        LayControl(Me.chkSF9, "chkSF9", Me.fraDepthChart, 182, 184, 20, 20)
        LayControl(Me.chkPF9, "chkPF9", Me.fraDepthChart, 206, 184, 20, 20)
        LayControl(Me.chkC9, "chkC9", Me.fraDepthChart, 230, 184, 20, 20)
        LayControl(Me.txtSubOut9, "txtSubOut9", Me.fraDepthChart, 258, 184, 44, 20)
        Me.txtSubOut9.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer10, "labPlayer10", Me.fraDepthChart, 4, 206, 128, 20)
        Me.labPlayer10.AllowDrop = True
        LayControl(Me.chkPG10, "chkPG10", Me.fraDepthChart, 134, 206, 20, 20)
        LayControl(Me.chkSG10, "chkSG10", Me.fraDepthChart, 158, 206, 20, 20)
        LayControl(Me.chkSF10, "chkSF10", Me.fraDepthChart, 182, 206, 20, 20)
        LayControl(Me.chkPF10, "chkPF10", Me.fraDepthChart, 206, 206, 20, 20)
        LayControl(Me.chkC10, "chkC10", Me.fraDepthChart, 230, 206, 20, 20)
        LayControl(Me.txtSubOut10, "txtSubOut10", Me.fraDepthChart, 258, 206, 44, 20)
        Me.txtSubOut10.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer11, "labPlayer11", Me.fraDepthChart, 4, 228, 128, 20)
        Me.labPlayer11.AllowDrop = True
        LayControl(Me.chkPG11, "chkPG11", Me.fraDepthChart, 134, 228, 20, 20)
        LayControl(Me.chkSG11, "chkSG11", Me.fraDepthChart, 158, 228, 20, 20)
        LayControl(Me.chkSF11, "chkSF11", Me.fraDepthChart, 182, 228, 20, 20)
        LayControl(Me.chkPF11, "chkPF11", Me.fraDepthChart, 206, 228, 20, 20)
        LayControl(Me.chkC11, "chkC11", Me.fraDepthChart, 230, 228, 20, 20)
        LayControl(Me.txtSubOut11, "txtSubOut11", Me.fraDepthChart, 258, 228, 44, 20)
        Me.txtSubOut11.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer12, "labPlayer12", Me.fraDepthChart, 4, 250, 128, 20)
        Me.labPlayer12.AllowDrop = True
        LayControl(Me.chkPG12, "chkPG12", Me.fraDepthChart, 134, 250, 20, 20)
        LayControl(Me.chkSG12, "chkSG12", Me.fraDepthChart, 158, 250, 20, 20)
        LayControl(Me.chkSF12, "chkSF12", Me.fraDepthChart, 182, 250, 20, 20)
        LayControl(Me.chkPF12, "chkPF12", Me.fraDepthChart, 206, 250, 20, 20)
        LayControl(Me.chkC12, "chkC12", Me.fraDepthChart, 230, 250, 20, 20)
        LayControl(Me.txtSubOut12, "txtSubOut12", Me.fraDepthChart, 258, 250, 44, 20)
        Me.txtSubOut12.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer13, "labPlayer13", Me.fraDepthChart, 4, 272, 128, 20)
        Me.labPlayer13.AllowDrop = True
        LayControl(Me.chkPG13, "chkPG13", Me.fraDepthChart, 134, 272, 20, 20)
        LayControl(Me.chkSG13, "chkSG13", Me.fraDepthChart, 158, 272, 20, 20)
        LayControl(Me.chkSF13, "chkSF13", Me.fraDepthChart, 182, 272, 20, 20)
        LayControl(Me.chkPF13, "chkPF13", Me.fraDepthChart, 206, 272, 20, 20)
        LayControl(Me.chkC13, "chkC13", Me.fraDepthChart, 230, 272, 20, 20)
        LayControl(Me.txtSubOut13, "txtSubOut13", Me.fraDepthChart, 258, 272, 44, 20)
        Me.txtSubOut13.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer14, "labPlayer14", Me.fraDepthChart, 4, 294, 128, 20)
        Me.labPlayer14.AllowDrop = True
        LayControl(Me.chkPG14, "chkPG14", Me.fraDepthChart, 134, 294, 20, 20)
        LayControl(Me.chkSG14, "chkSG14", Me.fraDepthChart, 158, 294, 20, 20)
        LayControl(Me.chkSF14, "chkSF14", Me.fraDepthChart, 182, 294, 20, 20)
        LayControl(Me.chkPF14, "chkPF14", Me.fraDepthChart, 206, 294, 20, 20)
        LayControl(Me.chkC14, "chkC14", Me.fraDepthChart, 230, 294, 20, 20)
        LayControl(Me.txtSubOut14, "txtSubOut14", Me.fraDepthChart, 258, 294, 44, 20)
        Me.txtSubOut14.ForeColor = System.Drawing.Color.Black
        LayControl(Me.labPlayer15, "labPlayer15", Me.fraDepthChart, 4, 316, 128, 20)
        Me.labPlayer15.AllowDrop = True
        LayControl(Me.chkPG15, "chkPG15", Me.fraDepthChart, 134, 316, 20, 20)
        LayControl(Me.chkSG15, "chkSG15", Me.fraDepthChart, 158, 316, 20, 20)
        LayControl(Me.chkSF15, "chkSF15", Me.fraDepthChart, 182, 316, 20, 20)
        LayControl(Me.chkPF15, "chkPF15", Me.fraDepthChart, 206, 316, 20, 20)
        LayControl(Me.chkC15, "chkC15", Me.fraDepthChart, 230, 316, 20, 20)
        LayControl(Me.txtSubOut15, "txtSubOut15", Me.fraDepthChart, 258, 316, 44, 20)
        Me.txtSubOut15.ForeColor = System.Drawing.Color.Black
        LayControl(Me.cmbSituation, "cmbSituation", Me.fraSubMatrix, 4, 4, 140, 21)
        Me.cmbSituation.ForeColor = System.Drawing.Color.Black
        Me.cmbSituation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        LayControl(Me.labMatrixPlayer, "labMatrixPlayer", Me.fraSubMatrix, 150, 6, 155, 20)
        LayControl(Me.labPGNum1, "labPGNum1", Me.fraSubMatrix, 4, 32, 58, 16)
        Me.labPGNum1.AllowDrop = True
        Me.labPGNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPGNum1.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labPGName1, "labPGName1", Me.fraSubMatrix, 4, 49, 58, 16)
        Me.labPGName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labSGNum1, "labSGNum1", Me.fraSubMatrix, 64, 32, 58, 16)
        Me.labSGNum1.AllowDrop = True
        Me.labSGNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSGNum1.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labSGName1, "labSGName1", Me.fraSubMatrix, 64, 49, 58, 16)
        Me.labSGName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labSFNum1, "labSFNum1", Me.fraSubMatrix, 124, 32, 58, 16)
        Me.labSFNum1.AllowDrop = True
        Me.labSFNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSFNum1.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labSFName1, "labSFName1", Me.fraSubMatrix, 124, 49, 58, 16)
        Me.labSFName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labPFNum1, "labPFNum1", Me.fraSubMatrix, 184, 32, 58, 16)
        Me.labPFNum1.AllowDrop = True
        Me.labPFNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPFNum1.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labPFName1, "labPFName1", Me.fraSubMatrix, 184, 49, 58, 16)
        Me.labPFName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labCNum1, "labCNum1", Me.fraSubMatrix, 244, 32, 58, 16)
        Me.labCNum1.AllowDrop = True
        Me.labCNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labCNum1.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labCName1, "labCName1", Me.fraSubMatrix, 244, 49, 58, 16)
        Me.labCName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labPGNum2, "labPGNum2", Me.fraSubMatrix, 4, 72, 58, 16)
        Me.labPGNum2.AllowDrop = True
        Me.labPGNum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPGNum2.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labPGName2, "labPGName2", Me.fraSubMatrix, 4, 89, 58, 16)
        Me.labPGName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labSGNum2, "labSGNum2", Me.fraSubMatrix, 64, 72, 58, 16)
        Me.labSGNum2.AllowDrop = True
        Me.labSGNum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSGNum2.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labSGName2, "labSGName2", Me.fraSubMatrix, 64, 89, 58, 16)
        Me.labSGName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labSFNum2, "labSFNum2", Me.fraSubMatrix, 124, 72, 58, 16)
        Me.labSFNum2.AllowDrop = True
        Me.labSFNum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSFNum2.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labSFName2, "labSFName2", Me.fraSubMatrix, 124, 89, 58, 16)
        Me.labSFName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labPFNum2, "labPFNum2", Me.fraSubMatrix, 184, 72, 58, 16)
        Me.labPFNum2.AllowDrop = True
        Me.labPFNum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPFNum2.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labPFName2, "labPFName2", Me.fraSubMatrix, 184, 89, 58, 16)
        Me.labPFName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labCNum2, "labCNum2", Me.fraSubMatrix, 244, 72, 58, 16)
        Me.labCNum2.AllowDrop = True
        Me.labCNum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labCNum2.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labCName2, "labCName2", Me.fraSubMatrix, 244, 89, 58, 16)
        Me.labCName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labPGNum3, "labPGNum3", Me.fraSubMatrix, 4, 112, 58, 16)
        Me.labPGNum3.AllowDrop = True
        Me.labPGNum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPGNum3.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labPGName3, "labPGName3", Me.fraSubMatrix, 4, 129, 58, 16)
        Me.labPGName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labSGNum3, "labSGNum3", Me.fraSubMatrix, 64, 112, 58, 16)
        Me.labSGNum3.AllowDrop = True
        Me.labSGNum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSGNum3.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labSGName3, "labSGName3", Me.fraSubMatrix, 64, 129, 58, 16)
        Me.labSGName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labSFNum3, "labSFNum3", Me.fraSubMatrix, 124, 112, 58, 16)
        Me.labSFNum3.AllowDrop = True
        Me.labSFNum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSFNum3.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labSFName3, "labSFName3", Me.fraSubMatrix, 124, 129, 58, 16)
        Me.labSFName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labPFNum3, "labPFNum3", Me.fraSubMatrix, 184, 112, 58, 16)
        Me.labPFNum3.AllowDrop = True
        Me.labPFNum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPFNum3.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labPFName3, "labPFName3", Me.fraSubMatrix, 184, 129, 58, 16)
        Me.labPFName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labCNum3, "labCNum3", Me.fraSubMatrix, 244, 112, 58, 16)
        Me.labCNum3.AllowDrop = True
        Me.labCNum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labCNum3.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labCName3, "labCName3", Me.fraSubMatrix, 244, 129, 58, 16)
        Me.labCName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labPGNum4, "labPGNum4", Me.fraSubMatrix, 4, 152, 58, 16)
        Me.labPGNum4.AllowDrop = True
        Me.labPGNum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPGNum4.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labPGName4, "labPGName4", Me.fraSubMatrix, 4, 169, 58, 16)
        Me.labPGName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labSGNum4, "labSGNum4", Me.fraSubMatrix, 64, 152, 58, 16)
        Me.labSGNum4.AllowDrop = True
        Me.labSGNum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSGNum4.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labSGName4, "labSGName4", Me.fraSubMatrix, 64, 169, 58, 16)
        Me.labSGName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labSFNum4, "labSFNum4", Me.fraSubMatrix, 124, 152, 58, 16)
        Me.labSFNum4.AllowDrop = True
        Me.labSFNum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSFNum4.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labSFName4, "labSFName4", Me.fraSubMatrix, 124, 169, 58, 16)
        Me.labSFName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labPFNum4, "labPFNum4", Me.fraSubMatrix, 184, 152, 58, 16)
        Me.labPFNum4.AllowDrop = True
        Me.labPFNum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPFNum4.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labPFName4, "labPFName4", Me.fraSubMatrix, 184, 169, 58, 16)
        Me.labPFName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labCNum4, "labCNum4", Me.fraSubMatrix, 244, 152, 58, 16)
        Me.labCNum4.AllowDrop = True
        Me.labCNum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labCNum4.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labCName4, "labCName4", Me.fraSubMatrix, 244, 169, 58, 16)
        Me.labCName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labPGNum5, "labPGNum5", Me.fraSubMatrix, 4, 192, 58, 16)
        Me.labPGNum5.AllowDrop = True
        Me.labPGNum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPGNum5.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labPGName5, "labPGName5", Me.fraSubMatrix, 4, 209, 58, 16)
        Me.labPGName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labSGNum5, "labSGNum5", Me.fraSubMatrix, 64, 192, 58, 16)
        Me.labSGNum5.AllowDrop = True
        Me.labSGNum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSGNum5.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labSGName5, "labSGName5", Me.fraSubMatrix, 64, 209, 58, 16)
        Me.labSGName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labSFNum5, "labSFNum5", Me.fraSubMatrix, 124, 192, 58, 16)
        Me.labSFNum5.AllowDrop = True
        Me.labSFNum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSFNum5.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labSFName5, "labSFName5", Me.fraSubMatrix, 124, 209, 58, 16)
        Me.labSFName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labPFNum5, "labPFNum5", Me.fraSubMatrix, 184, 192, 58, 16)
        Me.labPFNum5.AllowDrop = True
        Me.labPFNum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPFNum5.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labPFName5, "labPFName5", Me.fraSubMatrix, 184, 209, 58, 16)
        Me.labPFName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labCNum5, "labCNum5", Me.fraSubMatrix, 244, 192, 58, 16)
        Me.labCNum5.AllowDrop = True
        Me.labCNum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labCNum5.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labCName5, "labCName5", Me.fraSubMatrix, 244, 209, 58, 16)
        Me.labCName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labPGNum6, "labPGNum6", Me.fraSubMatrix, 4, 232, 58, 16)
        Me.labPGNum6.AllowDrop = True
        Me.labPGNum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPGNum6.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labPGName6, "labPGName6", Me.fraSubMatrix, 4, 249, 58, 16)
        Me.labPGName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labSGNum6, "labSGNum6", Me.fraSubMatrix, 64, 232, 58, 16)
        Me.labSGNum6.AllowDrop = True
        Me.labSGNum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSGNum6.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labSGName6, "labSGName6", Me.fraSubMatrix, 64, 249, 58, 16)
        Me.labSGName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labSFNum6, "labSFNum6", Me.fraSubMatrix, 124, 232, 58, 16)
        Me.labSFNum6.AllowDrop = True
        Me.labSFNum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labSFNum6.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labSFName6, "labSFName6", Me.fraSubMatrix, 124, 249, 58, 16)
        Me.labSFName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labPFNum6, "labPFNum6", Me.fraSubMatrix, 184, 232, 58, 16)
        Me.labPFNum6.AllowDrop = True
        Me.labPFNum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labPFNum6.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labPFName6, "labPFName6", Me.fraSubMatrix, 184, 249, 58, 16)
        Me.labPFName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.labCNum6, "labCNum6", Me.fraSubMatrix, 244, 232, 58, 16)
        Me.labCNum6.AllowDrop = True
        Me.labCNum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labCNum6.BackColor = System.Drawing.Color.FromArgb(70, 70, 70)
        LayControl(Me.labCName6, "labCName6", Me.fraSubMatrix, 244, 249, 58, 16)
        Me.labCName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LayControl(Me.butAISuggest, "butAISuggest", Me.fraSubMatrix, 4, 320, 95, 28, "AI Suggest")
        Me.butAISuggest.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butLock, "butLock", Me.fraSubMatrix, 105, 320, 95, 28, "Lock")
        Me.butLock.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butRestore, "butRestore", Me.fraSubMatrix, 206, 320, 95, 28, "Restore")
        Me.butRestore.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.cmbPlayer, "cmbPlayer", Me.fraStrategies, 10, 10, 200, 21)
        Me.cmbPlayer.ForeColor = System.Drawing.Color.Black
        Me.cmbPlayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        LayControl(Me.chkUseCoach, "chkUseCoach", Me.fraStrategies, 220, 10, 160, 20, "Use Coach Settings")
        LayControl(Me.cmbInstruction, "cmbInstruction", Me.fraStrategies, 10, 40, 200, 21)
        Me.cmbInstruction.ForeColor = System.Drawing.Color.Black
        Me.cmbInstruction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInstruction.Items.AddRange(New Object() {"Shoot More Threes", "Shoot More Jumpers", "Post Up More", "Drive More", "Shoot More", "Pass More"})
        LayControl(Me.cmbExpense, "cmbExpense", Me.fraStrategies, 220, 40, 160, 21)
        Me.cmbExpense.ForeColor = System.Drawing.Color.Black
        Me.cmbExpense.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        LayControl(Me.cmbLength, "cmbLength", Me.fraStrategies, 10, 70, 200, 21)
        Me.cmbLength.ForeColor = System.Drawing.Color.Black
        Me.cmbLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLength.Items.AddRange(New Object() {"1 Week", "2 Weeks", "3 Weeks"})
        LayControl(Me.butDoInstruction, "butDoInstruction", Me.fraStrategies, 220, 68, 160, 25, "Give Instruction")
        Me.butDoInstruction.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.labCurrentInstruction0, "labCurrentInstruction0", Me.fraStrategies, 10, 110, 370, 20)
        LayControl(Me.labCurrentInstruction1, "labCurrentInstruction1", Me.fraStrategies, 10, 134, 370, 20)
        LayControl(Me.labCurrentInstruction2, "labCurrentInstruction2", Me.fraStrategies, 10, 158, 370, 20)
        LayControl(Me.labCurrentInstruction3, "labCurrentInstruction3", Me.fraStrategies, 10, 182, 370, 20)
        LayControl(Me.labCut, "labCut", Me.fraCutWarning, 10, 10, 398, 170)
        LayControl(Me.butCut, "butCut", Me.fraCutWarning, 110, 200, 90, 30, "Continue")
        Me.butCut.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butNoCut, "butNoCut", Me.fraCutWarning, 220, 200, 90, 30, "Cancel")
        Me.butNoCut.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.labPlayerSign, "labPlayerSign", Me.fraExtension, 10, 8, 398, 20)
        LayControl(Me.labMood, "labMood", Me.fraExtension, 10, 30, 398, 20)
        LayControl(Me.labDemand, "labDemand", Me.fraExtension, 10, 52, 398, 20)
        LayControl(Me.labReply, "labReply", Me.fraExtension, 10, 74, 398, 20)
        LayControl(Me.txtContract, "txtContract", Me.fraExtension, 10, 100, 120, 20)
        Me.txtContract.ForeColor = System.Drawing.Color.Black
        LayControl(Me.butContract, "butContract", Me.fraExtension, 140, 98, 60, 24, "Set")
        Me.butContract.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.labContract, "labContract", Me.fraExtension, 210, 100, 190, 20)
        LayControl(Me.txtYears, "txtYears", Me.fraExtension, 10, 130, 120, 20)
        Me.txtYears.ForeColor = System.Drawing.Color.Black
        LayControl(Me.butYears, "butYears", Me.fraExtension, 140, 128, 60, 24, "Set")
        Me.butYears.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.labYears, "labYears", Me.fraExtension, 210, 130, 190, 20)
        LayControl(Me.txtRaise, "txtRaise", Me.fraExtension, 10, 160, 120, 20)
        Me.txtRaise.ForeColor = System.Drawing.Color.Black
        LayControl(Me.butRaise, "butRaise", Me.fraExtension, 140, 158, 60, 24, "Set")
        Me.butRaise.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.labRaise, "labRaise", Me.fraExtension, 210, 160, 190, 20)
        LayControl(Me.butOfferExtension, "butOfferExtension", Me.fraExtension, 110, 200, 90, 30, "Offer")
        Me.butOfferExtension.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butNoExtension, "butNoExtension", Me.fraExtension, 220, 200, 90, 30, "Cancel")
        Me.butNoExtension.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.labRenounce, "labRenounce", Me.fraRenounce, 10, 10, 398, 170)
        LayControl(Me.butRenounceOK, "butRenounceOK", Me.fraRenounce, 110, 200, 90, 30, "OK")
        Me.butRenounceOK.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butNoRenounce, "butNoRenounce", Me.fraRenounce, 220, 200, 90, 30, "Cancel")
        Me.butNoRenounce.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.labRookieOption, "labRookieOption", Me.fraRookieOption, 10, 10, 398, 170)
        LayControl(Me.butSignOption, "butSignOption", Me.fraRookieOption, 90, 200, 110, 30, "Exercise Option")
        Me.butSignOption.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butNoOption, "butNoOption", Me.fraRookieOption, 220, 200, 90, 30, "Cancel")
        Me.butNoOption.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.labSignPick, "labSignPick", Me.fraSignPick, 10, 10, 398, 150)
        LayControl(Me.picCover, "picCover", Me.fraSignPick, 10, 165, 60, 20)
        Me.picCover.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        LayControl(Me.txtDraftPickYears, "txtDraftPickYears", Me.fraSignPick, 10, 165, 60, 20, "1")
        Me.txtDraftPickYears.ForeColor = System.Drawing.Color.Black
        LayControl(Me.chkRights, "chkRights", Me.fraSignPick, 80, 165, 200, 20, "Retain Rights")
        LayControl(Me.butSignPick, "butSignPick", Me.fraSignPick, 110, 200, 90, 30, "Make Offer")
        Me.butSignPick.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.butNoSignPick, "butNoSignPick", Me.fraSignPick, 220, 200, 90, 30, "Cancel")
        Me.butNoSignPick.BackColor = System.Drawing.Color.DimGray
        LayControl(Me.labInjuries, "labInjuries", Me.fraInjuryReport, 10, 10, 398, 180)
        LayControl(Me.butClose, "butClose", Me.fraInjuryReport, 160, 200, 90, 30, "Close")
        Me.butClose.BackColor = System.Drawing.Color.DimGray
        Me.BackColor = System.Drawing.Color.Black
        Me.ForeColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRoster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Roster"
        ' Mono: an MdiParent first set in Load remakes the windows (a bound grid then remakes its
        ' columns) and raises Load a second time.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
    End Sub
End Class
