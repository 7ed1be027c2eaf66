<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPostGame
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim AwayStatsGrid_BackColor As System.Windows.Forms.DataGridViewCellStyle
        Dim AwayStatsGrid_ColumnHeaders As System.Windows.Forms.DataGridViewCellStyle
        Dim AwayStatsGrid_Rows As System.Windows.Forms.DataGridViewCellStyle
        Dim AwayStatsGrid_Selected As System.Windows.Forms.DataGridViewCellStyle
        Dim HomeStatsGrid_BackColor As System.Windows.Forms.DataGridViewCellStyle
        Dim HomeStatsGrid_ColumnHeaders As System.Windows.Forms.DataGridViewCellStyle
        Dim HomeStatsGrid_Rows As System.Windows.Forms.DataGridViewCellStyle
        Dim HomeStatsGrid_Selected As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPostGame))
        AwayStatsGrid_BackColor = New System.Windows.Forms.DataGridViewCellStyle
        AwayStatsGrid_ColumnHeaders = New System.Windows.Forms.DataGridViewCellStyle
        AwayStatsGrid_Rows = New System.Windows.Forms.DataGridViewCellStyle
        AwayStatsGrid_Selected = New System.Windows.Forms.DataGridViewCellStyle
        HomeStatsGrid_BackColor = New System.Windows.Forms.DataGridViewCellStyle
        HomeStatsGrid_ColumnHeaders = New System.Windows.Forms.DataGridViewCellStyle
        HomeStatsGrid_Rows = New System.Windows.Forms.DataGridViewCellStyle
        HomeStatsGrid_Selected = New System.Windows.Forms.DataGridViewCellStyle
        Me.labArena = New System.Windows.Forms.Label
        Me.labAwayTeam0 = New System.Windows.Forms.Label
        Me.labAwayTeam1 = New System.Windows.Forms.Label
        Me.labHomeTeam0 = New System.Windows.Forms.Label
        Me.labHomeTeam1 = New System.Windows.Forms.Label
        Me.imgAwayLogo0 = New System.Windows.Forms.PictureBox
        Me.imgAwayLogo1 = New System.Windows.Forms.PictureBox
        Me.imgAwayLogo2 = New System.Windows.Forms.PictureBox
        Me.imgHomeLogo2 = New System.Windows.Forms.PictureBox
        Me.imgHomeLogo1 = New System.Windows.Forms.PictureBox
        Me.imgHomeLogo0 = New System.Windows.Forms.PictureBox
        Me.labAwayMascot = New System.Windows.Forms.Label
        Me.labHomeMascot = New System.Windows.Forms.Label
        Me.labHomeScore = New System.Windows.Forms.Label
        Me.labAwayScore = New System.Windows.Forms.Label
        Me.labTeamStat0 = New System.Windows.Forms.Label
        Me.labTeamStat1 = New System.Windows.Forms.Label
        Me.labTeamStat2 = New System.Windows.Forms.Label
        Me.labTeamStat3 = New System.Windows.Forms.Label
        Me.labTeamStat4 = New System.Windows.Forms.Label
        Me.labTeamStat5 = New System.Windows.Forms.Label
        Me.labTeamStat6 = New System.Windows.Forms.Label
        Me.labTeamStat7 = New System.Windows.Forms.Label
        Me.labTeamStat8 = New System.Windows.Forms.Label
        Me.labTeamStat9 = New System.Windows.Forms.Label
        Me.labTeamStat19 = New System.Windows.Forms.Label
        Me.labTeamStat18 = New System.Windows.Forms.Label
        Me.labTeamStat17 = New System.Windows.Forms.Label
        Me.labTeamStat16 = New System.Windows.Forms.Label
        Me.labTeamStat15 = New System.Windows.Forms.Label
        Me.labTeamStat14 = New System.Windows.Forms.Label
        Me.labTeamStat13 = New System.Windows.Forms.Label
        Me.labTeamStat12 = New System.Windows.Forms.Label
        Me.labTeamStat11 = New System.Windows.Forms.Label
        Me.labTeamStat10 = New System.Windows.Forms.Label
        Me.labTeamStat29 = New System.Windows.Forms.Label
        Me.labTeamStat28 = New System.Windows.Forms.Label
        Me.labTeamStat27 = New System.Windows.Forms.Label
        Me.labTeamStat26 = New System.Windows.Forms.Label
        Me.labTeamStat25 = New System.Windows.Forms.Label
        Me.labTeamStat24 = New System.Windows.Forms.Label
        Me.labTeamStat23 = New System.Windows.Forms.Label
        Me.labTeamStat22 = New System.Windows.Forms.Label
        Me.labTeamStat21 = New System.Windows.Forms.Label
        Me.labTeamStat20 = New System.Windows.Forms.Label
        Me.labTeamStat37 = New System.Windows.Forms.Label
        Me.labTeamStat36 = New System.Windows.Forms.Label
        Me.labTeamStat35 = New System.Windows.Forms.Label
        Me.labTeamStat34 = New System.Windows.Forms.Label
        Me.labTeamStat33 = New System.Windows.Forms.Label
        Me.labTeamStat32 = New System.Windows.Forms.Label
        Me.labTeamStat31 = New System.Windows.Forms.Label
        Me.labTeamStat30 = New System.Windows.Forms.Label
        Me.labAway = New System.Windows.Forms.Label
        Me.labA1 = New System.Windows.Forms.Label
        Me.labA2 = New System.Windows.Forms.Label
        Me.labA3 = New System.Windows.Forms.Label
        Me.labA4 = New System.Windows.Forms.Label
        Me.labAOT = New System.Windows.Forms.Label
        Me.labAF = New System.Windows.Forms.Label
        Me.labHF = New System.Windows.Forms.Label
        Me.labHOT = New System.Windows.Forms.Label
        Me.labH4 = New System.Windows.Forms.Label
        Me.labH3 = New System.Windows.Forms.Label
        Me.labH2 = New System.Windows.Forms.Label
        Me.labH1 = New System.Windows.Forms.Label
        Me.labHome = New System.Windows.Forms.Label
        Me.labTie = New System.Windows.Forms.Label
        Me.labLC = New System.Windows.Forms.Label
        Me.imgPlayer0 = New System.Windows.Forms.PictureBox
        Me.imgPlayer1 = New System.Windows.Forms.PictureBox
        Me.imgPOTHlogo1 = New System.Windows.Forms.PictureBox
        Me.imgPOTHlogo0 = New System.Windows.Forms.PictureBox
        Me.labPlayer1 = New System.Windows.Forms.Label
        Me.labPlayer0 = New System.Windows.Forms.Label
        Me.labPlayer2 = New System.Windows.Forms.Label
        Me.imgPOTGlogo = New System.Windows.Forms.PictureBox
        Me.imgPlayer2 = New System.Windows.Forms.PictureBox
        Me.labSteals0 = New System.Windows.Forms.Label
        Me.labBlocks0 = New System.Windows.Forms.Label
        Me.labAssists0 = New System.Windows.Forms.Label
        Me.labRebs0 = New System.Windows.Forms.Label
        Me.labPoints0 = New System.Windows.Forms.Label
        Me.labSteals1 = New System.Windows.Forms.Label
        Me.labBlocks1 = New System.Windows.Forms.Label
        Me.labAssists1 = New System.Windows.Forms.Label
        Me.labRebs1 = New System.Windows.Forms.Label
        Me.labPoints1 = New System.Windows.Forms.Label
        Me.labSteals2 = New System.Windows.Forms.Label
        Me.labBlocks2 = New System.Windows.Forms.Label
        Me.labAssists2 = New System.Windows.Forms.Label
        Me.labRebs2 = New System.Windows.Forms.Label
        Me.labPoints2 = New System.Windows.Forms.Label
        Me.fraPOTG = New System.Windows.Forms.Panel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.butReturn = New System.Windows.Forms.Button
        Me.butExit = New System.Windows.Forms.Button
        Me.butTeamStats = New System.Windows.Forms.Button
        Me.butScore = New System.Windows.Forms.Button
        Me.butPOTG = New System.Windows.Forms.Button
        Me.butPlayerStats = New System.Windows.Forms.Button
        Me.butPOTH = New System.Windows.Forms.Button
        Me.fraPOTH = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.fraTeamStats = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.fraPlayerStats = New System.Windows.Forms.Panel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.fraSide = New System.Windows.Forms.Panel
        Me.HomeSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AwaySource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AwayStatsGrid = New System.Windows.Forms.DataGridView
        Me.HomeStatsGrid = New System.Windows.Forms.DataGridView
        CType(Me.imgAwayLogo0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomeLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomeLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomeLogo0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPOTHlogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPOTHlogo0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPOTGlogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPOTG.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPOTH.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTeamStats.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPlayerStats.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSide.SuspendLayout()
        CType(Me.HomeSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AwaySource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AwayStatsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HomeStatsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labArena
        '
        Me.labArena.AutoSize = True
        Me.labArena.BackColor = System.Drawing.Color.Transparent
        Me.labArena.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labArena.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labArena.Location = New System.Drawing.Point(91, 540)
        Me.labArena.Name = "labArena"
        Me.labArena.Size = New System.Drawing.Size(40, 14)
        Me.labArena.TabIndex = 0
        Me.labArena.Text = "Arena"
        '
        'labAwayTeam0
        '
        Me.labAwayTeam0.AutoSize = True
        Me.labAwayTeam0.BackColor = System.Drawing.Color.Transparent
        Me.labAwayTeam0.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayTeam0.ForeColor = System.Drawing.Color.White
        Me.labAwayTeam0.Location = New System.Drawing.Point(178, 164)
        Me.labAwayTeam0.Name = "labAwayTeam0"
        Me.labAwayTeam0.Size = New System.Drawing.Size(159, 32)
        Me.labAwayTeam0.TabIndex = 1
        Me.labAwayTeam0.Text = "AwayTeam"
        '
        'labAwayTeam1
        '
        Me.labAwayTeam1.BackColor = System.Drawing.Color.Transparent
        Me.labAwayTeam1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayTeam1.ForeColor = System.Drawing.Color.White
        Me.labAwayTeam1.Location = New System.Drawing.Point(120, 57)
        Me.labAwayTeam1.Name = "labAwayTeam1"
        Me.labAwayTeam1.Size = New System.Drawing.Size(270, 14)
        Me.labAwayTeam1.TabIndex = 2
        Me.labAwayTeam1.Text = "AwayTeam"
        '
        'labHomeTeam0
        '
        Me.labHomeTeam0.AutoSize = True
        Me.labHomeTeam0.BackColor = System.Drawing.Color.Transparent
        Me.labHomeTeam0.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeTeam0.ForeColor = System.Drawing.Color.White
        Me.labHomeTeam0.Location = New System.Drawing.Point(178, 359)
        Me.labHomeTeam0.Name = "labHomeTeam0"
        Me.labHomeTeam0.Size = New System.Drawing.Size(167, 32)
        Me.labHomeTeam0.TabIndex = 3
        Me.labHomeTeam0.Text = "HomeTeam"
        '
        'labHomeTeam1
        '
        Me.labHomeTeam1.BackColor = System.Drawing.Color.Transparent
        Me.labHomeTeam1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeTeam1.ForeColor = System.Drawing.Color.White
        Me.labHomeTeam1.Location = New System.Drawing.Point(622, 57)
        Me.labHomeTeam1.Name = "labHomeTeam1"
        Me.labHomeTeam1.Size = New System.Drawing.Size(270, 14)
        Me.labHomeTeam1.TabIndex = 4
        Me.labHomeTeam1.Text = "HomeTeam"
        Me.labHomeTeam1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'imgAwayLogo0
        '
        Me.imgAwayLogo0.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayLogo0.Location = New System.Drawing.Point(47, 164)
        Me.imgAwayLogo0.Name = "imgAwayLogo0"
        Me.imgAwayLogo0.Size = New System.Drawing.Size(125, 125)
        Me.imgAwayLogo0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayLogo0.TabIndex = 5
        Me.imgAwayLogo0.TabStop = False
        '
        'imgAwayLogo1
        '
        Me.imgAwayLogo1.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayLogo1.Location = New System.Drawing.Point(123, 164)
        Me.imgAwayLogo1.Name = "imgAwayLogo1"
        Me.imgAwayLogo1.Size = New System.Drawing.Size(125, 125)
        Me.imgAwayLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayLogo1.TabIndex = 6
        Me.imgAwayLogo1.TabStop = False
        '
        'imgAwayLogo2
        '
        Me.imgAwayLogo2.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayLogo2.Location = New System.Drawing.Point(56, 84)
        Me.imgAwayLogo2.Name = "imgAwayLogo2"
        Me.imgAwayLogo2.Size = New System.Drawing.Size(125, 125)
        Me.imgAwayLogo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayLogo2.TabIndex = 7
        Me.imgAwayLogo2.TabStop = False
        '
        'imgHomeLogo2
        '
        Me.imgHomeLogo2.BackColor = System.Drawing.Color.Transparent
        Me.imgHomeLogo2.Location = New System.Drawing.Point(56, 273)
        Me.imgHomeLogo2.Name = "imgHomeLogo2"
        Me.imgHomeLogo2.Size = New System.Drawing.Size(125, 125)
        Me.imgHomeLogo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomeLogo2.TabIndex = 10
        Me.imgHomeLogo2.TabStop = False
        '
        'imgHomeLogo1
        '
        Me.imgHomeLogo1.BackColor = System.Drawing.Color.Transparent
        Me.imgHomeLogo1.Location = New System.Drawing.Point(761, 164)
        Me.imgHomeLogo1.Name = "imgHomeLogo1"
        Me.imgHomeLogo1.Size = New System.Drawing.Size(125, 125)
        Me.imgHomeLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomeLogo1.TabIndex = 9
        Me.imgHomeLogo1.TabStop = False
        '
        'imgHomeLogo0
        '
        Me.imgHomeLogo0.BackColor = System.Drawing.Color.Transparent
        Me.imgHomeLogo0.Location = New System.Drawing.Point(47, 359)
        Me.imgHomeLogo0.Name = "imgHomeLogo0"
        Me.imgHomeLogo0.Size = New System.Drawing.Size(125, 125)
        Me.imgHomeLogo0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomeLogo0.TabIndex = 8
        Me.imgHomeLogo0.TabStop = False
        '
        'labAwayMascot
        '
        Me.labAwayMascot.AutoSize = True
        Me.labAwayMascot.BackColor = System.Drawing.Color.Transparent
        Me.labAwayMascot.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayMascot.ForeColor = System.Drawing.Color.White
        Me.labAwayMascot.Location = New System.Drawing.Point(178, 203)
        Me.labAwayMascot.Name = "labAwayMascot"
        Me.labAwayMascot.Size = New System.Drawing.Size(317, 56)
        Me.labAwayMascot.TabIndex = 11
        Me.labAwayMascot.Text = "AwayMascot"
        '
        'labHomeMascot
        '
        Me.labHomeMascot.AutoSize = True
        Me.labHomeMascot.BackColor = System.Drawing.Color.Transparent
        Me.labHomeMascot.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeMascot.ForeColor = System.Drawing.Color.White
        Me.labHomeMascot.Location = New System.Drawing.Point(178, 395)
        Me.labHomeMascot.Name = "labHomeMascot"
        Me.labHomeMascot.Size = New System.Drawing.Size(325, 56)
        Me.labHomeMascot.TabIndex = 12
        Me.labHomeMascot.Text = "HomeMascot"
        '
        'labHomeScore
        '
        Me.labHomeScore.AutoSize = True
        Me.labHomeScore.BackColor = System.Drawing.Color.Transparent
        Me.labHomeScore.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeScore.ForeColor = System.Drawing.Color.White
        Me.labHomeScore.Location = New System.Drawing.Point(590, 380)
        Me.labHomeScore.Name = "labHomeScore"
        Me.labHomeScore.Size = New System.Drawing.Size(104, 75)
        Me.labHomeScore.TabIndex = 14
        Me.labHomeScore.Text = "00"
        '
        'labAwayScore
        '
        Me.labAwayScore.AutoSize = True
        Me.labAwayScore.BackColor = System.Drawing.Color.Transparent
        Me.labAwayScore.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayScore.ForeColor = System.Drawing.Color.White
        Me.labAwayScore.Location = New System.Drawing.Point(590, 188)
        Me.labAwayScore.Name = "labAwayScore"
        Me.labAwayScore.Size = New System.Drawing.Size(104, 75)
        Me.labAwayScore.TabIndex = 13
        Me.labAwayScore.Text = "00"
        '
        'labTeamStat0
        '
        Me.labTeamStat0.AutoSize = True
        Me.labTeamStat0.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat0.ForeColor = System.Drawing.Color.White
        Me.labTeamStat0.Location = New System.Drawing.Point(391, 91)
        Me.labTeamStat0.Name = "labTeamStat0"
        Me.labTeamStat0.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat0.TabIndex = 15
        Me.labTeamStat0.Text = "00"
        Me.labTeamStat0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat1
        '
        Me.labTeamStat1.AutoSize = True
        Me.labTeamStat1.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat1.ForeColor = System.Drawing.Color.White
        Me.labTeamStat1.Location = New System.Drawing.Point(391, 109)
        Me.labTeamStat1.Name = "labTeamStat1"
        Me.labTeamStat1.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat1.TabIndex = 16
        Me.labTeamStat1.Text = "00"
        Me.labTeamStat1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat2
        '
        Me.labTeamStat2.AutoSize = True
        Me.labTeamStat2.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat2.ForeColor = System.Drawing.Color.White
        Me.labTeamStat2.Location = New System.Drawing.Point(391, 127)
        Me.labTeamStat2.Name = "labTeamStat2"
        Me.labTeamStat2.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat2.TabIndex = 17
        Me.labTeamStat2.Text = "00"
        Me.labTeamStat2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat3
        '
        Me.labTeamStat3.AutoSize = True
        Me.labTeamStat3.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat3.ForeColor = System.Drawing.Color.White
        Me.labTeamStat3.Location = New System.Drawing.Point(391, 146)
        Me.labTeamStat3.Name = "labTeamStat3"
        Me.labTeamStat3.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat3.TabIndex = 18
        Me.labTeamStat3.Text = "00"
        Me.labTeamStat3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat4
        '
        Me.labTeamStat4.AutoSize = True
        Me.labTeamStat4.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat4.ForeColor = System.Drawing.Color.White
        Me.labTeamStat4.Location = New System.Drawing.Point(391, 164)
        Me.labTeamStat4.Name = "labTeamStat4"
        Me.labTeamStat4.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat4.TabIndex = 19
        Me.labTeamStat4.Text = "00"
        Me.labTeamStat4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat5
        '
        Me.labTeamStat5.AutoSize = True
        Me.labTeamStat5.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat5.ForeColor = System.Drawing.Color.White
        Me.labTeamStat5.Location = New System.Drawing.Point(391, 181)
        Me.labTeamStat5.Name = "labTeamStat5"
        Me.labTeamStat5.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat5.TabIndex = 20
        Me.labTeamStat5.Text = "00"
        Me.labTeamStat5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat6
        '
        Me.labTeamStat6.AutoSize = True
        Me.labTeamStat6.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat6.ForeColor = System.Drawing.Color.White
        Me.labTeamStat6.Location = New System.Drawing.Point(391, 199)
        Me.labTeamStat6.Name = "labTeamStat6"
        Me.labTeamStat6.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat6.TabIndex = 21
        Me.labTeamStat6.Text = "00"
        Me.labTeamStat6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat7
        '
        Me.labTeamStat7.AutoSize = True
        Me.labTeamStat7.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat7.ForeColor = System.Drawing.Color.White
        Me.labTeamStat7.Location = New System.Drawing.Point(391, 217)
        Me.labTeamStat7.Name = "labTeamStat7"
        Me.labTeamStat7.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat7.TabIndex = 22
        Me.labTeamStat7.Text = "00"
        Me.labTeamStat7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat8
        '
        Me.labTeamStat8.AutoSize = True
        Me.labTeamStat8.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat8.ForeColor = System.Drawing.Color.White
        Me.labTeamStat8.Location = New System.Drawing.Point(391, 235)
        Me.labTeamStat8.Name = "labTeamStat8"
        Me.labTeamStat8.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat8.TabIndex = 23
        Me.labTeamStat8.Text = "00"
        Me.labTeamStat8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat9
        '
        Me.labTeamStat9.AutoSize = True
        Me.labTeamStat9.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat9.ForeColor = System.Drawing.Color.White
        Me.labTeamStat9.Location = New System.Drawing.Point(391, 253)
        Me.labTeamStat9.Name = "labTeamStat9"
        Me.labTeamStat9.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat9.TabIndex = 24
        Me.labTeamStat9.Text = "00"
        Me.labTeamStat9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat19
        '
        Me.labTeamStat19.AutoSize = True
        Me.labTeamStat19.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat19.ForeColor = System.Drawing.Color.White
        Me.labTeamStat19.Location = New System.Drawing.Point(599, 91)
        Me.labTeamStat19.Name = "labTeamStat19"
        Me.labTeamStat19.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat19.TabIndex = 34
        Me.labTeamStat19.Text = "00"
        '
        'labTeamStat18
        '
        Me.labTeamStat18.AutoSize = True
        Me.labTeamStat18.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat18.ForeColor = System.Drawing.Color.White
        Me.labTeamStat18.Location = New System.Drawing.Point(391, 414)
        Me.labTeamStat18.Name = "labTeamStat18"
        Me.labTeamStat18.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat18.TabIndex = 33
        Me.labTeamStat18.Text = "00"
        Me.labTeamStat18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat17
        '
        Me.labTeamStat17.AutoSize = True
        Me.labTeamStat17.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat17.ForeColor = System.Drawing.Color.White
        Me.labTeamStat17.Location = New System.Drawing.Point(391, 397)
        Me.labTeamStat17.Name = "labTeamStat17"
        Me.labTeamStat17.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat17.TabIndex = 32
        Me.labTeamStat17.Text = "00"
        Me.labTeamStat17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat16
        '
        Me.labTeamStat16.AutoSize = True
        Me.labTeamStat16.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat16.ForeColor = System.Drawing.Color.White
        Me.labTeamStat16.Location = New System.Drawing.Point(391, 379)
        Me.labTeamStat16.Name = "labTeamStat16"
        Me.labTeamStat16.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat16.TabIndex = 31
        Me.labTeamStat16.Text = "00"
        Me.labTeamStat16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat15
        '
        Me.labTeamStat15.AutoSize = True
        Me.labTeamStat15.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat15.ForeColor = System.Drawing.Color.White
        Me.labTeamStat15.Location = New System.Drawing.Point(391, 361)
        Me.labTeamStat15.Name = "labTeamStat15"
        Me.labTeamStat15.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat15.TabIndex = 30
        Me.labTeamStat15.Text = "00"
        Me.labTeamStat15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat14
        '
        Me.labTeamStat14.AutoSize = True
        Me.labTeamStat14.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat14.ForeColor = System.Drawing.Color.White
        Me.labTeamStat14.Location = New System.Drawing.Point(391, 342)
        Me.labTeamStat14.Name = "labTeamStat14"
        Me.labTeamStat14.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat14.TabIndex = 29
        Me.labTeamStat14.Text = "00"
        Me.labTeamStat14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat13
        '
        Me.labTeamStat13.AutoSize = True
        Me.labTeamStat13.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat13.ForeColor = System.Drawing.Color.White
        Me.labTeamStat13.Location = New System.Drawing.Point(391, 324)
        Me.labTeamStat13.Name = "labTeamStat13"
        Me.labTeamStat13.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat13.TabIndex = 28
        Me.labTeamStat13.Text = "00"
        Me.labTeamStat13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat12
        '
        Me.labTeamStat12.AutoSize = True
        Me.labTeamStat12.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat12.ForeColor = System.Drawing.Color.White
        Me.labTeamStat12.Location = New System.Drawing.Point(391, 306)
        Me.labTeamStat12.Name = "labTeamStat12"
        Me.labTeamStat12.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat12.TabIndex = 27
        Me.labTeamStat12.Text = "00"
        Me.labTeamStat12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat11
        '
        Me.labTeamStat11.AutoSize = True
        Me.labTeamStat11.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat11.ForeColor = System.Drawing.Color.White
        Me.labTeamStat11.Location = New System.Drawing.Point(391, 288)
        Me.labTeamStat11.Name = "labTeamStat11"
        Me.labTeamStat11.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat11.TabIndex = 26
        Me.labTeamStat11.Text = "00"
        Me.labTeamStat11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat10
        '
        Me.labTeamStat10.AutoSize = True
        Me.labTeamStat10.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat10.ForeColor = System.Drawing.Color.White
        Me.labTeamStat10.Location = New System.Drawing.Point(391, 271)
        Me.labTeamStat10.Name = "labTeamStat10"
        Me.labTeamStat10.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat10.TabIndex = 25
        Me.labTeamStat10.Text = "00"
        Me.labTeamStat10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTeamStat29
        '
        Me.labTeamStat29.AutoSize = True
        Me.labTeamStat29.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat29.ForeColor = System.Drawing.Color.White
        Me.labTeamStat29.Location = New System.Drawing.Point(599, 271)
        Me.labTeamStat29.Name = "labTeamStat29"
        Me.labTeamStat29.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat29.TabIndex = 44
        Me.labTeamStat29.Text = "00"
        '
        'labTeamStat28
        '
        Me.labTeamStat28.AutoSize = True
        Me.labTeamStat28.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat28.ForeColor = System.Drawing.Color.White
        Me.labTeamStat28.Location = New System.Drawing.Point(599, 253)
        Me.labTeamStat28.Name = "labTeamStat28"
        Me.labTeamStat28.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat28.TabIndex = 43
        Me.labTeamStat28.Text = "00"
        '
        'labTeamStat27
        '
        Me.labTeamStat27.AutoSize = True
        Me.labTeamStat27.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat27.ForeColor = System.Drawing.Color.White
        Me.labTeamStat27.Location = New System.Drawing.Point(599, 235)
        Me.labTeamStat27.Name = "labTeamStat27"
        Me.labTeamStat27.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat27.TabIndex = 42
        Me.labTeamStat27.Text = "00"
        '
        'labTeamStat26
        '
        Me.labTeamStat26.AutoSize = True
        Me.labTeamStat26.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat26.ForeColor = System.Drawing.Color.White
        Me.labTeamStat26.Location = New System.Drawing.Point(599, 217)
        Me.labTeamStat26.Name = "labTeamStat26"
        Me.labTeamStat26.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat26.TabIndex = 41
        Me.labTeamStat26.Text = "00"
        '
        'labTeamStat25
        '
        Me.labTeamStat25.AutoSize = True
        Me.labTeamStat25.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat25.ForeColor = System.Drawing.Color.White
        Me.labTeamStat25.Location = New System.Drawing.Point(599, 199)
        Me.labTeamStat25.Name = "labTeamStat25"
        Me.labTeamStat25.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat25.TabIndex = 40
        Me.labTeamStat25.Text = "00"
        '
        'labTeamStat24
        '
        Me.labTeamStat24.AutoSize = True
        Me.labTeamStat24.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat24.ForeColor = System.Drawing.Color.White
        Me.labTeamStat24.Location = New System.Drawing.Point(599, 181)
        Me.labTeamStat24.Name = "labTeamStat24"
        Me.labTeamStat24.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat24.TabIndex = 39
        Me.labTeamStat24.Text = "00"
        '
        'labTeamStat23
        '
        Me.labTeamStat23.AutoSize = True
        Me.labTeamStat23.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat23.ForeColor = System.Drawing.Color.White
        Me.labTeamStat23.Location = New System.Drawing.Point(599, 162)
        Me.labTeamStat23.Name = "labTeamStat23"
        Me.labTeamStat23.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat23.TabIndex = 38
        Me.labTeamStat23.Text = "00"
        '
        'labTeamStat22
        '
        Me.labTeamStat22.AutoSize = True
        Me.labTeamStat22.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat22.ForeColor = System.Drawing.Color.White
        Me.labTeamStat22.Location = New System.Drawing.Point(599, 146)
        Me.labTeamStat22.Name = "labTeamStat22"
        Me.labTeamStat22.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat22.TabIndex = 37
        Me.labTeamStat22.Text = "00"
        '
        'labTeamStat21
        '
        Me.labTeamStat21.AutoSize = True
        Me.labTeamStat21.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat21.ForeColor = System.Drawing.Color.White
        Me.labTeamStat21.Location = New System.Drawing.Point(599, 127)
        Me.labTeamStat21.Name = "labTeamStat21"
        Me.labTeamStat21.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat21.TabIndex = 36
        Me.labTeamStat21.Text = "00"
        '
        'labTeamStat20
        '
        Me.labTeamStat20.AutoSize = True
        Me.labTeamStat20.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat20.ForeColor = System.Drawing.Color.White
        Me.labTeamStat20.Location = New System.Drawing.Point(599, 109)
        Me.labTeamStat20.Name = "labTeamStat20"
        Me.labTeamStat20.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat20.TabIndex = 35
        Me.labTeamStat20.Text = "00"
        '
        'labTeamStat37
        '
        Me.labTeamStat37.AutoSize = True
        Me.labTeamStat37.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat37.ForeColor = System.Drawing.Color.White
        Me.labTeamStat37.Location = New System.Drawing.Point(599, 414)
        Me.labTeamStat37.Name = "labTeamStat37"
        Me.labTeamStat37.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat37.TabIndex = 52
        Me.labTeamStat37.Text = "00"
        '
        'labTeamStat36
        '
        Me.labTeamStat36.AutoSize = True
        Me.labTeamStat36.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat36.ForeColor = System.Drawing.Color.White
        Me.labTeamStat36.Location = New System.Drawing.Point(599, 397)
        Me.labTeamStat36.Name = "labTeamStat36"
        Me.labTeamStat36.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat36.TabIndex = 51
        Me.labTeamStat36.Text = "00"
        '
        'labTeamStat35
        '
        Me.labTeamStat35.AutoSize = True
        Me.labTeamStat35.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat35.ForeColor = System.Drawing.Color.White
        Me.labTeamStat35.Location = New System.Drawing.Point(599, 379)
        Me.labTeamStat35.Name = "labTeamStat35"
        Me.labTeamStat35.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat35.TabIndex = 50
        Me.labTeamStat35.Text = "00"
        '
        'labTeamStat34
        '
        Me.labTeamStat34.AutoSize = True
        Me.labTeamStat34.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat34.ForeColor = System.Drawing.Color.White
        Me.labTeamStat34.Location = New System.Drawing.Point(599, 361)
        Me.labTeamStat34.Name = "labTeamStat34"
        Me.labTeamStat34.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat34.TabIndex = 49
        Me.labTeamStat34.Text = "00"
        '
        'labTeamStat33
        '
        Me.labTeamStat33.AutoSize = True
        Me.labTeamStat33.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat33.ForeColor = System.Drawing.Color.White
        Me.labTeamStat33.Location = New System.Drawing.Point(599, 342)
        Me.labTeamStat33.Name = "labTeamStat33"
        Me.labTeamStat33.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat33.TabIndex = 48
        Me.labTeamStat33.Text = "00"
        '
        'labTeamStat32
        '
        Me.labTeamStat32.AutoSize = True
        Me.labTeamStat32.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat32.ForeColor = System.Drawing.Color.White
        Me.labTeamStat32.Location = New System.Drawing.Point(599, 324)
        Me.labTeamStat32.Name = "labTeamStat32"
        Me.labTeamStat32.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat32.TabIndex = 47
        Me.labTeamStat32.Text = "00"
        '
        'labTeamStat31
        '
        Me.labTeamStat31.AutoSize = True
        Me.labTeamStat31.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat31.ForeColor = System.Drawing.Color.White
        Me.labTeamStat31.Location = New System.Drawing.Point(599, 306)
        Me.labTeamStat31.Name = "labTeamStat31"
        Me.labTeamStat31.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat31.TabIndex = 46
        Me.labTeamStat31.Text = "00"
        '
        'labTeamStat30
        '
        Me.labTeamStat30.AutoSize = True
        Me.labTeamStat30.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat30.ForeColor = System.Drawing.Color.White
        Me.labTeamStat30.Location = New System.Drawing.Point(599, 288)
        Me.labTeamStat30.Name = "labTeamStat30"
        Me.labTeamStat30.Size = New System.Drawing.Size(19, 14)
        Me.labTeamStat30.TabIndex = 45
        Me.labTeamStat30.Text = "00"
        '
        'labAway
        '
        Me.labAway.AutoSize = True
        Me.labAway.BackColor = System.Drawing.Color.Transparent
        Me.labAway.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAway.ForeColor = System.Drawing.Color.White
        Me.labAway.Location = New System.Drawing.Point(32, 41)
        Me.labAway.Name = "labAway"
        Me.labAway.Size = New System.Drawing.Size(33, 14)
        Me.labAway.TabIndex = 340
        Me.labAway.Text = "AWA"
        '
        'labA1
        '
        Me.labA1.AutoSize = True
        Me.labA1.BackColor = System.Drawing.Color.Transparent
        Me.labA1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labA1.ForeColor = System.Drawing.Color.White
        Me.labA1.Location = New System.Drawing.Point(92, 41)
        Me.labA1.Name = "labA1"
        Me.labA1.Size = New System.Drawing.Size(19, 14)
        Me.labA1.TabIndex = 341
        Me.labA1.Text = "00"
        '
        'labA2
        '
        Me.labA2.AutoSize = True
        Me.labA2.BackColor = System.Drawing.Color.Transparent
        Me.labA2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labA2.ForeColor = System.Drawing.Color.White
        Me.labA2.Location = New System.Drawing.Point(131, 41)
        Me.labA2.Name = "labA2"
        Me.labA2.Size = New System.Drawing.Size(19, 14)
        Me.labA2.TabIndex = 342
        Me.labA2.Text = "00"
        '
        'labA3
        '
        Me.labA3.AutoSize = True
        Me.labA3.BackColor = System.Drawing.Color.Transparent
        Me.labA3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labA3.ForeColor = System.Drawing.Color.White
        Me.labA3.Location = New System.Drawing.Point(166, 41)
        Me.labA3.Name = "labA3"
        Me.labA3.Size = New System.Drawing.Size(19, 14)
        Me.labA3.TabIndex = 343
        Me.labA3.Text = "00"
        '
        'labA4
        '
        Me.labA4.AutoSize = True
        Me.labA4.BackColor = System.Drawing.Color.Transparent
        Me.labA4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labA4.ForeColor = System.Drawing.Color.White
        Me.labA4.Location = New System.Drawing.Point(204, 41)
        Me.labA4.Name = "labA4"
        Me.labA4.Size = New System.Drawing.Size(19, 14)
        Me.labA4.TabIndex = 344
        Me.labA4.Text = "00"
        '
        'labAOT
        '
        Me.labAOT.AutoSize = True
        Me.labAOT.BackColor = System.Drawing.Color.Transparent
        Me.labAOT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAOT.ForeColor = System.Drawing.Color.White
        Me.labAOT.Location = New System.Drawing.Point(243, 41)
        Me.labAOT.Name = "labAOT"
        Me.labAOT.Size = New System.Drawing.Size(19, 14)
        Me.labAOT.TabIndex = 345
        Me.labAOT.Text = "00"
        '
        'labAF
        '
        Me.labAF.AutoSize = True
        Me.labAF.BackColor = System.Drawing.Color.Transparent
        Me.labAF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAF.ForeColor = System.Drawing.Color.White
        Me.labAF.Location = New System.Drawing.Point(292, 41)
        Me.labAF.Name = "labAF"
        Me.labAF.Size = New System.Drawing.Size(19, 14)
        Me.labAF.TabIndex = 346
        Me.labAF.Text = "00"
        '
        'labHF
        '
        Me.labHF.AutoSize = True
        Me.labHF.BackColor = System.Drawing.Color.Transparent
        Me.labHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHF.ForeColor = System.Drawing.Color.White
        Me.labHF.Location = New System.Drawing.Point(292, 71)
        Me.labHF.Name = "labHF"
        Me.labHF.Size = New System.Drawing.Size(19, 14)
        Me.labHF.TabIndex = 353
        Me.labHF.Text = "00"
        '
        'labHOT
        '
        Me.labHOT.AutoSize = True
        Me.labHOT.BackColor = System.Drawing.Color.Transparent
        Me.labHOT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHOT.ForeColor = System.Drawing.Color.White
        Me.labHOT.Location = New System.Drawing.Point(243, 71)
        Me.labHOT.Name = "labHOT"
        Me.labHOT.Size = New System.Drawing.Size(19, 14)
        Me.labHOT.TabIndex = 352
        Me.labHOT.Text = "00"
        '
        'labH4
        '
        Me.labH4.AutoSize = True
        Me.labH4.BackColor = System.Drawing.Color.Transparent
        Me.labH4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labH4.ForeColor = System.Drawing.Color.White
        Me.labH4.Location = New System.Drawing.Point(204, 71)
        Me.labH4.Name = "labH4"
        Me.labH4.Size = New System.Drawing.Size(19, 14)
        Me.labH4.TabIndex = 351
        Me.labH4.Text = "00"
        '
        'labH3
        '
        Me.labH3.AutoSize = True
        Me.labH3.BackColor = System.Drawing.Color.Transparent
        Me.labH3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labH3.ForeColor = System.Drawing.Color.White
        Me.labH3.Location = New System.Drawing.Point(166, 71)
        Me.labH3.Name = "labH3"
        Me.labH3.Size = New System.Drawing.Size(19, 14)
        Me.labH3.TabIndex = 350
        Me.labH3.Text = "00"
        '
        'labH2
        '
        Me.labH2.AutoSize = True
        Me.labH2.BackColor = System.Drawing.Color.Transparent
        Me.labH2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labH2.ForeColor = System.Drawing.Color.White
        Me.labH2.Location = New System.Drawing.Point(131, 71)
        Me.labH2.Name = "labH2"
        Me.labH2.Size = New System.Drawing.Size(19, 14)
        Me.labH2.TabIndex = 349
        Me.labH2.Text = "00"
        '
        'labH1
        '
        Me.labH1.AutoSize = True
        Me.labH1.BackColor = System.Drawing.Color.Transparent
        Me.labH1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labH1.ForeColor = System.Drawing.Color.White
        Me.labH1.Location = New System.Drawing.Point(92, 71)
        Me.labH1.Name = "labH1"
        Me.labH1.Size = New System.Drawing.Size(19, 14)
        Me.labH1.TabIndex = 348
        Me.labH1.Text = "00"
        '
        'labHome
        '
        Me.labHome.AutoSize = True
        Me.labHome.BackColor = System.Drawing.Color.Transparent
        Me.labHome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHome.ForeColor = System.Drawing.Color.White
        Me.labHome.Location = New System.Drawing.Point(33, 71)
        Me.labHome.Name = "labHome"
        Me.labHome.Size = New System.Drawing.Size(32, 14)
        Me.labHome.TabIndex = 347
        Me.labHome.Text = "HOM"
        '
        'labTie
        '
        Me.labTie.AutoSize = True
        Me.labTie.BackColor = System.Drawing.Color.Transparent
        Me.labTie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTie.ForeColor = System.Drawing.Color.White
        Me.labTie.Location = New System.Drawing.Point(287, 95)
        Me.labTie.Name = "labTie"
        Me.labTie.Size = New System.Drawing.Size(19, 14)
        Me.labTie.TabIndex = 355
        Me.labTie.Text = "00"
        '
        'labLC
        '
        Me.labLC.AutoSize = True
        Me.labLC.BackColor = System.Drawing.Color.Transparent
        Me.labLC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLC.ForeColor = System.Drawing.Color.White
        Me.labLC.Location = New System.Drawing.Point(125, 95)
        Me.labLC.Name = "labLC"
        Me.labLC.Size = New System.Drawing.Size(19, 14)
        Me.labLC.TabIndex = 354
        Me.labLC.Text = "00"
        '
        'imgPlayer0
        '
        Me.imgPlayer0.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer0.Location = New System.Drawing.Point(903, 89)
        Me.imgPlayer0.Name = "imgPlayer0"
        Me.imgPlayer0.Size = New System.Drawing.Size(64, 99)
        Me.imgPlayer0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPlayer0.TabIndex = 356
        Me.imgPlayer0.TabStop = False
        '
        'imgPlayer1
        '
        Me.imgPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer1.Location = New System.Drawing.Point(46, 85)
        Me.imgPlayer1.Name = "imgPlayer1"
        Me.imgPlayer1.Size = New System.Drawing.Size(64, 99)
        Me.imgPlayer1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPlayer1.TabIndex = 357
        Me.imgPlayer1.TabStop = False
        '
        'imgPOTHlogo1
        '
        Me.imgPOTHlogo1.BackColor = System.Drawing.Color.Transparent
        Me.imgPOTHlogo1.Location = New System.Drawing.Point(342, 54)
        Me.imgPOTHlogo1.Name = "imgPOTHlogo1"
        Me.imgPOTHlogo1.Size = New System.Drawing.Size(64, 58)
        Me.imgPOTHlogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPOTHlogo1.TabIndex = 359
        Me.imgPOTHlogo1.TabStop = False
        '
        'imgPOTHlogo0
        '
        Me.imgPOTHlogo0.BackColor = System.Drawing.Color.Transparent
        Me.imgPOTHlogo0.Location = New System.Drawing.Point(607, 54)
        Me.imgPOTHlogo0.Name = "imgPOTHlogo0"
        Me.imgPOTHlogo0.Size = New System.Drawing.Size(64, 58)
        Me.imgPOTHlogo0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPOTHlogo0.TabIndex = 358
        Me.imgPOTHlogo0.TabStop = False
        '
        'labPlayer1
        '
        Me.labPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1.ForeColor = System.Drawing.Color.White
        Me.labPlayer1.Location = New System.Drawing.Point(116, 132)
        Me.labPlayer1.Name = "labPlayer1"
        Me.labPlayer1.Size = New System.Drawing.Size(294, 43)
        Me.labPlayer1.TabIndex = 361
        Me.labPlayer1.Text = "PlayerName"
        '
        'labPlayer0
        '
        Me.labPlayer0.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer0.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer0.ForeColor = System.Drawing.Color.White
        Me.labPlayer0.Location = New System.Drawing.Point(601, 132)
        Me.labPlayer0.Name = "labPlayer0"
        Me.labPlayer0.Size = New System.Drawing.Size(294, 43)
        Me.labPlayer0.TabIndex = 360
        Me.labPlayer0.Text = "PlayerName"
        Me.labPlayer0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPlayer2
        '
        Me.labPlayer2.AutoSize = True
        Me.labPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2.ForeColor = System.Drawing.Color.White
        Me.labPlayer2.Location = New System.Drawing.Point(257, 138)
        Me.labPlayer2.Name = "labPlayer2"
        Me.labPlayer2.Size = New System.Drawing.Size(233, 44)
        Me.labPlayer2.TabIndex = 364
        Me.labPlayer2.Text = "PlayerName"
        '
        'imgPOTGlogo
        '
        Me.imgPOTGlogo.BackColor = System.Drawing.Color.Transparent
        Me.imgPOTGlogo.Location = New System.Drawing.Point(671, 72)
        Me.imgPOTGlogo.Name = "imgPOTGlogo"
        Me.imgPOTGlogo.Size = New System.Drawing.Size(64, 58)
        Me.imgPOTGlogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPOTGlogo.TabIndex = 363
        Me.imgPOTGlogo.TabStop = False
        '
        'imgPlayer2
        '
        Me.imgPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer2.Location = New System.Drawing.Point(187, 113)
        Me.imgPlayer2.Name = "imgPlayer2"
        Me.imgPlayer2.Size = New System.Drawing.Size(64, 99)
        Me.imgPlayer2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPlayer2.TabIndex = 362
        Me.imgPlayer2.TabStop = False
        '
        'labSteals0
        '
        Me.labSteals0.AutoSize = True
        Me.labSteals0.BackColor = System.Drawing.Color.Transparent
        Me.labSteals0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSteals0.ForeColor = System.Drawing.Color.White
        Me.labSteals0.Location = New System.Drawing.Point(559, 145)
        Me.labSteals0.Name = "labSteals0"
        Me.labSteals0.Size = New System.Drawing.Size(19, 14)
        Me.labSteals0.TabIndex = 369
        Me.labSteals0.Text = "00"
        '
        'labBlocks0
        '
        Me.labBlocks0.AutoSize = True
        Me.labBlocks0.BackColor = System.Drawing.Color.Transparent
        Me.labBlocks0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlocks0.ForeColor = System.Drawing.Color.White
        Me.labBlocks0.Location = New System.Drawing.Point(559, 162)
        Me.labBlocks0.Name = "labBlocks0"
        Me.labBlocks0.Size = New System.Drawing.Size(19, 14)
        Me.labBlocks0.TabIndex = 368
        Me.labBlocks0.Text = "00"
        '
        'labAssists0
        '
        Me.labAssists0.AutoSize = True
        Me.labAssists0.BackColor = System.Drawing.Color.Transparent
        Me.labAssists0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAssists0.ForeColor = System.Drawing.Color.White
        Me.labAssists0.Location = New System.Drawing.Point(559, 110)
        Me.labAssists0.Name = "labAssists0"
        Me.labAssists0.Size = New System.Drawing.Size(19, 14)
        Me.labAssists0.TabIndex = 367
        Me.labAssists0.Text = "00"
        '
        'labRebs0
        '
        Me.labRebs0.AutoSize = True
        Me.labRebs0.BackColor = System.Drawing.Color.Transparent
        Me.labRebs0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRebs0.ForeColor = System.Drawing.Color.White
        Me.labRebs0.Location = New System.Drawing.Point(559, 127)
        Me.labRebs0.Name = "labRebs0"
        Me.labRebs0.Size = New System.Drawing.Size(19, 14)
        Me.labRebs0.TabIndex = 366
        Me.labRebs0.Text = "00"
        '
        'labPoints0
        '
        Me.labPoints0.AutoSize = True
        Me.labPoints0.BackColor = System.Drawing.Color.Transparent
        Me.labPoints0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPoints0.ForeColor = System.Drawing.Color.White
        Me.labPoints0.Location = New System.Drawing.Point(559, 92)
        Me.labPoints0.Name = "labPoints0"
        Me.labPoints0.Size = New System.Drawing.Size(19, 14)
        Me.labPoints0.TabIndex = 365
        Me.labPoints0.Text = "00"
        '
        'labSteals1
        '
        Me.labSteals1.AutoSize = True
        Me.labSteals1.BackColor = System.Drawing.Color.Transparent
        Me.labSteals1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSteals1.ForeColor = System.Drawing.Color.White
        Me.labSteals1.Location = New System.Drawing.Point(441, 145)
        Me.labSteals1.Name = "labSteals1"
        Me.labSteals1.Size = New System.Drawing.Size(19, 14)
        Me.labSteals1.TabIndex = 374
        Me.labSteals1.Text = "00"
        '
        'labBlocks1
        '
        Me.labBlocks1.AutoSize = True
        Me.labBlocks1.BackColor = System.Drawing.Color.Transparent
        Me.labBlocks1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlocks1.ForeColor = System.Drawing.Color.White
        Me.labBlocks1.Location = New System.Drawing.Point(441, 162)
        Me.labBlocks1.Name = "labBlocks1"
        Me.labBlocks1.Size = New System.Drawing.Size(19, 14)
        Me.labBlocks1.TabIndex = 373
        Me.labBlocks1.Text = "00"
        '
        'labAssists1
        '
        Me.labAssists1.AutoSize = True
        Me.labAssists1.BackColor = System.Drawing.Color.Transparent
        Me.labAssists1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAssists1.ForeColor = System.Drawing.Color.White
        Me.labAssists1.Location = New System.Drawing.Point(441, 110)
        Me.labAssists1.Name = "labAssists1"
        Me.labAssists1.Size = New System.Drawing.Size(19, 14)
        Me.labAssists1.TabIndex = 372
        Me.labAssists1.Text = "00"
        '
        'labRebs1
        '
        Me.labRebs1.AutoSize = True
        Me.labRebs1.BackColor = System.Drawing.Color.Transparent
        Me.labRebs1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRebs1.ForeColor = System.Drawing.Color.White
        Me.labRebs1.Location = New System.Drawing.Point(441, 127)
        Me.labRebs1.Name = "labRebs1"
        Me.labRebs1.Size = New System.Drawing.Size(19, 14)
        Me.labRebs1.TabIndex = 371
        Me.labRebs1.Text = "00"
        '
        'labPoints1
        '
        Me.labPoints1.AutoSize = True
        Me.labPoints1.BackColor = System.Drawing.Color.Transparent
        Me.labPoints1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPoints1.ForeColor = System.Drawing.Color.White
        Me.labPoints1.Location = New System.Drawing.Point(441, 92)
        Me.labPoints1.Name = "labPoints1"
        Me.labPoints1.Size = New System.Drawing.Size(19, 14)
        Me.labPoints1.TabIndex = 370
        Me.labPoints1.Text = "00"
        '
        'labSteals2
        '
        Me.labSteals2.AutoSize = True
        Me.labSteals2.BackColor = System.Drawing.Color.Transparent
        Me.labSteals2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSteals2.ForeColor = System.Drawing.Color.White
        Me.labSteals2.Location = New System.Drawing.Point(819, 185)
        Me.labSteals2.Name = "labSteals2"
        Me.labSteals2.Size = New System.Drawing.Size(19, 14)
        Me.labSteals2.TabIndex = 379
        Me.labSteals2.Text = "00"
        '
        'labBlocks2
        '
        Me.labBlocks2.AutoSize = True
        Me.labBlocks2.BackColor = System.Drawing.Color.Transparent
        Me.labBlocks2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlocks2.ForeColor = System.Drawing.Color.White
        Me.labBlocks2.Location = New System.Drawing.Point(819, 208)
        Me.labBlocks2.Name = "labBlocks2"
        Me.labBlocks2.Size = New System.Drawing.Size(19, 14)
        Me.labBlocks2.TabIndex = 378
        Me.labBlocks2.Text = "00"
        '
        'labAssists2
        '
        Me.labAssists2.AutoSize = True
        Me.labAssists2.BackColor = System.Drawing.Color.Transparent
        Me.labAssists2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAssists2.ForeColor = System.Drawing.Color.White
        Me.labAssists2.Location = New System.Drawing.Point(819, 139)
        Me.labAssists2.Name = "labAssists2"
        Me.labAssists2.Size = New System.Drawing.Size(19, 14)
        Me.labAssists2.TabIndex = 377
        Me.labAssists2.Text = "00"
        '
        'labRebs2
        '
        Me.labRebs2.AutoSize = True
        Me.labRebs2.BackColor = System.Drawing.Color.Transparent
        Me.labRebs2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRebs2.ForeColor = System.Drawing.Color.White
        Me.labRebs2.Location = New System.Drawing.Point(819, 162)
        Me.labRebs2.Name = "labRebs2"
        Me.labRebs2.Size = New System.Drawing.Size(19, 14)
        Me.labRebs2.TabIndex = 376
        Me.labRebs2.Text = "00"
        '
        'labPoints2
        '
        Me.labPoints2.AutoSize = True
        Me.labPoints2.BackColor = System.Drawing.Color.Transparent
        Me.labPoints2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPoints2.ForeColor = System.Drawing.Color.White
        Me.labPoints2.Location = New System.Drawing.Point(819, 116)
        Me.labPoints2.Name = "labPoints2"
        Me.labPoints2.Size = New System.Drawing.Size(19, 14)
        Me.labPoints2.TabIndex = 375
        Me.labPoints2.Text = "00"
        '
        'fraPOTG
        '
        Me.fraPOTG.BackColor = System.Drawing.Color.Purple
        Me.fraPOTG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraPOTG.Controls.Add(Me.PictureBox3)
        Me.fraPOTG.Controls.Add(Me.labPlayer2)
        Me.fraPOTG.Controls.Add(Me.imgPlayer2)
        Me.fraPOTG.Controls.Add(Me.imgPOTGlogo)
        Me.fraPOTG.Controls.Add(Me.labPoints2)
        Me.fraPOTG.Controls.Add(Me.labRebs2)
        Me.fraPOTG.Controls.Add(Me.labAssists2)
        Me.fraPOTG.Controls.Add(Me.labBlocks2)
        Me.fraPOTG.Controls.Add(Me.labSteals2)
        Me.fraPOTG.Location = New System.Drawing.Point(974, 50)
        Me.fraPOTG.Name = "fraPOTG"
        Me.fraPOTG.Size = New System.Drawing.Size(1014, 444)
        Me.fraPOTG.TabIndex = 445
        Me.fraPOTG.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Location = New System.Drawing.Point(-2610, -2250)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1018, 640)
        Me.PictureBox3.TabIndex = 469
        Me.PictureBox3.TabStop = False
        '
        'butReturn
        '
        Me.butReturn.FlatAppearance.BorderSize = 0
        Me.butReturn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butReturn.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butReturn.Location = New System.Drawing.Point(797, 77)
        Me.butReturn.Name = "butReturn"
        Me.butReturn.Size = New System.Drawing.Size(101, 21)
        Me.butReturn.TabIndex = 446
        Me.butReturn.Text = "2nd Half"
        Me.butReturn.UseVisualStyleBackColor = True
        '
        'butExit
        '
        Me.butExit.FlatAppearance.BorderSize = 0
        Me.butExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butExit.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butExit.Location = New System.Drawing.Point(904, 77)
        Me.butExit.Name = "butExit"
        Me.butExit.Size = New System.Drawing.Size(101, 21)
        Me.butExit.TabIndex = 447
        Me.butExit.Text = "Exit"
        Me.butExit.UseVisualStyleBackColor = True
        '
        'butTeamStats
        '
        Me.butTeamStats.FlatAppearance.BorderSize = 0
        Me.butTeamStats.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butTeamStats.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTeamStats.Location = New System.Drawing.Point(633, 539)
        Me.butTeamStats.Name = "butTeamStats"
        Me.butTeamStats.Size = New System.Drawing.Size(101, 21)
        Me.butTeamStats.TabIndex = 449
        Me.butTeamStats.Text = "Team Stats"
        Me.butTeamStats.UseVisualStyleBackColor = True
        '
        'butScore
        '
        Me.butScore.FlatAppearance.BorderSize = 0
        Me.butScore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butScore.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butScore.Location = New System.Drawing.Point(511, 539)
        Me.butScore.Name = "butScore"
        Me.butScore.Size = New System.Drawing.Size(101, 21)
        Me.butScore.TabIndex = 448
        Me.butScore.Text = "Game Score"
        Me.butScore.UseVisualStyleBackColor = True
        '
        'butPOTG
        '
        Me.butPOTG.FlatAppearance.BorderSize = 0
        Me.butPOTG.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butPOTG.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPOTG.Location = New System.Drawing.Point(880, 539)
        Me.butPOTG.Name = "butPOTG"
        Me.butPOTG.Size = New System.Drawing.Size(101, 21)
        Me.butPOTG.TabIndex = 451
        Me.butPOTG.Text = "Player of the Game"
        Me.butPOTG.UseVisualStyleBackColor = True
        Me.butPOTG.Visible = False
        '
        'butPlayerStats
        '
        Me.butPlayerStats.FlatAppearance.BorderSize = 0
        Me.butPlayerStats.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butPlayerStats.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPlayerStats.Location = New System.Drawing.Point(757, 539)
        Me.butPlayerStats.Name = "butPlayerStats"
        Me.butPlayerStats.Size = New System.Drawing.Size(101, 21)
        Me.butPlayerStats.TabIndex = 450
        Me.butPlayerStats.Text = "Player Stats"
        Me.butPlayerStats.UseVisualStyleBackColor = True
        '
        'butPOTH
        '
        Me.butPOTH.FlatAppearance.BorderSize = 0
        Me.butPOTH.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butPOTH.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPOTH.Location = New System.Drawing.Point(880, 539)
        Me.butPOTH.Name = "butPOTH"
        Me.butPOTH.Size = New System.Drawing.Size(101, 21)
        Me.butPOTH.TabIndex = 452
        Me.butPOTH.Text = "Top Players"
        Me.butPOTH.UseVisualStyleBackColor = True
        '
        'fraPOTH
        '
        Me.fraPOTH.BackColor = System.Drawing.Color.Cyan
        Me.fraPOTH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraPOTH.Controls.Add(Me.PictureBox1)
        Me.fraPOTH.Controls.Add(Me.imgPlayer1)
        Me.fraPOTH.Controls.Add(Me.imgPOTHlogo1)
        Me.fraPOTH.Controls.Add(Me.labPlayer1)
        Me.fraPOTH.Controls.Add(Me.labPoints1)
        Me.fraPOTH.Controls.Add(Me.labRebs1)
        Me.fraPOTH.Controls.Add(Me.labAssists1)
        Me.fraPOTH.Controls.Add(Me.labBlocks1)
        Me.fraPOTH.Controls.Add(Me.labSteals1)
        Me.fraPOTH.Controls.Add(Me.labSteals0)
        Me.fraPOTH.Controls.Add(Me.imgPlayer0)
        Me.fraPOTH.Controls.Add(Me.labBlocks0)
        Me.fraPOTH.Controls.Add(Me.imgPOTHlogo0)
        Me.fraPOTH.Controls.Add(Me.labAssists0)
        Me.fraPOTH.Controls.Add(Me.labPlayer0)
        Me.fraPOTH.Controls.Add(Me.labRebs0)
        Me.fraPOTH.Controls.Add(Me.labPoints0)
        Me.fraPOTH.Location = New System.Drawing.Point(960, 122)
        Me.fraPOTH.Name = "fraPOTH"
        Me.fraPOTH.Size = New System.Drawing.Size(1014, 444)
        Me.fraPOTH.TabIndex = 453
        Me.fraPOTH.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(-2610, -2250)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1018, 640)
        Me.PictureBox1.TabIndex = 469
        Me.PictureBox1.TabStop = False
        '
        'fraTeamStats
        '
        Me.fraTeamStats.BackColor = System.Drawing.Color.Blue
        Me.fraTeamStats.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraTeamStats.Controls.Add(Me.PictureBox2)
        Me.fraTeamStats.Controls.Add(Me.imgAwayLogo1)
        Me.fraTeamStats.Controls.Add(Me.imgHomeLogo1)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat19)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat0)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat1)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat2)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat3)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat4)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat5)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat6)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat7)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat8)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat9)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat10)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat11)
        Me.fraTeamStats.Controls.Add(Me.labHomeTeam1)
        Me.fraTeamStats.Controls.Add(Me.labAwayTeam1)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat12)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat13)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat14)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat15)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat16)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat17)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat18)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat20)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat21)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat22)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat23)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat24)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat37)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat25)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat36)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat26)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat35)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat27)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat34)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat28)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat33)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat29)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat32)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat30)
        Me.fraTeamStats.Controls.Add(Me.labTeamStat31)
        Me.fraTeamStats.Location = New System.Drawing.Point(915, 173)
        Me.fraTeamStats.Name = "fraTeamStats"
        Me.fraTeamStats.Size = New System.Drawing.Size(1014, 444)
        Me.fraTeamStats.TabIndex = 454
        Me.fraTeamStats.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Location = New System.Drawing.Point(-2610, -2250)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1018, 640)
        Me.PictureBox2.TabIndex = 469
        Me.PictureBox2.TabStop = False
        '
        'fraPlayerStats
        '
        Me.fraPlayerStats.BackColor = System.Drawing.Color.Maroon
        Me.fraPlayerStats.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraPlayerStats.Controls.Add(Me.HomeStatsGrid)
        Me.fraPlayerStats.Controls.Add(Me.AwayStatsGrid)
        Me.fraPlayerStats.Controls.Add(Me.PictureBox4)
        Me.fraPlayerStats.Controls.Add(Me.imgAwayLogo2)
        Me.fraPlayerStats.Controls.Add(Me.imgHomeLogo2)
        Me.fraPlayerStats.Location = New System.Drawing.Point(18, 49)
        Me.fraPlayerStats.Name = "fraPlayerStats"
        Me.fraPlayerStats.Size = New System.Drawing.Size(1014, 444)
        Me.fraPlayerStats.TabIndex = 455
        Me.fraPlayerStats.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Location = New System.Drawing.Point(-2610, -2250)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(1018, 640)
        Me.PictureBox4.TabIndex = 469
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Location = New System.Drawing.Point(-2610, -2250)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(1018, 640)
        Me.PictureBox5.TabIndex = 469
        Me.PictureBox5.TabStop = False
        '
        'fraSide
        '
        Me.fraSide.BackColor = System.Drawing.Color.Olive
        Me.fraSide.BackgroundImage = CType(resources.GetObject("fraSide.BackgroundImage"), System.Drawing.Image)
        Me.fraSide.Controls.Add(Me.PictureBox5)
        Me.fraSide.Controls.Add(Me.labAway)
        Me.fraSide.Controls.Add(Me.labHome)
        Me.fraSide.Controls.Add(Me.labA1)
        Me.fraSide.Controls.Add(Me.labH1)
        Me.fraSide.Controls.Add(Me.labA2)
        Me.fraSide.Controls.Add(Me.labH2)
        Me.fraSide.Controls.Add(Me.labA3)
        Me.fraSide.Controls.Add(Me.labH3)
        Me.fraSide.Controls.Add(Me.labA4)
        Me.fraSide.Controls.Add(Me.labH4)
        Me.fraSide.Controls.Add(Me.labAOT)
        Me.fraSide.Controls.Add(Me.labLC)
        Me.fraSide.Controls.Add(Me.labTie)
        Me.fraSide.Controls.Add(Me.labHOT)
        Me.fraSide.Controls.Add(Me.labAF)
        Me.fraSide.Controls.Add(Me.labHF)
        Me.fraSide.Location = New System.Drawing.Point(625, 253)
        Me.fraSide.Name = "fraSide"
        Me.fraSide.Size = New System.Drawing.Size(374, 128)
        Me.fraSide.TabIndex = 456
        Me.fraSide.Visible = False
        '
        'HomeSource
        '
        '
        'AwaySource
        '
        '
        'AwayStatsGrid
        '
        Me.AwayStatsGrid.AllowUserToAddRows = False
        Me.AwayStatsGrid.AllowUserToDeleteRows = False
        Me.AwayStatsGrid.AllowUserToResizeColumns = False
        Me.AwayStatsGrid.AllowUserToResizeRows = False
        AwayStatsGrid_BackColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        AwayStatsGrid_BackColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AwayStatsGrid_BackColor.ForeColor = System.Drawing.Color.White
        AwayStatsGrid_BackColor.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        AwayStatsGrid_BackColor.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.AwayStatsGrid.AlternatingRowsDefaultCellStyle = AwayStatsGrid_BackColor
        Me.AwayStatsGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.AwayStatsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AwayStatsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.AwayStatsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        AwayStatsGrid_ColumnHeaders.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        AwayStatsGrid_ColumnHeaders.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        AwayStatsGrid_ColumnHeaders.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AwayStatsGrid_ColumnHeaders.ForeColor = System.Drawing.Color.White
        AwayStatsGrid_ColumnHeaders.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        AwayStatsGrid_ColumnHeaders.SelectionForeColor = System.Drawing.Color.White
        AwayStatsGrid_ColumnHeaders.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AwayStatsGrid.ColumnHeadersDefaultCellStyle = AwayStatsGrid_ColumnHeaders
        Me.AwayStatsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        AwayStatsGrid_Rows.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        AwayStatsGrid_Rows.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        AwayStatsGrid_Rows.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AwayStatsGrid_Rows.ForeColor = System.Drawing.Color.White
        AwayStatsGrid_Rows.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        AwayStatsGrid_Rows.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        AwayStatsGrid_Rows.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AwayStatsGrid.DefaultCellStyle = AwayStatsGrid_Rows
        Me.AwayStatsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.AwayStatsGrid.EnableHeadersVisualStyles = False
        Me.AwayStatsGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.AwayStatsGrid.Location = New System.Drawing.Point(202, 58)
        Me.AwayStatsGrid.MultiSelect = False
        Me.AwayStatsGrid.Name = "AwayStatsGrid"
        Me.AwayStatsGrid.ReadOnly = True
        Me.AwayStatsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        AwayStatsGrid_Selected.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        AwayStatsGrid_Selected.BackColor = System.Drawing.SystemColors.Control
        AwayStatsGrid_Selected.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AwayStatsGrid_Selected.ForeColor = System.Drawing.Color.Black
        AwayStatsGrid_Selected.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        AwayStatsGrid_Selected.SelectionForeColor = System.Drawing.Color.Black
        AwayStatsGrid_Selected.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AwayStatsGrid.RowHeadersDefaultCellStyle = AwayStatsGrid_Selected
        Me.AwayStatsGrid.RowHeadersVisible = False
        Me.AwayStatsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AwayStatsGrid.RowTemplate.Height = 20
        Me.AwayStatsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AwayStatsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AwayStatsGrid.Size = New System.Drawing.Size(768, 174)
        Me.AwayStatsGrid.TabIndex = 472
        '
        'HomeStatsGrid
        '
        Me.HomeStatsGrid.AllowUserToAddRows = False
        Me.HomeStatsGrid.AllowUserToDeleteRows = False
        Me.HomeStatsGrid.AllowUserToResizeColumns = False
        Me.HomeStatsGrid.AllowUserToResizeRows = False
        HomeStatsGrid_BackColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        HomeStatsGrid_BackColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HomeStatsGrid_BackColor.ForeColor = System.Drawing.Color.White
        HomeStatsGrid_BackColor.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        HomeStatsGrid_BackColor.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.HomeStatsGrid.AlternatingRowsDefaultCellStyle = HomeStatsGrid_BackColor
        Me.HomeStatsGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.HomeStatsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HomeStatsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.HomeStatsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        HomeStatsGrid_ColumnHeaders.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        HomeStatsGrid_ColumnHeaders.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        HomeStatsGrid_ColumnHeaders.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HomeStatsGrid_ColumnHeaders.ForeColor = System.Drawing.Color.White
        HomeStatsGrid_ColumnHeaders.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        HomeStatsGrid_ColumnHeaders.SelectionForeColor = System.Drawing.Color.White
        HomeStatsGrid_ColumnHeaders.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HomeStatsGrid.ColumnHeadersDefaultCellStyle = HomeStatsGrid_ColumnHeaders
        Me.HomeStatsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        HomeStatsGrid_Rows.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        HomeStatsGrid_Rows.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        HomeStatsGrid_Rows.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HomeStatsGrid_Rows.ForeColor = System.Drawing.Color.White
        HomeStatsGrid_Rows.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        HomeStatsGrid_Rows.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        HomeStatsGrid_Rows.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HomeStatsGrid.DefaultCellStyle = HomeStatsGrid_Rows
        Me.HomeStatsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.HomeStatsGrid.EnableHeadersVisualStyles = False
        Me.HomeStatsGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.HomeStatsGrid.Location = New System.Drawing.Point(202, 249)
        Me.HomeStatsGrid.MultiSelect = False
        Me.HomeStatsGrid.Name = "HomeStatsGrid"
        Me.HomeStatsGrid.ReadOnly = True
        Me.HomeStatsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        HomeStatsGrid_Selected.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        HomeStatsGrid_Selected.BackColor = System.Drawing.SystemColors.Control
        HomeStatsGrid_Selected.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HomeStatsGrid_Selected.ForeColor = System.Drawing.Color.Black
        HomeStatsGrid_Selected.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        HomeStatsGrid_Selected.SelectionForeColor = System.Drawing.Color.Black
        HomeStatsGrid_Selected.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HomeStatsGrid.RowHeadersDefaultCellStyle = HomeStatsGrid_Selected
        Me.HomeStatsGrid.RowHeadersVisible = False
        Me.HomeStatsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.HomeStatsGrid.RowTemplate.Height = 20
        Me.HomeStatsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HomeStatsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HomeStatsGrid.Size = New System.Drawing.Size(768, 174)
        Me.HomeStatsGrid.TabIndex = 473
        '
        'frmPostGame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 629)
        Me.ControlBox = False
        Me.Controls.Add(Me.butExit)
        Me.Controls.Add(Me.butReturn)
        Me.Controls.Add(Me.fraPlayerStats)
        Me.Controls.Add(Me.fraTeamStats)
        Me.Controls.Add(Me.fraPOTH)
        Me.Controls.Add(Me.fraPOTG)
        Me.Controls.Add(Me.fraSide)
        Me.Controls.Add(Me.labHomeMascot)
        Me.Controls.Add(Me.labAwayMascot)
        Me.Controls.Add(Me.butPOTH)
        Me.Controls.Add(Me.butPOTG)
        Me.Controls.Add(Me.butPlayerStats)
        Me.Controls.Add(Me.butTeamStats)
        Me.Controls.Add(Me.butScore)
        Me.Controls.Add(Me.labHomeScore)
        Me.Controls.Add(Me.labAwayScore)
        Me.Controls.Add(Me.imgHomeLogo0)
        Me.Controls.Add(Me.imgAwayLogo0)
        Me.Controls.Add(Me.labHomeTeam0)
        Me.Controls.Add(Me.labAwayTeam0)
        Me.Controls.Add(Me.labArena)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPostGame"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgAwayLogo0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayLogo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomeLogo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomeLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomeLogo0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPOTHlogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPOTHlogo0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPOTGlogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraPOTG.ResumeLayout(False)
        Me.fraPOTG.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraPOTH.ResumeLayout(False)
        Me.fraPOTH.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraTeamStats.ResumeLayout(False)
        Me.fraTeamStats.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraPlayerStats.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSide.ResumeLayout(False)
        Me.fraSide.PerformLayout()
        CType(Me.HomeSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AwaySource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AwayStatsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HomeStatsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labArena As System.Windows.Forms.Label
    Friend WithEvents labAwayTeam0 As System.Windows.Forms.Label
    Friend WithEvents labAwayTeam1 As System.Windows.Forms.Label
    Friend WithEvents labHomeTeam0 As System.Windows.Forms.Label
    Friend WithEvents labHomeTeam1 As System.Windows.Forms.Label
    Friend WithEvents imgAwayLogo0 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayLogo1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayLogo2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgHomeLogo2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgHomeLogo1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgHomeLogo0 As System.Windows.Forms.PictureBox
    Friend WithEvents labAwayMascot As System.Windows.Forms.Label
    Friend WithEvents labHomeMascot As System.Windows.Forms.Label
    Friend WithEvents labHomeScore As System.Windows.Forms.Label
    Friend WithEvents labAwayScore As System.Windows.Forms.Label
    Friend WithEvents labTeamStat0 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat1 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat2 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat3 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat4 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat5 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat6 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat7 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat8 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat9 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat19 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat18 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat17 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat16 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat15 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat14 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat13 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat12 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat11 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat10 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat29 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat28 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat27 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat26 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat25 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat24 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat23 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat22 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat21 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat20 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat37 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat36 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat35 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat34 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat33 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat32 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat31 As System.Windows.Forms.Label
    Friend WithEvents labTeamStat30 As System.Windows.Forms.Label
    Friend WithEvents labAway As System.Windows.Forms.Label
    Friend WithEvents labA1 As System.Windows.Forms.Label
    Friend WithEvents labA2 As System.Windows.Forms.Label
    Friend WithEvents labA3 As System.Windows.Forms.Label
    Friend WithEvents labA4 As System.Windows.Forms.Label
    Friend WithEvents labAOT As System.Windows.Forms.Label
    Friend WithEvents labAF As System.Windows.Forms.Label
    Friend WithEvents labHF As System.Windows.Forms.Label
    Friend WithEvents labHOT As System.Windows.Forms.Label
    Friend WithEvents labH4 As System.Windows.Forms.Label
    Friend WithEvents labH3 As System.Windows.Forms.Label
    Friend WithEvents labH2 As System.Windows.Forms.Label
    Friend WithEvents labH1 As System.Windows.Forms.Label
    Friend WithEvents labHome As System.Windows.Forms.Label
    Friend WithEvents labTie As System.Windows.Forms.Label
    Friend WithEvents labLC As System.Windows.Forms.Label
    Friend WithEvents imgPlayer0 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlayer1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPOTHlogo1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPOTHlogo0 As System.Windows.Forms.PictureBox
    Friend WithEvents labPlayer1 As System.Windows.Forms.Label
    Friend WithEvents labPlayer0 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2 As System.Windows.Forms.Label
    Friend WithEvents imgPOTGlogo As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlayer2 As System.Windows.Forms.PictureBox
    Friend WithEvents labSteals0 As System.Windows.Forms.Label
    Friend WithEvents labBlocks0 As System.Windows.Forms.Label
    Friend WithEvents labAssists0 As System.Windows.Forms.Label
    Friend WithEvents labRebs0 As System.Windows.Forms.Label
    Friend WithEvents labPoints0 As System.Windows.Forms.Label
    Friend WithEvents labSteals1 As System.Windows.Forms.Label
    Friend WithEvents labBlocks1 As System.Windows.Forms.Label
    Friend WithEvents labAssists1 As System.Windows.Forms.Label
    Friend WithEvents labRebs1 As System.Windows.Forms.Label
    Friend WithEvents labPoints1 As System.Windows.Forms.Label
    Friend WithEvents labSteals2 As System.Windows.Forms.Label
    Friend WithEvents labBlocks2 As System.Windows.Forms.Label
    Friend WithEvents labAssists2 As System.Windows.Forms.Label
    Friend WithEvents labRebs2 As System.Windows.Forms.Label
    Friend WithEvents labPoints2 As System.Windows.Forms.Label
    Friend WithEvents fraPOTG As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents butReturn As System.Windows.Forms.Button
    Friend WithEvents butExit As System.Windows.Forms.Button
    Friend WithEvents butTeamStats As System.Windows.Forms.Button
    Friend WithEvents butScore As System.Windows.Forms.Button
    Friend WithEvents butPOTG As System.Windows.Forms.Button
    Friend WithEvents butPlayerStats As System.Windows.Forms.Button
    Friend WithEvents butPOTH As System.Windows.Forms.Button
    Friend WithEvents fraPOTH As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents fraTeamStats As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents fraPlayerStats As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents fraSide As System.Windows.Forms.Panel
    Friend WithEvents HomeSource As System.Windows.Forms.BindingSource
    Friend WithEvents AwaySource As System.Windows.Forms.BindingSource
    Friend WithEvents AwayStatsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents HomeStatsGrid As System.Windows.Forms.DataGridView
End Class
