Partial Class frmDaySchedule
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDaySchedule))
        Me.labDay = New System.Windows.Forms.Label
        Me.cmbPickDay = New System.Windows.Forms.ComboBox
        Me.cmbLeague = New System.Windows.Forms.ComboBox
        Me.imgLeagueLogo = New System.Windows.Forms.PictureBox
        Me.fraSimming = New System.Windows.Forms.Panel
        Me.butStopSim = New System.Windows.Forms.Button
        Me.imgProgressBar = New System.Windows.Forms.PictureBox
        Me.labAwayTeam = New System.Windows.Forms.Label
        Me.labHomeTeam = New System.Windows.Forms.Label
        Me.imgHomeLogo = New System.Windows.Forms.PictureBox
        Me.imgAwayLogo = New System.Windows.Forms.PictureBox
        Me.labAwayScore = New System.Windows.Forms.Label
        Me.labHomeScore = New System.Windows.Forms.Label
        Me.labAwayColor = New System.Windows.Forms.Label
        Me.labHomeColor = New System.Windows.Forms.Label
        Me.imgBoxScore1 = New System.Windows.Forms.PictureBox
        Me.labGame1 = New System.Windows.Forms.Label
        Me.chkPlay1 = New System.Windows.Forms.CheckBox
        Me.chkPlay2 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore2 = New System.Windows.Forms.PictureBox
        Me.labGame2 = New System.Windows.Forms.Label
        Me.chkPlay4 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore4 = New System.Windows.Forms.PictureBox
        Me.labGame4 = New System.Windows.Forms.Label
        Me.chkPlay3 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore3 = New System.Windows.Forms.PictureBox
        Me.labGame3 = New System.Windows.Forms.Label
        Me.chkPlay8 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore8 = New System.Windows.Forms.PictureBox
        Me.labGame8 = New System.Windows.Forms.Label
        Me.chkPlay7 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore7 = New System.Windows.Forms.PictureBox
        Me.labGame7 = New System.Windows.Forms.Label
        Me.chkPlay6 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore6 = New System.Windows.Forms.PictureBox
        Me.labGame6 = New System.Windows.Forms.Label
        Me.chkPlay5 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore5 = New System.Windows.Forms.PictureBox
        Me.labGame5 = New System.Windows.Forms.Label
        Me.chkPlay16 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore16 = New System.Windows.Forms.PictureBox
        Me.labGame16 = New System.Windows.Forms.Label
        Me.chkPlay15 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore15 = New System.Windows.Forms.PictureBox
        Me.labGame15 = New System.Windows.Forms.Label
        Me.chkPlay14 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore14 = New System.Windows.Forms.PictureBox
        Me.labGame14 = New System.Windows.Forms.Label
        Me.chkPlay13 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore13 = New System.Windows.Forms.PictureBox
        Me.labGame13 = New System.Windows.Forms.Label
        Me.chkPlay12 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore12 = New System.Windows.Forms.PictureBox
        Me.labGame12 = New System.Windows.Forms.Label
        Me.chkPlay11 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore11 = New System.Windows.Forms.PictureBox
        Me.labGame11 = New System.Windows.Forms.Label
        Me.chkPlay10 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore10 = New System.Windows.Forms.PictureBox
        Me.labGame10 = New System.Windows.Forms.Label
        Me.chkPlay9 = New System.Windows.Forms.CheckBox
        Me.imgBoxScore9 = New System.Windows.Forms.PictureBox
        Me.labGame9 = New System.Windows.Forms.Label
        Me.cmbDaysToSim = New System.Windows.Forms.ComboBox
        Me.butPlaySimButton = New System.Windows.Forms.Button
        Me.chkInjuryStop = New System.Windows.Forms.CheckBox
        Me.chkEmailStop = New System.Windows.Forms.CheckBox
        Me.labNewInjury = New System.Windows.Forms.Label
        Me.labPPG1 = New System.Windows.Forms.Label
        Me.labPPG2 = New System.Windows.Forms.Label
        Me.labPPG3 = New System.Windows.Forms.Label
        Me.labPPG4 = New System.Windows.Forms.Label
        Me.labPPG5 = New System.Windows.Forms.Label
        Me.labPPG10 = New System.Windows.Forms.Label
        Me.labPPG9 = New System.Windows.Forms.Label
        Me.labPPG8 = New System.Windows.Forms.Label
        Me.labPPG7 = New System.Windows.Forms.Label
        Me.labPPG6 = New System.Windows.Forms.Label
        Me.labRPG5 = New System.Windows.Forms.Label
        Me.labRPG4 = New System.Windows.Forms.Label
        Me.labRPG3 = New System.Windows.Forms.Label
        Me.labRPG2 = New System.Windows.Forms.Label
        Me.labRPG1 = New System.Windows.Forms.Label
        Me.labAPG5 = New System.Windows.Forms.Label
        Me.labAPG4 = New System.Windows.Forms.Label
        Me.labAPG3 = New System.Windows.Forms.Label
        Me.labAPG2 = New System.Windows.Forms.Label
        Me.labAPG1 = New System.Windows.Forms.Label
        Me.labBPG5 = New System.Windows.Forms.Label
        Me.labBPG4 = New System.Windows.Forms.Label
        Me.labBPG3 = New System.Windows.Forms.Label
        Me.labBPG2 = New System.Windows.Forms.Label
        Me.labBPG1 = New System.Windows.Forms.Label
        Me.labSPG5 = New System.Windows.Forms.Label
        Me.labSPG4 = New System.Windows.Forms.Label
        Me.labSPG3 = New System.Windows.Forms.Label
        Me.labSPG2 = New System.Windows.Forms.Label
        Me.labSPG1 = New System.Windows.Forms.Label
        Me.butNext = New System.Windows.Forms.Button
        Me.butPrev = New System.Windows.Forms.Button
        Me.fraThree = New System.Windows.Forms.Panel
        Me.butCloseThree = New System.Windows.Forms.Button
        Me.labShooterScore10 = New System.Windows.Forms.Label
        Me.labShooterScore9 = New System.Windows.Forms.Label
        Me.labShooterScore8 = New System.Windows.Forms.Label
        Me.labShooterScore7 = New System.Windows.Forms.Label
        Me.labShooterScore6 = New System.Windows.Forms.Label
        Me.labShooterScore5 = New System.Windows.Forms.Label
        Me.labShooterScore4 = New System.Windows.Forms.Label
        Me.labShooterScore3 = New System.Windows.Forms.Label
        Me.labShooterScore2 = New System.Windows.Forms.Label
        Me.labShooterScore1 = New System.Windows.Forms.Label
        Me.labShooterScore0 = New System.Windows.Forms.Label
        Me.labThreeWinner = New System.Windows.Forms.Label
        Me.imgThreeWinnerTeam = New System.Windows.Forms.PictureBox
        Me.imgThreeWinner = New System.Windows.Forms.PictureBox
        Me.labShooter7 = New System.Windows.Forms.Label
        Me.labShooter6 = New System.Windows.Forms.Label
        Me.labShooter5 = New System.Windows.Forms.Label
        Me.labShooter4 = New System.Windows.Forms.Label
        Me.labShooter10 = New System.Windows.Forms.Label
        Me.labShooter9 = New System.Windows.Forms.Label
        Me.labShooter8 = New System.Windows.Forms.Label
        Me.labShooter3 = New System.Windows.Forms.Label
        Me.labShooter2 = New System.Windows.Forms.Label
        Me.labShooter1 = New System.Windows.Forms.Label
        Me.labShooter0 = New System.Windows.Forms.Label
        Me.imgCourt = New System.Windows.Forms.PictureBox
        Me.fraDunk = New System.Windows.Forms.Panel
        Me.butCloseDunk = New System.Windows.Forms.Button
        Me.labDunkScore5 = New System.Windows.Forms.Label
        Me.labDunkScore4 = New System.Windows.Forms.Label
        Me.labDunkScore3 = New System.Windows.Forms.Label
        Me.labDunkScore2 = New System.Windows.Forms.Label
        Me.labDunkScore1 = New System.Windows.Forms.Label
        Me.labDunkScore0 = New System.Windows.Forms.Label
        Me.labDunkWinner = New System.Windows.Forms.Label
        Me.imgDunkWinnerTeam = New System.Windows.Forms.PictureBox
        Me.imgDunkWinner = New System.Windows.Forms.PictureBox
        Me.labDunkPlayer5 = New System.Windows.Forms.Label
        Me.labDunkPlayer4 = New System.Windows.Forms.Label
        Me.labDunkPlayer3 = New System.Windows.Forms.Label
        Me.labDunkPlayer2 = New System.Windows.Forms.Label
        Me.labDunkPlayer1 = New System.Windows.Forms.Label
        Me.labDunkPlayer0 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.butShowPlayoffs = New System.Windows.Forms.PictureBox
        Me.butShowGames = New System.Windows.Forms.PictureBox
        Me.fraPlayoffs = New System.Windows.Forms.Panel
        Me.labChamp = New System.Windows.Forms.Label
        Me.labWestR4 = New System.Windows.Forms.Label
        Me.labWestR31 = New System.Windows.Forms.Label
        Me.labWestR30 = New System.Windows.Forms.Label
        Me.labWestR23 = New System.Windows.Forms.Label
        Me.labWestR22 = New System.Windows.Forms.Label
        Me.labWestR21 = New System.Windows.Forms.Label
        Me.labWestR20 = New System.Windows.Forms.Label
        Me.labWestR17 = New System.Windows.Forms.Label
        Me.labWestR12 = New System.Windows.Forms.Label
        Me.labWestR16 = New System.Windows.Forms.Label
        Me.labWestR13 = New System.Windows.Forms.Label
        Me.labWestR15 = New System.Windows.Forms.Label
        Me.labWestR14 = New System.Windows.Forms.Label
        Me.labWestR18 = New System.Windows.Forms.Label
        Me.labWestR11 = New System.Windows.Forms.Label
        Me.labEastR4 = New System.Windows.Forms.Label
        Me.labEastR31 = New System.Windows.Forms.Label
        Me.labEastR23 = New System.Windows.Forms.Label
        Me.labEastR17 = New System.Windows.Forms.Label
        Me.labEastR12 = New System.Windows.Forms.Label
        Me.labEastR22 = New System.Windows.Forms.Label
        Me.labEastR16 = New System.Windows.Forms.Label
        Me.labEastR13 = New System.Windows.Forms.Label
        Me.labEastR30 = New System.Windows.Forms.Label
        Me.labEastR21 = New System.Windows.Forms.Label
        Me.labEastR15 = New System.Windows.Forms.Label
        Me.labEastR14 = New System.Windows.Forms.Label
        Me.labEastR20 = New System.Windows.Forms.Label
        Me.labEastR18 = New System.Windows.Forms.Label
        Me.labEastR11 = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        CType(Me.imgLeagueLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSimming.SuspendLayout()
        CType(Me.imgProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomeLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoxScore9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraThree.SuspendLayout()
        CType(Me.imgThreeWinnerTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgThreeWinner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCourt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDunk.SuspendLayout()
        CType(Me.imgDunkWinnerTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgDunkWinner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butShowPlayoffs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butShowGames, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPlayoffs.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labDay
        '
        Me.labDay.AutoSize = True
        Me.labDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.labDay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labDay.Location = New System.Drawing.Point(260, 18)
        Me.labDay.Name = "labDay"
        Me.labDay.Size = New System.Drawing.Size(117, 15)
        Me.labDay.TabIndex = 89
        Me.labDay.Text = "December 31, 2008"
        '
        'cmbPickDay
        '
        Me.cmbPickDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPickDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPickDay.FormattingEnabled = True
        Me.cmbPickDay.Location = New System.Drawing.Point(128, 78)
        Me.cmbPickDay.Name = "cmbPickDay"
        Me.cmbPickDay.Size = New System.Drawing.Size(155, 22)
        Me.cmbPickDay.TabIndex = 90
        '
        'cmbLeague
        '
        Me.cmbLeague.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeague.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLeague.FormattingEnabled = True
        Me.cmbLeague.Location = New System.Drawing.Point(410, 78)
        Me.cmbLeague.Name = "cmbLeague"
        Me.cmbLeague.Size = New System.Drawing.Size(195, 22)
        Me.cmbLeague.TabIndex = 91
        '
        'imgLeagueLogo
        '
        Me.imgLeagueLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLeagueLogo.Location = New System.Drawing.Point(899, 16)
        Me.imgLeagueLogo.Name = "imgLeagueLogo"
        Me.imgLeagueLogo.Size = New System.Drawing.Size(91, 91)
        Me.imgLeagueLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLeagueLogo.TabIndex = 106
        Me.imgLeagueLogo.TabStop = False
        '
        'fraSimming
        '
        Me.fraSimming.BackgroundImage = CType(resources.GetObject("fraSimming.BackgroundImage"), System.Drawing.Image)
        Me.fraSimming.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraSimming.Controls.Add(Me.butStopSim)
        Me.fraSimming.Controls.Add(Me.imgProgressBar)
        Me.fraSimming.Controls.Add(Me.labAwayTeam)
        Me.fraSimming.Controls.Add(Me.labHomeTeam)
        Me.fraSimming.Controls.Add(Me.imgHomeLogo)
        Me.fraSimming.Controls.Add(Me.imgAwayLogo)
        Me.fraSimming.Controls.Add(Me.labAwayScore)
        Me.fraSimming.Controls.Add(Me.labHomeScore)
        Me.fraSimming.Controls.Add(Me.labAwayColor)
        Me.fraSimming.Controls.Add(Me.labHomeColor)
        Me.fraSimming.Location = New System.Drawing.Point(5, 492)
        Me.fraSimming.Name = "fraSimming"
        Me.fraSimming.Size = New System.Drawing.Size(1002, 89)
        Me.fraSimming.TabIndex = 107
        Me.fraSimming.Visible = False
        '
        'butStopSim
        '
        Me.butStopSim.Enabled = False
        Me.butStopSim.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butStopSim.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butStopSim.Location = New System.Drawing.Point(803, 45)
        Me.butStopSim.Name = "butStopSim"
        Me.butStopSim.Size = New System.Drawing.Size(146, 20)
        Me.butStopSim.TabIndex = 118
        Me.butStopSim.Text = "Stop Simulation"
        Me.butStopSim.UseVisualStyleBackColor = True
        '
        'imgProgressBar
        '
        Me.imgProgressBar.Image = CType(resources.GetObject("imgProgressBar.Image"), System.Drawing.Image)
        Me.imgProgressBar.Location = New System.Drawing.Point(752, 22)
        Me.imgProgressBar.Name = "imgProgressBar"
        Me.imgProgressBar.Size = New System.Drawing.Size(234, 10)
        Me.imgProgressBar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgProgressBar.TabIndex = 117
        Me.imgProgressBar.TabStop = False
        '
        'labAwayTeam
        '
        Me.labAwayTeam.AutoSize = True
        Me.labAwayTeam.BackColor = System.Drawing.Color.Transparent
        Me.labAwayTeam.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayTeam.ForeColor = System.Drawing.Color.White
        Me.labAwayTeam.Location = New System.Drawing.Point(104, 27)
        Me.labAwayTeam.Name = "labAwayTeam"
        Me.labAwayTeam.Size = New System.Drawing.Size(97, 19)
        Me.labAwayTeam.TabIndex = 109
        Me.labAwayTeam.Text = "Away Team"
        '
        'labHomeTeam
        '
        Me.labHomeTeam.AutoSize = True
        Me.labHomeTeam.BackColor = System.Drawing.Color.Transparent
        Me.labHomeTeam.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeTeam.ForeColor = System.Drawing.Color.White
        Me.labHomeTeam.Location = New System.Drawing.Point(527, 27)
        Me.labHomeTeam.Name = "labHomeTeam"
        Me.labHomeTeam.Size = New System.Drawing.Size(100, 19)
        Me.labHomeTeam.TabIndex = 110
        Me.labHomeTeam.Text = "Home Team"
        '
        'imgHomeLogo
        '
        Me.imgHomeLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgHomeLogo.Location = New System.Drawing.Point(469, 28)
        Me.imgHomeLogo.Name = "imgHomeLogo"
        Me.imgHomeLogo.Size = New System.Drawing.Size(50, 50)
        Me.imgHomeLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomeLogo.TabIndex = 114
        Me.imgHomeLogo.TabStop = False
        '
        'imgAwayLogo
        '
        Me.imgAwayLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayLogo.Location = New System.Drawing.Point(51, 28)
        Me.imgAwayLogo.Name = "imgAwayLogo"
        Me.imgAwayLogo.Size = New System.Drawing.Size(50, 50)
        Me.imgAwayLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayLogo.TabIndex = 113
        Me.imgAwayLogo.TabStop = False
        '
        'labAwayScore
        '
        Me.labAwayScore.AutoSize = True
        Me.labAwayScore.BackColor = System.Drawing.Color.Transparent
        Me.labAwayScore.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayScore.ForeColor = System.Drawing.Color.White
        Me.labAwayScore.Location = New System.Drawing.Point(290, 28)
        Me.labAwayScore.Name = "labAwayScore"
        Me.labAwayScore.Size = New System.Drawing.Size(63, 34)
        Me.labAwayScore.TabIndex = 111
        Me.labAwayScore.Text = "100"
        Me.labAwayScore.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labHomeScore
        '
        Me.labHomeScore.AutoSize = True
        Me.labHomeScore.BackColor = System.Drawing.Color.Transparent
        Me.labHomeScore.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeScore.ForeColor = System.Drawing.Color.White
        Me.labHomeScore.Location = New System.Drawing.Point(403, 28)
        Me.labHomeScore.Name = "labHomeScore"
        Me.labHomeScore.Size = New System.Drawing.Size(63, 34)
        Me.labHomeScore.TabIndex = 112
        Me.labHomeScore.Text = "100"
        '
        'labAwayColor
        '
        Me.labAwayColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labAwayColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayColor.ForeColor = System.Drawing.Color.White
        Me.labAwayColor.Location = New System.Drawing.Point(104, 48)
        Me.labAwayColor.Name = "labAwayColor"
        Me.labAwayColor.Size = New System.Drawing.Size(185, 27)
        Me.labAwayColor.TabIndex = 116
        '
        'labHomeColor
        '
        Me.labHomeColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labHomeColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeColor.ForeColor = System.Drawing.Color.White
        Me.labHomeColor.Location = New System.Drawing.Point(527, 48)
        Me.labHomeColor.Name = "labHomeColor"
        Me.labHomeColor.Size = New System.Drawing.Size(185, 27)
        Me.labHomeColor.TabIndex = 115
        '
        'imgBoxScore1
        '
        Me.imgBoxScore1.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore1.Image = CType(resources.GetObject("imgBoxScore1.Image"), System.Drawing.Image)
        Me.imgBoxScore1.Location = New System.Drawing.Point(388, 168)
        Me.imgBoxScore1.Name = "imgBoxScore1"
        Me.imgBoxScore1.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore1.TabIndex = 114
        Me.imgBoxScore1.TabStop = False
        Me.imgBoxScore1.Visible = False
        '
        'labGame1
        '
        Me.labGame1.AutoSize = True
        Me.labGame1.BackColor = System.Drawing.Color.Transparent
        Me.labGame1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame1.ForeColor = System.Drawing.Color.White
        Me.labGame1.Location = New System.Drawing.Point(63, 166)
        Me.labGame1.Name = "labGame1"
        Me.labGame1.Size = New System.Drawing.Size(140, 14)
        Me.labGame1.TabIndex = 113
        Me.labGame1.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame1.Visible = False
        '
        'chkPlay1
        '
        Me.chkPlay1.AutoSize = True
        Me.chkPlay1.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay1.Location = New System.Drawing.Point(40, 167)
        Me.chkPlay1.Name = "chkPlay1"
        Me.chkPlay1.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay1.TabIndex = 115
        Me.chkPlay1.UseVisualStyleBackColor = False
        Me.chkPlay1.Visible = False
        '
        'chkPlay2
        '
        Me.chkPlay2.AutoSize = True
        Me.chkPlay2.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay2.Location = New System.Drawing.Point(40, 187)
        Me.chkPlay2.Name = "chkPlay2"
        Me.chkPlay2.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay2.TabIndex = 118
        Me.chkPlay2.UseVisualStyleBackColor = False
        Me.chkPlay2.Visible = False
        '
        'imgBoxScore2
        '
        Me.imgBoxScore2.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore2.Image = CType(resources.GetObject("imgBoxScore2.Image"), System.Drawing.Image)
        Me.imgBoxScore2.Location = New System.Drawing.Point(388, 188)
        Me.imgBoxScore2.Name = "imgBoxScore2"
        Me.imgBoxScore2.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore2.TabIndex = 117
        Me.imgBoxScore2.TabStop = False
        Me.imgBoxScore2.Visible = False
        '
        'labGame2
        '
        Me.labGame2.AutoSize = True
        Me.labGame2.BackColor = System.Drawing.Color.Transparent
        Me.labGame2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame2.ForeColor = System.Drawing.Color.White
        Me.labGame2.Location = New System.Drawing.Point(63, 187)
        Me.labGame2.Name = "labGame2"
        Me.labGame2.Size = New System.Drawing.Size(140, 14)
        Me.labGame2.TabIndex = 116
        Me.labGame2.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame2.Visible = False
        '
        'chkPlay4
        '
        Me.chkPlay4.AutoSize = True
        Me.chkPlay4.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay4.Location = New System.Drawing.Point(40, 227)
        Me.chkPlay4.Name = "chkPlay4"
        Me.chkPlay4.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay4.TabIndex = 124
        Me.chkPlay4.UseVisualStyleBackColor = False
        Me.chkPlay4.Visible = False
        '
        'imgBoxScore4
        '
        Me.imgBoxScore4.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore4.Image = CType(resources.GetObject("imgBoxScore4.Image"), System.Drawing.Image)
        Me.imgBoxScore4.Location = New System.Drawing.Point(388, 228)
        Me.imgBoxScore4.Name = "imgBoxScore4"
        Me.imgBoxScore4.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore4.TabIndex = 123
        Me.imgBoxScore4.TabStop = False
        Me.imgBoxScore4.Visible = False
        '
        'labGame4
        '
        Me.labGame4.AutoSize = True
        Me.labGame4.BackColor = System.Drawing.Color.Transparent
        Me.labGame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame4.ForeColor = System.Drawing.Color.White
        Me.labGame4.Location = New System.Drawing.Point(63, 227)
        Me.labGame4.Name = "labGame4"
        Me.labGame4.Size = New System.Drawing.Size(140, 14)
        Me.labGame4.TabIndex = 122
        Me.labGame4.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame4.Visible = False
        '
        'chkPlay3
        '
        Me.chkPlay3.AutoSize = True
        Me.chkPlay3.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay3.Location = New System.Drawing.Point(40, 207)
        Me.chkPlay3.Name = "chkPlay3"
        Me.chkPlay3.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay3.TabIndex = 121
        Me.chkPlay3.UseVisualStyleBackColor = False
        Me.chkPlay3.Visible = False
        '
        'imgBoxScore3
        '
        Me.imgBoxScore3.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore3.Image = CType(resources.GetObject("imgBoxScore3.Image"), System.Drawing.Image)
        Me.imgBoxScore3.Location = New System.Drawing.Point(388, 208)
        Me.imgBoxScore3.Name = "imgBoxScore3"
        Me.imgBoxScore3.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore3.TabIndex = 120
        Me.imgBoxScore3.TabStop = False
        Me.imgBoxScore3.Visible = False
        '
        'labGame3
        '
        Me.labGame3.AutoSize = True
        Me.labGame3.BackColor = System.Drawing.Color.Transparent
        Me.labGame3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame3.ForeColor = System.Drawing.Color.White
        Me.labGame3.Location = New System.Drawing.Point(63, 207)
        Me.labGame3.Name = "labGame3"
        Me.labGame3.Size = New System.Drawing.Size(140, 14)
        Me.labGame3.TabIndex = 119
        Me.labGame3.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame3.Visible = False
        '
        'chkPlay8
        '
        Me.chkPlay8.AutoSize = True
        Me.chkPlay8.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay8.Location = New System.Drawing.Point(40, 307)
        Me.chkPlay8.Name = "chkPlay8"
        Me.chkPlay8.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay8.TabIndex = 136
        Me.chkPlay8.UseVisualStyleBackColor = False
        Me.chkPlay8.Visible = False
        '
        'imgBoxScore8
        '
        Me.imgBoxScore8.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore8.Image = CType(resources.GetObject("imgBoxScore8.Image"), System.Drawing.Image)
        Me.imgBoxScore8.Location = New System.Drawing.Point(388, 308)
        Me.imgBoxScore8.Name = "imgBoxScore8"
        Me.imgBoxScore8.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore8.TabIndex = 135
        Me.imgBoxScore8.TabStop = False
        Me.imgBoxScore8.Visible = False
        '
        'labGame8
        '
        Me.labGame8.AutoSize = True
        Me.labGame8.BackColor = System.Drawing.Color.Transparent
        Me.labGame8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame8.ForeColor = System.Drawing.Color.White
        Me.labGame8.Location = New System.Drawing.Point(63, 307)
        Me.labGame8.Name = "labGame8"
        Me.labGame8.Size = New System.Drawing.Size(140, 14)
        Me.labGame8.TabIndex = 134
        Me.labGame8.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame8.Visible = False
        '
        'chkPlay7
        '
        Me.chkPlay7.AutoSize = True
        Me.chkPlay7.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay7.Location = New System.Drawing.Point(40, 287)
        Me.chkPlay7.Name = "chkPlay7"
        Me.chkPlay7.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay7.TabIndex = 133
        Me.chkPlay7.UseVisualStyleBackColor = False
        Me.chkPlay7.Visible = False
        '
        'imgBoxScore7
        '
        Me.imgBoxScore7.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore7.Image = CType(resources.GetObject("imgBoxScore7.Image"), System.Drawing.Image)
        Me.imgBoxScore7.Location = New System.Drawing.Point(388, 288)
        Me.imgBoxScore7.Name = "imgBoxScore7"
        Me.imgBoxScore7.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore7.TabIndex = 132
        Me.imgBoxScore7.TabStop = False
        Me.imgBoxScore7.Visible = False
        '
        'labGame7
        '
        Me.labGame7.AutoSize = True
        Me.labGame7.BackColor = System.Drawing.Color.Transparent
        Me.labGame7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame7.ForeColor = System.Drawing.Color.White
        Me.labGame7.Location = New System.Drawing.Point(63, 287)
        Me.labGame7.Name = "labGame7"
        Me.labGame7.Size = New System.Drawing.Size(140, 14)
        Me.labGame7.TabIndex = 131
        Me.labGame7.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame7.Visible = False
        '
        'chkPlay6
        '
        Me.chkPlay6.AutoSize = True
        Me.chkPlay6.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay6.Location = New System.Drawing.Point(40, 267)
        Me.chkPlay6.Name = "chkPlay6"
        Me.chkPlay6.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay6.TabIndex = 130
        Me.chkPlay6.UseVisualStyleBackColor = False
        Me.chkPlay6.Visible = False
        '
        'imgBoxScore6
        '
        Me.imgBoxScore6.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore6.Image = CType(resources.GetObject("imgBoxScore6.Image"), System.Drawing.Image)
        Me.imgBoxScore6.Location = New System.Drawing.Point(388, 268)
        Me.imgBoxScore6.Name = "imgBoxScore6"
        Me.imgBoxScore6.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore6.TabIndex = 129
        Me.imgBoxScore6.TabStop = False
        Me.imgBoxScore6.Visible = False
        '
        'labGame6
        '
        Me.labGame6.AutoSize = True
        Me.labGame6.BackColor = System.Drawing.Color.Transparent
        Me.labGame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame6.ForeColor = System.Drawing.Color.White
        Me.labGame6.Location = New System.Drawing.Point(63, 267)
        Me.labGame6.Name = "labGame6"
        Me.labGame6.Size = New System.Drawing.Size(140, 14)
        Me.labGame6.TabIndex = 128
        Me.labGame6.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame6.Visible = False
        '
        'chkPlay5
        '
        Me.chkPlay5.AutoSize = True
        Me.chkPlay5.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay5.Location = New System.Drawing.Point(40, 247)
        Me.chkPlay5.Name = "chkPlay5"
        Me.chkPlay5.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay5.TabIndex = 127
        Me.chkPlay5.UseVisualStyleBackColor = False
        Me.chkPlay5.Visible = False
        '
        'imgBoxScore5
        '
        Me.imgBoxScore5.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore5.Image = CType(resources.GetObject("imgBoxScore5.Image"), System.Drawing.Image)
        Me.imgBoxScore5.Location = New System.Drawing.Point(388, 248)
        Me.imgBoxScore5.Name = "imgBoxScore5"
        Me.imgBoxScore5.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore5.TabIndex = 126
        Me.imgBoxScore5.TabStop = False
        Me.imgBoxScore5.Visible = False
        '
        'labGame5
        '
        Me.labGame5.AutoSize = True
        Me.labGame5.BackColor = System.Drawing.Color.Transparent
        Me.labGame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame5.ForeColor = System.Drawing.Color.White
        Me.labGame5.Location = New System.Drawing.Point(63, 247)
        Me.labGame5.Name = "labGame5"
        Me.labGame5.Size = New System.Drawing.Size(140, 14)
        Me.labGame5.TabIndex = 125
        Me.labGame5.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame5.Visible = False
        '
        'chkPlay16
        '
        Me.chkPlay16.AutoSize = True
        Me.chkPlay16.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay16.Location = New System.Drawing.Point(40, 467)
        Me.chkPlay16.Name = "chkPlay16"
        Me.chkPlay16.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay16.TabIndex = 160
        Me.chkPlay16.UseVisualStyleBackColor = False
        Me.chkPlay16.Visible = False
        '
        'imgBoxScore16
        '
        Me.imgBoxScore16.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore16.Image = CType(resources.GetObject("imgBoxScore16.Image"), System.Drawing.Image)
        Me.imgBoxScore16.Location = New System.Drawing.Point(388, 468)
        Me.imgBoxScore16.Name = "imgBoxScore16"
        Me.imgBoxScore16.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore16.TabIndex = 159
        Me.imgBoxScore16.TabStop = False
        Me.imgBoxScore16.Visible = False
        '
        'labGame16
        '
        Me.labGame16.AutoSize = True
        Me.labGame16.BackColor = System.Drawing.Color.Transparent
        Me.labGame16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame16.ForeColor = System.Drawing.Color.White
        Me.labGame16.Location = New System.Drawing.Point(63, 467)
        Me.labGame16.Name = "labGame16"
        Me.labGame16.Size = New System.Drawing.Size(140, 14)
        Me.labGame16.TabIndex = 158
        Me.labGame16.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame16.Visible = False
        '
        'chkPlay15
        '
        Me.chkPlay15.AutoSize = True
        Me.chkPlay15.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay15.Location = New System.Drawing.Point(40, 447)
        Me.chkPlay15.Name = "chkPlay15"
        Me.chkPlay15.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay15.TabIndex = 157
        Me.chkPlay15.UseVisualStyleBackColor = False
        Me.chkPlay15.Visible = False
        '
        'imgBoxScore15
        '
        Me.imgBoxScore15.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore15.Image = CType(resources.GetObject("imgBoxScore15.Image"), System.Drawing.Image)
        Me.imgBoxScore15.Location = New System.Drawing.Point(388, 448)
        Me.imgBoxScore15.Name = "imgBoxScore15"
        Me.imgBoxScore15.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore15.TabIndex = 156
        Me.imgBoxScore15.TabStop = False
        Me.imgBoxScore15.Visible = False
        '
        'labGame15
        '
        Me.labGame15.AutoSize = True
        Me.labGame15.BackColor = System.Drawing.Color.Transparent
        Me.labGame15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame15.ForeColor = System.Drawing.Color.White
        Me.labGame15.Location = New System.Drawing.Point(63, 447)
        Me.labGame15.Name = "labGame15"
        Me.labGame15.Size = New System.Drawing.Size(140, 14)
        Me.labGame15.TabIndex = 155
        Me.labGame15.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame15.Visible = False
        '
        'chkPlay14
        '
        Me.chkPlay14.AutoSize = True
        Me.chkPlay14.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay14.Location = New System.Drawing.Point(40, 427)
        Me.chkPlay14.Name = "chkPlay14"
        Me.chkPlay14.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay14.TabIndex = 154
        Me.chkPlay14.UseVisualStyleBackColor = False
        Me.chkPlay14.Visible = False
        '
        'imgBoxScore14
        '
        Me.imgBoxScore14.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore14.Image = CType(resources.GetObject("imgBoxScore14.Image"), System.Drawing.Image)
        Me.imgBoxScore14.Location = New System.Drawing.Point(388, 428)
        Me.imgBoxScore14.Name = "imgBoxScore14"
        Me.imgBoxScore14.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore14.TabIndex = 153
        Me.imgBoxScore14.TabStop = False
        Me.imgBoxScore14.Visible = False
        '
        'labGame14
        '
        Me.labGame14.AutoSize = True
        Me.labGame14.BackColor = System.Drawing.Color.Transparent
        Me.labGame14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame14.ForeColor = System.Drawing.Color.White
        Me.labGame14.Location = New System.Drawing.Point(63, 427)
        Me.labGame14.Name = "labGame14"
        Me.labGame14.Size = New System.Drawing.Size(140, 14)
        Me.labGame14.TabIndex = 152
        Me.labGame14.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame14.Visible = False
        '
        'chkPlay13
        '
        Me.chkPlay13.AutoSize = True
        Me.chkPlay13.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay13.Location = New System.Drawing.Point(40, 407)
        Me.chkPlay13.Name = "chkPlay13"
        Me.chkPlay13.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay13.TabIndex = 151
        Me.chkPlay13.UseVisualStyleBackColor = False
        Me.chkPlay13.Visible = False
        '
        'imgBoxScore13
        '
        Me.imgBoxScore13.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore13.Image = CType(resources.GetObject("imgBoxScore13.Image"), System.Drawing.Image)
        Me.imgBoxScore13.Location = New System.Drawing.Point(388, 408)
        Me.imgBoxScore13.Name = "imgBoxScore13"
        Me.imgBoxScore13.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore13.TabIndex = 150
        Me.imgBoxScore13.TabStop = False
        Me.imgBoxScore13.Visible = False
        '
        'labGame13
        '
        Me.labGame13.AutoSize = True
        Me.labGame13.BackColor = System.Drawing.Color.Transparent
        Me.labGame13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame13.ForeColor = System.Drawing.Color.White
        Me.labGame13.Location = New System.Drawing.Point(63, 407)
        Me.labGame13.Name = "labGame13"
        Me.labGame13.Size = New System.Drawing.Size(140, 14)
        Me.labGame13.TabIndex = 149
        Me.labGame13.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame13.Visible = False
        '
        'chkPlay12
        '
        Me.chkPlay12.AutoSize = True
        Me.chkPlay12.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay12.Location = New System.Drawing.Point(40, 387)
        Me.chkPlay12.Name = "chkPlay12"
        Me.chkPlay12.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay12.TabIndex = 148
        Me.chkPlay12.UseVisualStyleBackColor = False
        Me.chkPlay12.Visible = False
        '
        'imgBoxScore12
        '
        Me.imgBoxScore12.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore12.Image = CType(resources.GetObject("imgBoxScore12.Image"), System.Drawing.Image)
        Me.imgBoxScore12.Location = New System.Drawing.Point(388, 388)
        Me.imgBoxScore12.Name = "imgBoxScore12"
        Me.imgBoxScore12.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore12.TabIndex = 147
        Me.imgBoxScore12.TabStop = False
        Me.imgBoxScore12.Visible = False
        '
        'labGame12
        '
        Me.labGame12.AutoSize = True
        Me.labGame12.BackColor = System.Drawing.Color.Transparent
        Me.labGame12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame12.ForeColor = System.Drawing.Color.White
        Me.labGame12.Location = New System.Drawing.Point(63, 387)
        Me.labGame12.Name = "labGame12"
        Me.labGame12.Size = New System.Drawing.Size(140, 14)
        Me.labGame12.TabIndex = 146
        Me.labGame12.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame12.Visible = False
        '
        'chkPlay11
        '
        Me.chkPlay11.AutoSize = True
        Me.chkPlay11.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay11.Location = New System.Drawing.Point(40, 367)
        Me.chkPlay11.Name = "chkPlay11"
        Me.chkPlay11.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay11.TabIndex = 145
        Me.chkPlay11.UseVisualStyleBackColor = False
        Me.chkPlay11.Visible = False
        '
        'imgBoxScore11
        '
        Me.imgBoxScore11.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore11.Image = CType(resources.GetObject("imgBoxScore11.Image"), System.Drawing.Image)
        Me.imgBoxScore11.Location = New System.Drawing.Point(388, 368)
        Me.imgBoxScore11.Name = "imgBoxScore11"
        Me.imgBoxScore11.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore11.TabIndex = 144
        Me.imgBoxScore11.TabStop = False
        Me.imgBoxScore11.Visible = False
        '
        'labGame11
        '
        Me.labGame11.AutoSize = True
        Me.labGame11.BackColor = System.Drawing.Color.Transparent
        Me.labGame11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame11.ForeColor = System.Drawing.Color.White
        Me.labGame11.Location = New System.Drawing.Point(63, 367)
        Me.labGame11.Name = "labGame11"
        Me.labGame11.Size = New System.Drawing.Size(140, 14)
        Me.labGame11.TabIndex = 143
        Me.labGame11.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame11.Visible = False
        '
        'chkPlay10
        '
        Me.chkPlay10.AutoSize = True
        Me.chkPlay10.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay10.Location = New System.Drawing.Point(40, 347)
        Me.chkPlay10.Name = "chkPlay10"
        Me.chkPlay10.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay10.TabIndex = 142
        Me.chkPlay10.UseVisualStyleBackColor = False
        Me.chkPlay10.Visible = False
        '
        'imgBoxScore10
        '
        Me.imgBoxScore10.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore10.Image = CType(resources.GetObject("imgBoxScore10.Image"), System.Drawing.Image)
        Me.imgBoxScore10.Location = New System.Drawing.Point(388, 348)
        Me.imgBoxScore10.Name = "imgBoxScore10"
        Me.imgBoxScore10.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore10.TabIndex = 141
        Me.imgBoxScore10.TabStop = False
        Me.imgBoxScore10.Visible = False
        '
        'labGame10
        '
        Me.labGame10.AutoSize = True
        Me.labGame10.BackColor = System.Drawing.Color.Transparent
        Me.labGame10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame10.ForeColor = System.Drawing.Color.White
        Me.labGame10.Location = New System.Drawing.Point(63, 347)
        Me.labGame10.Name = "labGame10"
        Me.labGame10.Size = New System.Drawing.Size(140, 14)
        Me.labGame10.TabIndex = 140
        Me.labGame10.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame10.Visible = False
        '
        'chkPlay9
        '
        Me.chkPlay9.AutoSize = True
        Me.chkPlay9.BackColor = System.Drawing.Color.Transparent
        Me.chkPlay9.Location = New System.Drawing.Point(40, 327)
        Me.chkPlay9.Name = "chkPlay9"
        Me.chkPlay9.Size = New System.Drawing.Size(15, 14)
        Me.chkPlay9.TabIndex = 139
        Me.chkPlay9.UseVisualStyleBackColor = False
        Me.chkPlay9.Visible = False
        '
        'imgBoxScore9
        '
        Me.imgBoxScore9.BackColor = System.Drawing.Color.Transparent
        Me.imgBoxScore9.Image = CType(resources.GetObject("imgBoxScore9.Image"), System.Drawing.Image)
        Me.imgBoxScore9.Location = New System.Drawing.Point(388, 328)
        Me.imgBoxScore9.Name = "imgBoxScore9"
        Me.imgBoxScore9.Size = New System.Drawing.Size(11, 13)
        Me.imgBoxScore9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBoxScore9.TabIndex = 138
        Me.imgBoxScore9.TabStop = False
        Me.imgBoxScore9.Visible = False
        '
        'labGame9
        '
        Me.labGame9.AutoSize = True
        Me.labGame9.BackColor = System.Drawing.Color.Transparent
        Me.labGame9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame9.ForeColor = System.Drawing.Color.White
        Me.labGame9.Location = New System.Drawing.Point(63, 327)
        Me.labGame9.Name = "labGame9"
        Me.labGame9.Size = New System.Drawing.Size(140, 14)
        Me.labGame9.TabIndex = 137
        Me.labGame9.Text = "Away (0-0) @ Home (0-0)"
        Me.labGame9.Visible = False
        '
        'cmbDaysToSim
        '
        Me.cmbDaysToSim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDaysToSim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDaysToSim.FormattingEnabled = True
        Me.cmbDaysToSim.Location = New System.Drawing.Point(167, 537)
        Me.cmbDaysToSim.Name = "cmbDaysToSim"
        Me.cmbDaysToSim.Size = New System.Drawing.Size(140, 22)
        Me.cmbDaysToSim.TabIndex = 163
        '
        'butPlaySimButton
        '
        Me.butPlaySimButton.Enabled = False
        Me.butPlaySimButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butPlaySimButton.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPlaySimButton.Location = New System.Drawing.Point(824, 528)
        Me.butPlaySimButton.Name = "butPlaySimButton"
        Me.butPlaySimButton.Size = New System.Drawing.Size(146, 20)
        Me.butPlaySimButton.TabIndex = 164
        Me.butPlaySimButton.Text = "Play/Sim Games"
        Me.butPlaySimButton.UseVisualStyleBackColor = True
        '
        'chkInjuryStop
        '
        Me.chkInjuryStop.AutoSize = True
        Me.chkInjuryStop.BackColor = System.Drawing.Color.Transparent
        Me.chkInjuryStop.Checked = True
        Me.chkInjuryStop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInjuryStop.Location = New System.Drawing.Point(514, 527)
        Me.chkInjuryStop.Name = "chkInjuryStop"
        Me.chkInjuryStop.Size = New System.Drawing.Size(15, 14)
        Me.chkInjuryStop.TabIndex = 165
        Me.chkInjuryStop.UseVisualStyleBackColor = False
        '
        'chkEmailStop
        '
        Me.chkEmailStop.AutoSize = True
        Me.chkEmailStop.BackColor = System.Drawing.Color.Transparent
        Me.chkEmailStop.Checked = True
        Me.chkEmailStop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEmailStop.Location = New System.Drawing.Point(514, 551)
        Me.chkEmailStop.Name = "chkEmailStop"
        Me.chkEmailStop.Size = New System.Drawing.Size(15, 14)
        Me.chkEmailStop.TabIndex = 166
        Me.chkEmailStop.UseVisualStyleBackColor = False
        '
        'labNewInjury
        '
        Me.labNewInjury.AutoSize = True
        Me.labNewInjury.BackColor = System.Drawing.Color.Transparent
        Me.labNewInjury.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNewInjury.ForeColor = System.Drawing.Color.Red
        Me.labNewInjury.Location = New System.Drawing.Point(632, 525)
        Me.labNewInjury.Name = "labNewInjury"
        Me.labNewInjury.Size = New System.Drawing.Size(102, 16)
        Me.labNewInjury.TabIndex = 167
        Me.labNewInjury.Text = "Injured Player!"
        Me.labNewInjury.Visible = False
        '
        'labPPG1
        '
        Me.labPPG1.AutoSize = True
        Me.labPPG1.BackColor = System.Drawing.Color.Transparent
        Me.labPPG1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG1.ForeColor = System.Drawing.Color.White
        Me.labPPG1.Location = New System.Drawing.Point(640, 219)
        Me.labPPG1.Name = "labPPG1"
        Me.labPPG1.Size = New System.Drawing.Size(106, 11)
        Me.labPPG1.TabIndex = 168
        Me.labPPG1.Text = "F. Lastname (TEM) - ##"
        Me.labPPG1.Visible = False
        '
        'labPPG2
        '
        Me.labPPG2.AutoSize = True
        Me.labPPG2.BackColor = System.Drawing.Color.Transparent
        Me.labPPG2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG2.ForeColor = System.Drawing.Color.White
        Me.labPPG2.Location = New System.Drawing.Point(640, 231)
        Me.labPPG2.Name = "labPPG2"
        Me.labPPG2.Size = New System.Drawing.Size(106, 11)
        Me.labPPG2.TabIndex = 169
        Me.labPPG2.Text = "F. Lastname (TEM) - ##"
        Me.labPPG2.Visible = False
        '
        'labPPG3
        '
        Me.labPPG3.AutoSize = True
        Me.labPPG3.BackColor = System.Drawing.Color.Transparent
        Me.labPPG3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG3.ForeColor = System.Drawing.Color.White
        Me.labPPG3.Location = New System.Drawing.Point(640, 242)
        Me.labPPG3.Name = "labPPG3"
        Me.labPPG3.Size = New System.Drawing.Size(106, 11)
        Me.labPPG3.TabIndex = 170
        Me.labPPG3.Text = "F. Lastname (TEM) - ##"
        Me.labPPG3.Visible = False
        '
        'labPPG4
        '
        Me.labPPG4.AutoSize = True
        Me.labPPG4.BackColor = System.Drawing.Color.Transparent
        Me.labPPG4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG4.ForeColor = System.Drawing.Color.White
        Me.labPPG4.Location = New System.Drawing.Point(640, 253)
        Me.labPPG4.Name = "labPPG4"
        Me.labPPG4.Size = New System.Drawing.Size(106, 11)
        Me.labPPG4.TabIndex = 171
        Me.labPPG4.Text = "F. Lastname (TEM) - ##"
        Me.labPPG4.Visible = False
        '
        'labPPG5
        '
        Me.labPPG5.AutoSize = True
        Me.labPPG5.BackColor = System.Drawing.Color.Transparent
        Me.labPPG5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG5.ForeColor = System.Drawing.Color.White
        Me.labPPG5.Location = New System.Drawing.Point(640, 265)
        Me.labPPG5.Name = "labPPG5"
        Me.labPPG5.Size = New System.Drawing.Size(106, 11)
        Me.labPPG5.TabIndex = 172
        Me.labPPG5.Text = "F. Lastname (TEM) - ##"
        Me.labPPG5.Visible = False
        '
        'labPPG10
        '
        Me.labPPG10.AutoSize = True
        Me.labPPG10.BackColor = System.Drawing.Color.Transparent
        Me.labPPG10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG10.ForeColor = System.Drawing.Color.White
        Me.labPPG10.Location = New System.Drawing.Point(640, 322)
        Me.labPPG10.Name = "labPPG10"
        Me.labPPG10.Size = New System.Drawing.Size(106, 11)
        Me.labPPG10.TabIndex = 177
        Me.labPPG10.Text = "F. Lastname (TEM) - ##"
        Me.labPPG10.Visible = False
        '
        'labPPG9
        '
        Me.labPPG9.AutoSize = True
        Me.labPPG9.BackColor = System.Drawing.Color.Transparent
        Me.labPPG9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG9.ForeColor = System.Drawing.Color.White
        Me.labPPG9.Location = New System.Drawing.Point(640, 311)
        Me.labPPG9.Name = "labPPG9"
        Me.labPPG9.Size = New System.Drawing.Size(106, 11)
        Me.labPPG9.TabIndex = 176
        Me.labPPG9.Text = "F. Lastname (TEM) - ##"
        Me.labPPG9.Visible = False
        '
        'labPPG8
        '
        Me.labPPG8.AutoSize = True
        Me.labPPG8.BackColor = System.Drawing.Color.Transparent
        Me.labPPG8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG8.ForeColor = System.Drawing.Color.White
        Me.labPPG8.Location = New System.Drawing.Point(640, 300)
        Me.labPPG8.Name = "labPPG8"
        Me.labPPG8.Size = New System.Drawing.Size(106, 11)
        Me.labPPG8.TabIndex = 175
        Me.labPPG8.Text = "F. Lastname (TEM) - ##"
        Me.labPPG8.Visible = False
        '
        'labPPG7
        '
        Me.labPPG7.AutoSize = True
        Me.labPPG7.BackColor = System.Drawing.Color.Transparent
        Me.labPPG7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG7.ForeColor = System.Drawing.Color.White
        Me.labPPG7.Location = New System.Drawing.Point(640, 288)
        Me.labPPG7.Name = "labPPG7"
        Me.labPPG7.Size = New System.Drawing.Size(106, 11)
        Me.labPPG7.TabIndex = 174
        Me.labPPG7.Text = "F. Lastname (TEM) - ##"
        Me.labPPG7.Visible = False
        '
        'labPPG6
        '
        Me.labPPG6.AutoSize = True
        Me.labPPG6.BackColor = System.Drawing.Color.Transparent
        Me.labPPG6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG6.ForeColor = System.Drawing.Color.White
        Me.labPPG6.Location = New System.Drawing.Point(640, 276)
        Me.labPPG6.Name = "labPPG6"
        Me.labPPG6.Size = New System.Drawing.Size(106, 11)
        Me.labPPG6.TabIndex = 173
        Me.labPPG6.Text = "F. Lastname (TEM) - ##"
        Me.labPPG6.Visible = False
        '
        'labRPG5
        '
        Me.labRPG5.AutoSize = True
        Me.labRPG5.BackColor = System.Drawing.Color.Transparent
        Me.labRPG5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG5.ForeColor = System.Drawing.Color.White
        Me.labRPG5.Location = New System.Drawing.Point(640, 416)
        Me.labRPG5.Name = "labRPG5"
        Me.labRPG5.Size = New System.Drawing.Size(106, 11)
        Me.labRPG5.TabIndex = 182
        Me.labRPG5.Text = "F. Lastname (TEM) - ##"
        Me.labRPG5.Visible = False
        '
        'labRPG4
        '
        Me.labRPG4.AutoSize = True
        Me.labRPG4.BackColor = System.Drawing.Color.Transparent
        Me.labRPG4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG4.ForeColor = System.Drawing.Color.White
        Me.labRPG4.Location = New System.Drawing.Point(640, 405)
        Me.labRPG4.Name = "labRPG4"
        Me.labRPG4.Size = New System.Drawing.Size(106, 11)
        Me.labRPG4.TabIndex = 181
        Me.labRPG4.Text = "F. Lastname (TEM) - ##"
        Me.labRPG4.Visible = False
        '
        'labRPG3
        '
        Me.labRPG3.AutoSize = True
        Me.labRPG3.BackColor = System.Drawing.Color.Transparent
        Me.labRPG3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG3.ForeColor = System.Drawing.Color.White
        Me.labRPG3.Location = New System.Drawing.Point(640, 394)
        Me.labRPG3.Name = "labRPG3"
        Me.labRPG3.Size = New System.Drawing.Size(106, 11)
        Me.labRPG3.TabIndex = 180
        Me.labRPG3.Text = "F. Lastname (TEM) - ##"
        Me.labRPG3.Visible = False
        '
        'labRPG2
        '
        Me.labRPG2.AutoSize = True
        Me.labRPG2.BackColor = System.Drawing.Color.Transparent
        Me.labRPG2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG2.ForeColor = System.Drawing.Color.White
        Me.labRPG2.Location = New System.Drawing.Point(640, 383)
        Me.labRPG2.Name = "labRPG2"
        Me.labRPG2.Size = New System.Drawing.Size(106, 11)
        Me.labRPG2.TabIndex = 179
        Me.labRPG2.Text = "F. Lastname (TEM) - ##"
        Me.labRPG2.Visible = False
        '
        'labRPG1
        '
        Me.labRPG1.AutoSize = True
        Me.labRPG1.BackColor = System.Drawing.Color.Transparent
        Me.labRPG1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG1.ForeColor = System.Drawing.Color.White
        Me.labRPG1.Location = New System.Drawing.Point(640, 371)
        Me.labRPG1.Name = "labRPG1"
        Me.labRPG1.Size = New System.Drawing.Size(106, 11)
        Me.labRPG1.TabIndex = 178
        Me.labRPG1.Text = "F. Lastname (TEM) - ##"
        Me.labRPG1.Visible = False
        '
        'labAPG5
        '
        Me.labAPG5.AutoSize = True
        Me.labAPG5.BackColor = System.Drawing.Color.Transparent
        Me.labAPG5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG5.ForeColor = System.Drawing.Color.White
        Me.labAPG5.Location = New System.Drawing.Point(822, 268)
        Me.labAPG5.Name = "labAPG5"
        Me.labAPG5.Size = New System.Drawing.Size(106, 11)
        Me.labAPG5.TabIndex = 187
        Me.labAPG5.Text = "F. Lastname (TEM) - ##"
        Me.labAPG5.Visible = False
        '
        'labAPG4
        '
        Me.labAPG4.AutoSize = True
        Me.labAPG4.BackColor = System.Drawing.Color.Transparent
        Me.labAPG4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG4.ForeColor = System.Drawing.Color.White
        Me.labAPG4.Location = New System.Drawing.Point(822, 256)
        Me.labAPG4.Name = "labAPG4"
        Me.labAPG4.Size = New System.Drawing.Size(106, 11)
        Me.labAPG4.TabIndex = 186
        Me.labAPG4.Text = "F. Lastname (TEM) - ##"
        Me.labAPG4.Visible = False
        '
        'labAPG3
        '
        Me.labAPG3.AutoSize = True
        Me.labAPG3.BackColor = System.Drawing.Color.Transparent
        Me.labAPG3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG3.ForeColor = System.Drawing.Color.White
        Me.labAPG3.Location = New System.Drawing.Point(822, 244)
        Me.labAPG3.Name = "labAPG3"
        Me.labAPG3.Size = New System.Drawing.Size(106, 11)
        Me.labAPG3.TabIndex = 185
        Me.labAPG3.Text = "F. Lastname (TEM) - ##"
        Me.labAPG3.Visible = False
        '
        'labAPG2
        '
        Me.labAPG2.AutoSize = True
        Me.labAPG2.BackColor = System.Drawing.Color.Transparent
        Me.labAPG2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG2.ForeColor = System.Drawing.Color.White
        Me.labAPG2.Location = New System.Drawing.Point(822, 233)
        Me.labAPG2.Name = "labAPG2"
        Me.labAPG2.Size = New System.Drawing.Size(106, 11)
        Me.labAPG2.TabIndex = 184
        Me.labAPG2.Text = "F. Lastname (TEM) - ##"
        Me.labAPG2.Visible = False
        '
        'labAPG1
        '
        Me.labAPG1.AutoSize = True
        Me.labAPG1.BackColor = System.Drawing.Color.Transparent
        Me.labAPG1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG1.ForeColor = System.Drawing.Color.White
        Me.labAPG1.Location = New System.Drawing.Point(822, 221)
        Me.labAPG1.Name = "labAPG1"
        Me.labAPG1.Size = New System.Drawing.Size(106, 11)
        Me.labAPG1.TabIndex = 183
        Me.labAPG1.Text = "F. Lastname (TEM) - ##"
        Me.labAPG1.Visible = False
        '
        'labBPG5
        '
        Me.labBPG5.AutoSize = True
        Me.labBPG5.BackColor = System.Drawing.Color.Transparent
        Me.labBPG5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG5.ForeColor = System.Drawing.Color.White
        Me.labBPG5.Location = New System.Drawing.Point(822, 357)
        Me.labBPG5.Name = "labBPG5"
        Me.labBPG5.Size = New System.Drawing.Size(106, 11)
        Me.labBPG5.TabIndex = 192
        Me.labBPG5.Text = "F. Lastname (TEM) - ##"
        Me.labBPG5.Visible = False
        '
        'labBPG4
        '
        Me.labBPG4.AutoSize = True
        Me.labBPG4.BackColor = System.Drawing.Color.Transparent
        Me.labBPG4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG4.ForeColor = System.Drawing.Color.White
        Me.labBPG4.Location = New System.Drawing.Point(822, 345)
        Me.labBPG4.Name = "labBPG4"
        Me.labBPG4.Size = New System.Drawing.Size(106, 11)
        Me.labBPG4.TabIndex = 191
        Me.labBPG4.Text = "F. Lastname (TEM) - ##"
        Me.labBPG4.Visible = False
        '
        'labBPG3
        '
        Me.labBPG3.AutoSize = True
        Me.labBPG3.BackColor = System.Drawing.Color.Transparent
        Me.labBPG3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG3.ForeColor = System.Drawing.Color.White
        Me.labBPG3.Location = New System.Drawing.Point(822, 334)
        Me.labBPG3.Name = "labBPG3"
        Me.labBPG3.Size = New System.Drawing.Size(106, 11)
        Me.labBPG3.TabIndex = 190
        Me.labBPG3.Text = "F. Lastname (TEM) - ##"
        Me.labBPG3.Visible = False
        '
        'labBPG2
        '
        Me.labBPG2.AutoSize = True
        Me.labBPG2.BackColor = System.Drawing.Color.Transparent
        Me.labBPG2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG2.ForeColor = System.Drawing.Color.White
        Me.labBPG2.Location = New System.Drawing.Point(822, 323)
        Me.labBPG2.Name = "labBPG2"
        Me.labBPG2.Size = New System.Drawing.Size(106, 11)
        Me.labBPG2.TabIndex = 189
        Me.labBPG2.Text = "F. Lastname (TEM) - ##"
        Me.labBPG2.Visible = False
        '
        'labBPG1
        '
        Me.labBPG1.AutoSize = True
        Me.labBPG1.BackColor = System.Drawing.Color.Transparent
        Me.labBPG1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG1.ForeColor = System.Drawing.Color.White
        Me.labBPG1.Location = New System.Drawing.Point(822, 311)
        Me.labBPG1.Name = "labBPG1"
        Me.labBPG1.Size = New System.Drawing.Size(106, 11)
        Me.labBPG1.TabIndex = 188
        Me.labBPG1.Text = "F. Lastname (TEM) - ##"
        Me.labBPG1.Visible = False
        '
        'labSPG5
        '
        Me.labSPG5.AutoSize = True
        Me.labSPG5.BackColor = System.Drawing.Color.Transparent
        Me.labSPG5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG5.ForeColor = System.Drawing.Color.White
        Me.labSPG5.Location = New System.Drawing.Point(822, 447)
        Me.labSPG5.Name = "labSPG5"
        Me.labSPG5.Size = New System.Drawing.Size(106, 11)
        Me.labSPG5.TabIndex = 197
        Me.labSPG5.Text = "F. Lastname (TEM) - ##"
        Me.labSPG5.Visible = False
        '
        'labSPG4
        '
        Me.labSPG4.AutoSize = True
        Me.labSPG4.BackColor = System.Drawing.Color.Transparent
        Me.labSPG4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG4.ForeColor = System.Drawing.Color.White
        Me.labSPG4.Location = New System.Drawing.Point(822, 436)
        Me.labSPG4.Name = "labSPG4"
        Me.labSPG4.Size = New System.Drawing.Size(106, 11)
        Me.labSPG4.TabIndex = 196
        Me.labSPG4.Text = "F. Lastname (TEM) - ##"
        Me.labSPG4.Visible = False
        '
        'labSPG3
        '
        Me.labSPG3.AutoSize = True
        Me.labSPG3.BackColor = System.Drawing.Color.Transparent
        Me.labSPG3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG3.ForeColor = System.Drawing.Color.White
        Me.labSPG3.Location = New System.Drawing.Point(822, 424)
        Me.labSPG3.Name = "labSPG3"
        Me.labSPG3.Size = New System.Drawing.Size(106, 11)
        Me.labSPG3.TabIndex = 195
        Me.labSPG3.Text = "F. Lastname (TEM) - ##"
        Me.labSPG3.Visible = False
        '
        'labSPG2
        '
        Me.labSPG2.AutoSize = True
        Me.labSPG2.BackColor = System.Drawing.Color.Transparent
        Me.labSPG2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG2.ForeColor = System.Drawing.Color.White
        Me.labSPG2.Location = New System.Drawing.Point(822, 413)
        Me.labSPG2.Name = "labSPG2"
        Me.labSPG2.Size = New System.Drawing.Size(106, 11)
        Me.labSPG2.TabIndex = 194
        Me.labSPG2.Text = "F. Lastname (TEM) - ##"
        Me.labSPG2.Visible = False
        '
        'labSPG1
        '
        Me.labSPG1.AutoSize = True
        Me.labSPG1.BackColor = System.Drawing.Color.Transparent
        Me.labSPG1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG1.ForeColor = System.Drawing.Color.White
        Me.labSPG1.Location = New System.Drawing.Point(822, 401)
        Me.labSPG1.Name = "labSPG1"
        Me.labSPG1.Size = New System.Drawing.Size(106, 11)
        Me.labSPG1.TabIndex = 193
        Me.labSPG1.Text = "F. Lastname (TEM) - ##"
        Me.labSPG1.Visible = False
        '
        'butNext
        '
        Me.butNext.BackgroundImage = CType(resources.GetObject("butNext.BackgroundImage"), System.Drawing.Image)
        Me.butNext.FlatAppearance.BorderSize = 0
        Me.butNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butNext.Location = New System.Drawing.Point(379, 16)
        Me.butNext.Name = "butNext"
        Me.butNext.Size = New System.Drawing.Size(20, 20)
        Me.butNext.TabIndex = 199
        Me.butNext.UseVisualStyleBackColor = True
        '
        'butPrev
        '
        Me.butPrev.BackgroundImage = CType(resources.GetObject("butPrev.BackgroundImage"), System.Drawing.Image)
        Me.butPrev.FlatAppearance.BorderSize = 0
        Me.butPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPrev.Location = New System.Drawing.Point(239, 16)
        Me.butPrev.Name = "butPrev"
        Me.butPrev.Size = New System.Drawing.Size(20, 20)
        Me.butPrev.TabIndex = 198
        Me.butPrev.UseVisualStyleBackColor = True
        '
        'fraThree
        '
        Me.fraThree.BackColor = System.Drawing.Color.DarkGray
        Me.fraThree.BackgroundImage = CType(resources.GetObject("fraThree.BackgroundImage"), System.Drawing.Image)
        Me.fraThree.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraThree.Controls.Add(Me.butCloseThree)
        Me.fraThree.Controls.Add(Me.labShooterScore10)
        Me.fraThree.Controls.Add(Me.labShooterScore9)
        Me.fraThree.Controls.Add(Me.labShooterScore8)
        Me.fraThree.Controls.Add(Me.labShooterScore7)
        Me.fraThree.Controls.Add(Me.labShooterScore6)
        Me.fraThree.Controls.Add(Me.labShooterScore5)
        Me.fraThree.Controls.Add(Me.labShooterScore4)
        Me.fraThree.Controls.Add(Me.labShooterScore3)
        Me.fraThree.Controls.Add(Me.labShooterScore2)
        Me.fraThree.Controls.Add(Me.labShooterScore1)
        Me.fraThree.Controls.Add(Me.labShooterScore0)
        Me.fraThree.Controls.Add(Me.labThreeWinner)
        Me.fraThree.Controls.Add(Me.imgThreeWinnerTeam)
        Me.fraThree.Controls.Add(Me.imgThreeWinner)
        Me.fraThree.Controls.Add(Me.labShooter7)
        Me.fraThree.Controls.Add(Me.labShooter6)
        Me.fraThree.Controls.Add(Me.labShooter5)
        Me.fraThree.Controls.Add(Me.labShooter4)
        Me.fraThree.Controls.Add(Me.labShooter10)
        Me.fraThree.Controls.Add(Me.labShooter9)
        Me.fraThree.Controls.Add(Me.labShooter8)
        Me.fraThree.Controls.Add(Me.labShooter3)
        Me.fraThree.Controls.Add(Me.labShooter2)
        Me.fraThree.Controls.Add(Me.labShooter1)
        Me.fraThree.Controls.Add(Me.labShooter0)
        Me.fraThree.Controls.Add(Me.imgCourt)
        Me.fraThree.Location = New System.Drawing.Point(977, 113)
        Me.fraThree.Name = "fraThree"
        Me.fraThree.Size = New System.Drawing.Size(560, 400)
        Me.fraThree.TabIndex = 443
        Me.fraThree.Visible = False
        '
        'butCloseThree
        '
        Me.butCloseThree.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butCloseThree.BackgroundImage = CType(resources.GetObject("butCloseThree.BackgroundImage"), System.Drawing.Image)
        Me.butCloseThree.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCloseThree.FlatAppearance.BorderSize = 0
        Me.butCloseThree.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butCloseThree.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butCloseThree.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCloseThree.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCloseThree.ForeColor = System.Drawing.Color.White
        Me.butCloseThree.Location = New System.Drawing.Point(534, 7)
        Me.butCloseThree.Name = "butCloseThree"
        Me.butCloseThree.Size = New System.Drawing.Size(20, 20)
        Me.butCloseThree.TabIndex = 495
        Me.butCloseThree.UseVisualStyleBackColor = False
        '
        'labShooterScore10
        '
        Me.labShooterScore10.AutoSize = True
        Me.labShooterScore10.BackColor = System.Drawing.Color.Transparent
        Me.labShooterScore10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooterScore10.ForeColor = System.Drawing.Color.Yellow
        Me.labShooterScore10.Location = New System.Drawing.Point(383, 213)
        Me.labShooterScore10.Name = "labShooterScore10"
        Me.labShooterScore10.Size = New System.Drawing.Size(27, 19)
        Me.labShooterScore10.TabIndex = 479
        Me.labShooterScore10.Text = "88"
        Me.labShooterScore10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooterScore9
        '
        Me.labShooterScore9.AutoSize = True
        Me.labShooterScore9.BackColor = System.Drawing.Color.Transparent
        Me.labShooterScore9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooterScore9.ForeColor = System.Drawing.Color.Yellow
        Me.labShooterScore9.Location = New System.Drawing.Point(265, 212)
        Me.labShooterScore9.Name = "labShooterScore9"
        Me.labShooterScore9.Size = New System.Drawing.Size(27, 19)
        Me.labShooterScore9.TabIndex = 478
        Me.labShooterScore9.Text = "88"
        Me.labShooterScore9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooterScore8
        '
        Me.labShooterScore8.AutoSize = True
        Me.labShooterScore8.BackColor = System.Drawing.Color.Transparent
        Me.labShooterScore8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooterScore8.ForeColor = System.Drawing.Color.Yellow
        Me.labShooterScore8.Location = New System.Drawing.Point(152, 212)
        Me.labShooterScore8.Name = "labShooterScore8"
        Me.labShooterScore8.Size = New System.Drawing.Size(27, 19)
        Me.labShooterScore8.TabIndex = 477
        Me.labShooterScore8.Text = "88"
        Me.labShooterScore8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooterScore7
        '
        Me.labShooterScore7.AutoSize = True
        Me.labShooterScore7.BackColor = System.Drawing.Color.Transparent
        Me.labShooterScore7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooterScore7.ForeColor = System.Drawing.Color.Yellow
        Me.labShooterScore7.Location = New System.Drawing.Point(440, 365)
        Me.labShooterScore7.Name = "labShooterScore7"
        Me.labShooterScore7.Size = New System.Drawing.Size(27, 19)
        Me.labShooterScore7.TabIndex = 476
        Me.labShooterScore7.Text = "88"
        Me.labShooterScore7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooterScore6
        '
        Me.labShooterScore6.AutoSize = True
        Me.labShooterScore6.BackColor = System.Drawing.Color.Transparent
        Me.labShooterScore6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooterScore6.ForeColor = System.Drawing.Color.Yellow
        Me.labShooterScore6.Location = New System.Drawing.Point(321, 365)
        Me.labShooterScore6.Name = "labShooterScore6"
        Me.labShooterScore6.Size = New System.Drawing.Size(27, 19)
        Me.labShooterScore6.TabIndex = 475
        Me.labShooterScore6.Text = "88"
        Me.labShooterScore6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooterScore5
        '
        Me.labShooterScore5.AutoSize = True
        Me.labShooterScore5.BackColor = System.Drawing.Color.Transparent
        Me.labShooterScore5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooterScore5.ForeColor = System.Drawing.Color.Yellow
        Me.labShooterScore5.Location = New System.Drawing.Point(213, 365)
        Me.labShooterScore5.Name = "labShooterScore5"
        Me.labShooterScore5.Size = New System.Drawing.Size(27, 19)
        Me.labShooterScore5.TabIndex = 474
        Me.labShooterScore5.Text = "88"
        Me.labShooterScore5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooterScore4
        '
        Me.labShooterScore4.AutoSize = True
        Me.labShooterScore4.BackColor = System.Drawing.Color.Transparent
        Me.labShooterScore4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooterScore4.ForeColor = System.Drawing.Color.Yellow
        Me.labShooterScore4.Location = New System.Drawing.Point(104, 365)
        Me.labShooterScore4.Name = "labShooterScore4"
        Me.labShooterScore4.Size = New System.Drawing.Size(27, 19)
        Me.labShooterScore4.TabIndex = 473
        Me.labShooterScore4.Text = "88"
        Me.labShooterScore4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooterScore3
        '
        Me.labShooterScore3.AutoSize = True
        Me.labShooterScore3.BackColor = System.Drawing.Color.Transparent
        Me.labShooterScore3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooterScore3.ForeColor = System.Drawing.Color.Yellow
        Me.labShooterScore3.Location = New System.Drawing.Point(440, 288)
        Me.labShooterScore3.Name = "labShooterScore3"
        Me.labShooterScore3.Size = New System.Drawing.Size(27, 19)
        Me.labShooterScore3.TabIndex = 472
        Me.labShooterScore3.Text = "88"
        Me.labShooterScore3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooterScore2
        '
        Me.labShooterScore2.AutoSize = True
        Me.labShooterScore2.BackColor = System.Drawing.Color.Transparent
        Me.labShooterScore2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooterScore2.ForeColor = System.Drawing.Color.Yellow
        Me.labShooterScore2.Location = New System.Drawing.Point(321, 288)
        Me.labShooterScore2.Name = "labShooterScore2"
        Me.labShooterScore2.Size = New System.Drawing.Size(27, 19)
        Me.labShooterScore2.TabIndex = 471
        Me.labShooterScore2.Text = "88"
        Me.labShooterScore2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooterScore1
        '
        Me.labShooterScore1.AutoSize = True
        Me.labShooterScore1.BackColor = System.Drawing.Color.Transparent
        Me.labShooterScore1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooterScore1.ForeColor = System.Drawing.Color.Yellow
        Me.labShooterScore1.Location = New System.Drawing.Point(213, 288)
        Me.labShooterScore1.Name = "labShooterScore1"
        Me.labShooterScore1.Size = New System.Drawing.Size(27, 19)
        Me.labShooterScore1.TabIndex = 470
        Me.labShooterScore1.Text = "88"
        Me.labShooterScore1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooterScore0
        '
        Me.labShooterScore0.AutoSize = True
        Me.labShooterScore0.BackColor = System.Drawing.Color.Transparent
        Me.labShooterScore0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooterScore0.ForeColor = System.Drawing.Color.Yellow
        Me.labShooterScore0.Location = New System.Drawing.Point(104, 288)
        Me.labShooterScore0.Name = "labShooterScore0"
        Me.labShooterScore0.Size = New System.Drawing.Size(27, 19)
        Me.labShooterScore0.TabIndex = 461
        Me.labShooterScore0.Text = "88"
        Me.labShooterScore0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labThreeWinner
        '
        Me.labThreeWinner.AutoSize = True
        Me.labThreeWinner.BackColor = System.Drawing.Color.Transparent
        Me.labThreeWinner.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labThreeWinner.ForeColor = System.Drawing.Color.White
        Me.labThreeWinner.Location = New System.Drawing.Point(196, 71)
        Me.labThreeWinner.Name = "labThreeWinner"
        Me.labThreeWinner.Size = New System.Drawing.Size(90, 16)
        Me.labThreeWinner.TabIndex = 493
        Me.labThreeWinner.Text = "Player Name"
        Me.labThreeWinner.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgThreeWinnerTeam
        '
        Me.imgThreeWinnerTeam.BackColor = System.Drawing.Color.Transparent
        Me.imgThreeWinnerTeam.Location = New System.Drawing.Point(401, 103)
        Me.imgThreeWinnerTeam.Name = "imgThreeWinnerTeam"
        Me.imgThreeWinnerTeam.Size = New System.Drawing.Size(50, 50)
        Me.imgThreeWinnerTeam.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgThreeWinnerTeam.TabIndex = 492
        Me.imgThreeWinnerTeam.TabStop = False
        '
        'imgThreeWinner
        '
        Me.imgThreeWinner.BackColor = System.Drawing.Color.Transparent
        Me.imgThreeWinner.Location = New System.Drawing.Point(117, 63)
        Me.imgThreeWinner.Name = "imgThreeWinner"
        Me.imgThreeWinner.Size = New System.Drawing.Size(65, 90)
        Me.imgThreeWinner.TabIndex = 491
        Me.imgThreeWinner.TabStop = False
        '
        'labShooter7
        '
        Me.labShooter7.BackColor = System.Drawing.Color.Transparent
        Me.labShooter7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooter7.ForeColor = System.Drawing.Color.White
        Me.labShooter7.Location = New System.Drawing.Point(398, 325)
        Me.labShooter7.Name = "labShooter7"
        Me.labShooter7.Size = New System.Drawing.Size(110, 36)
        Me.labShooter7.TabIndex = 490
        Me.labShooter7.Text = "Player Name"
        Me.labShooter7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooter6
        '
        Me.labShooter6.BackColor = System.Drawing.Color.Transparent
        Me.labShooter6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooter6.ForeColor = System.Drawing.Color.White
        Me.labShooter6.Location = New System.Drawing.Point(279, 325)
        Me.labShooter6.Name = "labShooter6"
        Me.labShooter6.Size = New System.Drawing.Size(110, 36)
        Me.labShooter6.TabIndex = 489
        Me.labShooter6.Text = "Player Name"
        Me.labShooter6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooter5
        '
        Me.labShooter5.BackColor = System.Drawing.Color.Transparent
        Me.labShooter5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooter5.ForeColor = System.Drawing.Color.White
        Me.labShooter5.Location = New System.Drawing.Point(171, 325)
        Me.labShooter5.Name = "labShooter5"
        Me.labShooter5.Size = New System.Drawing.Size(110, 36)
        Me.labShooter5.TabIndex = 488
        Me.labShooter5.Text = "Player Name"
        Me.labShooter5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooter4
        '
        Me.labShooter4.BackColor = System.Drawing.Color.Transparent
        Me.labShooter4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooter4.ForeColor = System.Drawing.Color.White
        Me.labShooter4.Location = New System.Drawing.Point(63, 325)
        Me.labShooter4.Name = "labShooter4"
        Me.labShooter4.Size = New System.Drawing.Size(110, 36)
        Me.labShooter4.TabIndex = 487
        Me.labShooter4.Text = "Player Name"
        Me.labShooter4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooter10
        '
        Me.labShooter10.BackColor = System.Drawing.Color.Transparent
        Me.labShooter10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooter10.ForeColor = System.Drawing.Color.White
        Me.labShooter10.Location = New System.Drawing.Point(341, 171)
        Me.labShooter10.Name = "labShooter10"
        Me.labShooter10.Size = New System.Drawing.Size(110, 36)
        Me.labShooter10.TabIndex = 486
        Me.labShooter10.Text = "Player Name"
        Me.labShooter10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooter9
        '
        Me.labShooter9.BackColor = System.Drawing.Color.Transparent
        Me.labShooter9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooter9.ForeColor = System.Drawing.Color.White
        Me.labShooter9.Location = New System.Drawing.Point(223, 171)
        Me.labShooter9.Name = "labShooter9"
        Me.labShooter9.Size = New System.Drawing.Size(110, 36)
        Me.labShooter9.TabIndex = 485
        Me.labShooter9.Text = "Player Name"
        Me.labShooter9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooter8
        '
        Me.labShooter8.BackColor = System.Drawing.Color.Transparent
        Me.labShooter8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooter8.ForeColor = System.Drawing.Color.White
        Me.labShooter8.Location = New System.Drawing.Point(110, 171)
        Me.labShooter8.Name = "labShooter8"
        Me.labShooter8.Size = New System.Drawing.Size(110, 36)
        Me.labShooter8.TabIndex = 484
        Me.labShooter8.Text = "Player Name"
        Me.labShooter8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooter3
        '
        Me.labShooter3.BackColor = System.Drawing.Color.Transparent
        Me.labShooter3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooter3.ForeColor = System.Drawing.Color.White
        Me.labShooter3.Location = New System.Drawing.Point(398, 248)
        Me.labShooter3.Name = "labShooter3"
        Me.labShooter3.Size = New System.Drawing.Size(110, 36)
        Me.labShooter3.TabIndex = 483
        Me.labShooter3.Text = "Player Name"
        Me.labShooter3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooter2
        '
        Me.labShooter2.BackColor = System.Drawing.Color.Transparent
        Me.labShooter2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooter2.ForeColor = System.Drawing.Color.White
        Me.labShooter2.Location = New System.Drawing.Point(279, 248)
        Me.labShooter2.Name = "labShooter2"
        Me.labShooter2.Size = New System.Drawing.Size(110, 36)
        Me.labShooter2.TabIndex = 482
        Me.labShooter2.Text = "Player Name"
        Me.labShooter2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooter1
        '
        Me.labShooter1.BackColor = System.Drawing.Color.Transparent
        Me.labShooter1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooter1.ForeColor = System.Drawing.Color.White
        Me.labShooter1.Location = New System.Drawing.Point(171, 248)
        Me.labShooter1.Name = "labShooter1"
        Me.labShooter1.Size = New System.Drawing.Size(110, 36)
        Me.labShooter1.TabIndex = 481
        Me.labShooter1.Text = "Player Name"
        Me.labShooter1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShooter0
        '
        Me.labShooter0.BackColor = System.Drawing.Color.Transparent
        Me.labShooter0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShooter0.ForeColor = System.Drawing.Color.White
        Me.labShooter0.Location = New System.Drawing.Point(63, 248)
        Me.labShooter0.Name = "labShooter0"
        Me.labShooter0.Size = New System.Drawing.Size(110, 36)
        Me.labShooter0.TabIndex = 480
        Me.labShooter0.Text = "Player Name"
        Me.labShooter0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgCourt
        '
        Me.imgCourt.BackColor = System.Drawing.Color.Transparent
        Me.imgCourt.Location = New System.Drawing.Point(-2610, -2250)
        Me.imgCourt.Name = "imgCourt"
        Me.imgCourt.Size = New System.Drawing.Size(1018, 640)
        Me.imgCourt.TabIndex = 469
        Me.imgCourt.TabStop = False
        '
        'fraDunk
        '
        Me.fraDunk.BackColor = System.Drawing.Color.Silver
        Me.fraDunk.BackgroundImage = CType(resources.GetObject("fraDunk.BackgroundImage"), System.Drawing.Image)
        Me.fraDunk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraDunk.Controls.Add(Me.butCloseDunk)
        Me.fraDunk.Controls.Add(Me.labDunkScore5)
        Me.fraDunk.Controls.Add(Me.labDunkScore4)
        Me.fraDunk.Controls.Add(Me.labDunkScore3)
        Me.fraDunk.Controls.Add(Me.labDunkScore2)
        Me.fraDunk.Controls.Add(Me.labDunkScore1)
        Me.fraDunk.Controls.Add(Me.labDunkScore0)
        Me.fraDunk.Controls.Add(Me.labDunkWinner)
        Me.fraDunk.Controls.Add(Me.imgDunkWinnerTeam)
        Me.fraDunk.Controls.Add(Me.imgDunkWinner)
        Me.fraDunk.Controls.Add(Me.labDunkPlayer5)
        Me.fraDunk.Controls.Add(Me.labDunkPlayer4)
        Me.fraDunk.Controls.Add(Me.labDunkPlayer3)
        Me.fraDunk.Controls.Add(Me.labDunkPlayer2)
        Me.fraDunk.Controls.Add(Me.labDunkPlayer1)
        Me.fraDunk.Controls.Add(Me.labDunkPlayer0)
        Me.fraDunk.Controls.Add(Me.PictureBox3)
        Me.fraDunk.Location = New System.Drawing.Point(996, 86)
        Me.fraDunk.Name = "fraDunk"
        Me.fraDunk.Size = New System.Drawing.Size(560, 400)
        Me.fraDunk.TabIndex = 444
        Me.fraDunk.Visible = False
        '
        'butCloseDunk
        '
        Me.butCloseDunk.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butCloseDunk.BackgroundImage = CType(resources.GetObject("butCloseDunk.BackgroundImage"), System.Drawing.Image)
        Me.butCloseDunk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCloseDunk.FlatAppearance.BorderSize = 0
        Me.butCloseDunk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butCloseDunk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butCloseDunk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCloseDunk.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCloseDunk.ForeColor = System.Drawing.Color.White
        Me.butCloseDunk.Location = New System.Drawing.Point(533, 5)
        Me.butCloseDunk.Name = "butCloseDunk"
        Me.butCloseDunk.Size = New System.Drawing.Size(20, 20)
        Me.butCloseDunk.TabIndex = 494
        Me.butCloseDunk.UseVisualStyleBackColor = False
        '
        'labDunkScore5
        '
        Me.labDunkScore5.AutoSize = True
        Me.labDunkScore5.BackColor = System.Drawing.Color.Transparent
        Me.labDunkScore5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkScore5.ForeColor = System.Drawing.Color.Yellow
        Me.labDunkScore5.Location = New System.Drawing.Point(321, 239)
        Me.labDunkScore5.Name = "labDunkScore5"
        Me.labDunkScore5.Size = New System.Drawing.Size(27, 19)
        Me.labDunkScore5.TabIndex = 474
        Me.labDunkScore5.Text = "88"
        Me.labDunkScore5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDunkScore4
        '
        Me.labDunkScore4.AutoSize = True
        Me.labDunkScore4.BackColor = System.Drawing.Color.Transparent
        Me.labDunkScore4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkScore4.ForeColor = System.Drawing.Color.Yellow
        Me.labDunkScore4.Location = New System.Drawing.Point(213, 239)
        Me.labDunkScore4.Name = "labDunkScore4"
        Me.labDunkScore4.Size = New System.Drawing.Size(27, 19)
        Me.labDunkScore4.TabIndex = 473
        Me.labDunkScore4.Text = "88"
        Me.labDunkScore4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDunkScore3
        '
        Me.labDunkScore3.AutoSize = True
        Me.labDunkScore3.BackColor = System.Drawing.Color.Transparent
        Me.labDunkScore3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkScore3.ForeColor = System.Drawing.Color.Yellow
        Me.labDunkScore3.Location = New System.Drawing.Point(440, 329)
        Me.labDunkScore3.Name = "labDunkScore3"
        Me.labDunkScore3.Size = New System.Drawing.Size(27, 19)
        Me.labDunkScore3.TabIndex = 472
        Me.labDunkScore3.Text = "88"
        Me.labDunkScore3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDunkScore2
        '
        Me.labDunkScore2.AutoSize = True
        Me.labDunkScore2.BackColor = System.Drawing.Color.Transparent
        Me.labDunkScore2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkScore2.ForeColor = System.Drawing.Color.Yellow
        Me.labDunkScore2.Location = New System.Drawing.Point(321, 329)
        Me.labDunkScore2.Name = "labDunkScore2"
        Me.labDunkScore2.Size = New System.Drawing.Size(27, 19)
        Me.labDunkScore2.TabIndex = 471
        Me.labDunkScore2.Text = "88"
        Me.labDunkScore2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDunkScore1
        '
        Me.labDunkScore1.AutoSize = True
        Me.labDunkScore1.BackColor = System.Drawing.Color.Transparent
        Me.labDunkScore1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkScore1.ForeColor = System.Drawing.Color.Yellow
        Me.labDunkScore1.Location = New System.Drawing.Point(213, 329)
        Me.labDunkScore1.Name = "labDunkScore1"
        Me.labDunkScore1.Size = New System.Drawing.Size(27, 19)
        Me.labDunkScore1.TabIndex = 470
        Me.labDunkScore1.Text = "88"
        Me.labDunkScore1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDunkScore0
        '
        Me.labDunkScore0.AutoSize = True
        Me.labDunkScore0.BackColor = System.Drawing.Color.Transparent
        Me.labDunkScore0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkScore0.ForeColor = System.Drawing.Color.Yellow
        Me.labDunkScore0.Location = New System.Drawing.Point(105, 329)
        Me.labDunkScore0.Name = "labDunkScore0"
        Me.labDunkScore0.Size = New System.Drawing.Size(27, 19)
        Me.labDunkScore0.TabIndex = 461
        Me.labDunkScore0.Text = "88"
        Me.labDunkScore0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDunkWinner
        '
        Me.labDunkWinner.AutoSize = True
        Me.labDunkWinner.BackColor = System.Drawing.Color.Transparent
        Me.labDunkWinner.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkWinner.ForeColor = System.Drawing.Color.White
        Me.labDunkWinner.Location = New System.Drawing.Point(196, 80)
        Me.labDunkWinner.Name = "labDunkWinner"
        Me.labDunkWinner.Size = New System.Drawing.Size(90, 16)
        Me.labDunkWinner.TabIndex = 493
        Me.labDunkWinner.Text = "Player Name"
        Me.labDunkWinner.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgDunkWinnerTeam
        '
        Me.imgDunkWinnerTeam.BackColor = System.Drawing.Color.Transparent
        Me.imgDunkWinnerTeam.Location = New System.Drawing.Point(401, 118)
        Me.imgDunkWinnerTeam.Name = "imgDunkWinnerTeam"
        Me.imgDunkWinnerTeam.Size = New System.Drawing.Size(50, 50)
        Me.imgDunkWinnerTeam.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgDunkWinnerTeam.TabIndex = 492
        Me.imgDunkWinnerTeam.TabStop = False
        '
        'imgDunkWinner
        '
        Me.imgDunkWinner.BackColor = System.Drawing.Color.Transparent
        Me.imgDunkWinner.Location = New System.Drawing.Point(119, 76)
        Me.imgDunkWinner.Name = "imgDunkWinner"
        Me.imgDunkWinner.Size = New System.Drawing.Size(65, 90)
        Me.imgDunkWinner.TabIndex = 491
        Me.imgDunkWinner.TabStop = False
        '
        'labDunkPlayer5
        '
        Me.labDunkPlayer5.BackColor = System.Drawing.Color.Transparent
        Me.labDunkPlayer5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkPlayer5.ForeColor = System.Drawing.Color.White
        Me.labDunkPlayer5.Location = New System.Drawing.Point(279, 201)
        Me.labDunkPlayer5.Name = "labDunkPlayer5"
        Me.labDunkPlayer5.Size = New System.Drawing.Size(110, 36)
        Me.labDunkPlayer5.TabIndex = 488
        Me.labDunkPlayer5.Text = "Player Name"
        Me.labDunkPlayer5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDunkPlayer4
        '
        Me.labDunkPlayer4.BackColor = System.Drawing.Color.Transparent
        Me.labDunkPlayer4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkPlayer4.ForeColor = System.Drawing.Color.White
        Me.labDunkPlayer4.Location = New System.Drawing.Point(171, 201)
        Me.labDunkPlayer4.Name = "labDunkPlayer4"
        Me.labDunkPlayer4.Size = New System.Drawing.Size(110, 36)
        Me.labDunkPlayer4.TabIndex = 487
        Me.labDunkPlayer4.Text = "Player Name"
        Me.labDunkPlayer4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDunkPlayer3
        '
        Me.labDunkPlayer3.BackColor = System.Drawing.Color.Transparent
        Me.labDunkPlayer3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkPlayer3.ForeColor = System.Drawing.Color.White
        Me.labDunkPlayer3.Location = New System.Drawing.Point(398, 288)
        Me.labDunkPlayer3.Name = "labDunkPlayer3"
        Me.labDunkPlayer3.Size = New System.Drawing.Size(110, 36)
        Me.labDunkPlayer3.TabIndex = 483
        Me.labDunkPlayer3.Text = "Player Name"
        Me.labDunkPlayer3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDunkPlayer2
        '
        Me.labDunkPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.labDunkPlayer2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkPlayer2.ForeColor = System.Drawing.Color.White
        Me.labDunkPlayer2.Location = New System.Drawing.Point(279, 288)
        Me.labDunkPlayer2.Name = "labDunkPlayer2"
        Me.labDunkPlayer2.Size = New System.Drawing.Size(110, 36)
        Me.labDunkPlayer2.TabIndex = 482
        Me.labDunkPlayer2.Text = "Player Name"
        Me.labDunkPlayer2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDunkPlayer1
        '
        Me.labDunkPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.labDunkPlayer1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkPlayer1.ForeColor = System.Drawing.Color.White
        Me.labDunkPlayer1.Location = New System.Drawing.Point(171, 288)
        Me.labDunkPlayer1.Name = "labDunkPlayer1"
        Me.labDunkPlayer1.Size = New System.Drawing.Size(110, 36)
        Me.labDunkPlayer1.TabIndex = 481
        Me.labDunkPlayer1.Text = "Player Name"
        Me.labDunkPlayer1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDunkPlayer0
        '
        Me.labDunkPlayer0.BackColor = System.Drawing.Color.Transparent
        Me.labDunkPlayer0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDunkPlayer0.ForeColor = System.Drawing.Color.White
        Me.labDunkPlayer0.Location = New System.Drawing.Point(63, 288)
        Me.labDunkPlayer0.Name = "labDunkPlayer0"
        Me.labDunkPlayer0.Size = New System.Drawing.Size(110, 36)
        Me.labDunkPlayer0.TabIndex = 480
        Me.labDunkPlayer0.Text = "Player Name"
        Me.labDunkPlayer0.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(616, 75)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 34)
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(743, 75)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(128, 34)
        Me.PictureBox2.TabIndex = 446
        Me.PictureBox2.TabStop = False
        '
        'butShowPlayoffs
        '
        Me.butShowPlayoffs.BackgroundImage = CType(resources.GetObject("butShowPlayoffs.BackgroundImage"), System.Drawing.Image)
        Me.butShowPlayoffs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butShowPlayoffs.Location = New System.Drawing.Point(743, 75)
        Me.butShowPlayoffs.Name = "butShowPlayoffs"
        Me.butShowPlayoffs.Size = New System.Drawing.Size(128, 34)
        Me.butShowPlayoffs.TabIndex = 448
        Me.butShowPlayoffs.TabStop = False
        '
        'butShowGames
        '
        Me.butShowGames.BackgroundImage = CType(resources.GetObject("butShowGames.BackgroundImage"), System.Drawing.Image)
        Me.butShowGames.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butShowGames.Location = New System.Drawing.Point(616, 75)
        Me.butShowGames.Name = "butShowGames"
        Me.butShowGames.Size = New System.Drawing.Size(128, 34)
        Me.butShowGames.TabIndex = 447
        Me.butShowGames.TabStop = False
        Me.butShowGames.Visible = False
        '
        'fraPlayoffs
        '
        Me.fraPlayoffs.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fraPlayoffs.BackgroundImage = CType(resources.GetObject("fraPlayoffs.BackgroundImage"), System.Drawing.Image)
        Me.fraPlayoffs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraPlayoffs.Controls.Add(Me.labChamp)
        Me.fraPlayoffs.Controls.Add(Me.labWestR4)
        Me.fraPlayoffs.Controls.Add(Me.labWestR31)
        Me.fraPlayoffs.Controls.Add(Me.labWestR30)
        Me.fraPlayoffs.Controls.Add(Me.labWestR23)
        Me.fraPlayoffs.Controls.Add(Me.labWestR22)
        Me.fraPlayoffs.Controls.Add(Me.labWestR21)
        Me.fraPlayoffs.Controls.Add(Me.labWestR20)
        Me.fraPlayoffs.Controls.Add(Me.labWestR17)
        Me.fraPlayoffs.Controls.Add(Me.labWestR12)
        Me.fraPlayoffs.Controls.Add(Me.labWestR16)
        Me.fraPlayoffs.Controls.Add(Me.labWestR13)
        Me.fraPlayoffs.Controls.Add(Me.labWestR15)
        Me.fraPlayoffs.Controls.Add(Me.labWestR14)
        Me.fraPlayoffs.Controls.Add(Me.labWestR18)
        Me.fraPlayoffs.Controls.Add(Me.labWestR11)
        Me.fraPlayoffs.Controls.Add(Me.labEastR4)
        Me.fraPlayoffs.Controls.Add(Me.labEastR31)
        Me.fraPlayoffs.Controls.Add(Me.labEastR23)
        Me.fraPlayoffs.Controls.Add(Me.labEastR17)
        Me.fraPlayoffs.Controls.Add(Me.labEastR12)
        Me.fraPlayoffs.Controls.Add(Me.labEastR22)
        Me.fraPlayoffs.Controls.Add(Me.labEastR16)
        Me.fraPlayoffs.Controls.Add(Me.labEastR13)
        Me.fraPlayoffs.Controls.Add(Me.labEastR30)
        Me.fraPlayoffs.Controls.Add(Me.labEastR21)
        Me.fraPlayoffs.Controls.Add(Me.labEastR15)
        Me.fraPlayoffs.Controls.Add(Me.labEastR14)
        Me.fraPlayoffs.Controls.Add(Me.labEastR20)
        Me.fraPlayoffs.Controls.Add(Me.labEastR18)
        Me.fraPlayoffs.Controls.Add(Me.labEastR11)
        Me.fraPlayoffs.Controls.Add(Me.PictureBox6)
        Me.fraPlayoffs.Location = New System.Drawing.Point(0, 146)
        Me.fraPlayoffs.Name = "fraPlayoffs"
        Me.fraPlayoffs.Size = New System.Drawing.Size(1014, 337)
        Me.fraPlayoffs.TabIndex = 449
        Me.fraPlayoffs.Visible = False
        '
        'labChamp
        '
        Me.labChamp.BackColor = System.Drawing.Color.Transparent
        Me.labChamp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labChamp.ForeColor = System.Drawing.Color.White
        Me.labChamp.Location = New System.Drawing.Point(340, 298)
        Me.labChamp.Name = "labChamp"
        Me.labChamp.Size = New System.Drawing.Size(322, 16)
        Me.labChamp.TabIndex = 500
        Me.labChamp.Text = "Cityname Teamname"
        Me.labChamp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labWestR4
        '
        Me.labWestR4.BackColor = System.Drawing.Color.Transparent
        Me.labWestR4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR4.ForeColor = System.Drawing.Color.White
        Me.labWestR4.Location = New System.Drawing.Point(549, 157)
        Me.labWestR4.Name = "labWestR4"
        Me.labWestR4.Size = New System.Drawing.Size(121, 16)
        Me.labWestR4.TabIndex = 499
        Me.labWestR4.Text = "(#) Cityname"
        '
        'labWestR31
        '
        Me.labWestR31.BackColor = System.Drawing.Color.Transparent
        Me.labWestR31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR31.ForeColor = System.Drawing.Color.White
        Me.labWestR31.Location = New System.Drawing.Point(617, 228)
        Me.labWestR31.Name = "labWestR31"
        Me.labWestR31.Size = New System.Drawing.Size(121, 16)
        Me.labWestR31.TabIndex = 498
        Me.labWestR31.Text = "(#) Cityname"
        '
        'labWestR30
        '
        Me.labWestR30.BackColor = System.Drawing.Color.Transparent
        Me.labWestR30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR30.ForeColor = System.Drawing.Color.White
        Me.labWestR30.Location = New System.Drawing.Point(617, 86)
        Me.labWestR30.Name = "labWestR30"
        Me.labWestR30.Size = New System.Drawing.Size(121, 16)
        Me.labWestR30.TabIndex = 497
        Me.labWestR30.Text = "(#) Cityname"
        '
        'labWestR23
        '
        Me.labWestR23.BackColor = System.Drawing.Color.Transparent
        Me.labWestR23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR23.ForeColor = System.Drawing.Color.White
        Me.labWestR23.Location = New System.Drawing.Point(740, 263)
        Me.labWestR23.Name = "labWestR23"
        Me.labWestR23.Size = New System.Drawing.Size(121, 16)
        Me.labWestR23.TabIndex = 496
        Me.labWestR23.Text = "(#) Cityname"
        '
        'labWestR22
        '
        Me.labWestR22.BackColor = System.Drawing.Color.Transparent
        Me.labWestR22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR22.ForeColor = System.Drawing.Color.White
        Me.labWestR22.Location = New System.Drawing.Point(740, 193)
        Me.labWestR22.Name = "labWestR22"
        Me.labWestR22.Size = New System.Drawing.Size(121, 16)
        Me.labWestR22.TabIndex = 495
        Me.labWestR22.Text = "(#) Cityname"
        '
        'labWestR21
        '
        Me.labWestR21.BackColor = System.Drawing.Color.Transparent
        Me.labWestR21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR21.ForeColor = System.Drawing.Color.White
        Me.labWestR21.Location = New System.Drawing.Point(740, 119)
        Me.labWestR21.Name = "labWestR21"
        Me.labWestR21.Size = New System.Drawing.Size(121, 16)
        Me.labWestR21.TabIndex = 494
        Me.labWestR21.Text = "(#) Cityname"
        '
        'labWestR20
        '
        Me.labWestR20.BackColor = System.Drawing.Color.Transparent
        Me.labWestR20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR20.ForeColor = System.Drawing.Color.White
        Me.labWestR20.Location = New System.Drawing.Point(740, 49)
        Me.labWestR20.Name = "labWestR20"
        Me.labWestR20.Size = New System.Drawing.Size(121, 16)
        Me.labWestR20.TabIndex = 493
        Me.labWestR20.Text = "(#) Cityname"
        '
        'labWestR17
        '
        Me.labWestR17.BackColor = System.Drawing.Color.Transparent
        Me.labWestR17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR17.ForeColor = System.Drawing.Color.White
        Me.labWestR17.Location = New System.Drawing.Point(861, 280)
        Me.labWestR17.Name = "labWestR17"
        Me.labWestR17.Size = New System.Drawing.Size(121, 16)
        Me.labWestR17.TabIndex = 492
        Me.labWestR17.Text = "(#) Cityname"
        '
        'labWestR12
        '
        Me.labWestR12.BackColor = System.Drawing.Color.Transparent
        Me.labWestR12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR12.ForeColor = System.Drawing.Color.White
        Me.labWestR12.Location = New System.Drawing.Point(861, 246)
        Me.labWestR12.Name = "labWestR12"
        Me.labWestR12.Size = New System.Drawing.Size(121, 16)
        Me.labWestR12.TabIndex = 491
        Me.labWestR12.Text = "(#) Cityname"
        '
        'labWestR16
        '
        Me.labWestR16.BackColor = System.Drawing.Color.Transparent
        Me.labWestR16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR16.ForeColor = System.Drawing.Color.White
        Me.labWestR16.Location = New System.Drawing.Point(861, 211)
        Me.labWestR16.Name = "labWestR16"
        Me.labWestR16.Size = New System.Drawing.Size(121, 16)
        Me.labWestR16.TabIndex = 490
        Me.labWestR16.Text = "(#) Cityname"
        '
        'labWestR13
        '
        Me.labWestR13.BackColor = System.Drawing.Color.Transparent
        Me.labWestR13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR13.ForeColor = System.Drawing.Color.White
        Me.labWestR13.Location = New System.Drawing.Point(861, 176)
        Me.labWestR13.Name = "labWestR13"
        Me.labWestR13.Size = New System.Drawing.Size(121, 16)
        Me.labWestR13.TabIndex = 489
        Me.labWestR13.Text = "(#) Cityname"
        '
        'labWestR15
        '
        Me.labWestR15.BackColor = System.Drawing.Color.Transparent
        Me.labWestR15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR15.ForeColor = System.Drawing.Color.White
        Me.labWestR15.Location = New System.Drawing.Point(861, 138)
        Me.labWestR15.Name = "labWestR15"
        Me.labWestR15.Size = New System.Drawing.Size(121, 16)
        Me.labWestR15.TabIndex = 488
        Me.labWestR15.Text = "(#) Cityname"
        '
        'labWestR14
        '
        Me.labWestR14.BackColor = System.Drawing.Color.Transparent
        Me.labWestR14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR14.ForeColor = System.Drawing.Color.White
        Me.labWestR14.Location = New System.Drawing.Point(861, 104)
        Me.labWestR14.Name = "labWestR14"
        Me.labWestR14.Size = New System.Drawing.Size(121, 16)
        Me.labWestR14.TabIndex = 487
        Me.labWestR14.Text = "(#) Cityname"
        '
        'labWestR18
        '
        Me.labWestR18.BackColor = System.Drawing.Color.Transparent
        Me.labWestR18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR18.ForeColor = System.Drawing.Color.White
        Me.labWestR18.Location = New System.Drawing.Point(861, 66)
        Me.labWestR18.Name = "labWestR18"
        Me.labWestR18.Size = New System.Drawing.Size(121, 16)
        Me.labWestR18.TabIndex = 486
        Me.labWestR18.Text = "(#) Cityname"
        '
        'labWestR11
        '
        Me.labWestR11.BackColor = System.Drawing.Color.Transparent
        Me.labWestR11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWestR11.ForeColor = System.Drawing.Color.White
        Me.labWestR11.Location = New System.Drawing.Point(861, 32)
        Me.labWestR11.Name = "labWestR11"
        Me.labWestR11.Size = New System.Drawing.Size(121, 16)
        Me.labWestR11.TabIndex = 485
        Me.labWestR11.Text = "(#) Cityname"
        '
        'labEastR4
        '
        Me.labEastR4.BackColor = System.Drawing.Color.Transparent
        Me.labEastR4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR4.ForeColor = System.Drawing.Color.White
        Me.labEastR4.Location = New System.Drawing.Point(340, 156)
        Me.labEastR4.Name = "labEastR4"
        Me.labEastR4.Size = New System.Drawing.Size(121, 16)
        Me.labEastR4.TabIndex = 484
        Me.labEastR4.Text = "(#) Cityname"
        Me.labEastR4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labEastR31
        '
        Me.labEastR31.BackColor = System.Drawing.Color.Transparent
        Me.labEastR31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR31.ForeColor = System.Drawing.Color.White
        Me.labEastR31.Location = New System.Drawing.Point(272, 228)
        Me.labEastR31.Name = "labEastR31"
        Me.labEastR31.Size = New System.Drawing.Size(121, 16)
        Me.labEastR31.TabIndex = 483
        Me.labEastR31.Text = "(#) Cityname"
        '
        'labEastR23
        '
        Me.labEastR23.BackColor = System.Drawing.Color.Transparent
        Me.labEastR23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR23.ForeColor = System.Drawing.Color.White
        Me.labEastR23.Location = New System.Drawing.Point(152, 264)
        Me.labEastR23.Name = "labEastR23"
        Me.labEastR23.Size = New System.Drawing.Size(121, 16)
        Me.labEastR23.TabIndex = 482
        Me.labEastR23.Text = "(#) Cityname"
        '
        'labEastR17
        '
        Me.labEastR17.BackColor = System.Drawing.Color.Transparent
        Me.labEastR17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR17.ForeColor = System.Drawing.Color.White
        Me.labEastR17.Location = New System.Drawing.Point(32, 280)
        Me.labEastR17.Name = "labEastR17"
        Me.labEastR17.Size = New System.Drawing.Size(121, 16)
        Me.labEastR17.TabIndex = 481
        Me.labEastR17.Text = "(#) Cityname"
        '
        'labEastR12
        '
        Me.labEastR12.BackColor = System.Drawing.Color.Transparent
        Me.labEastR12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR12.ForeColor = System.Drawing.Color.White
        Me.labEastR12.Location = New System.Drawing.Point(32, 246)
        Me.labEastR12.Name = "labEastR12"
        Me.labEastR12.Size = New System.Drawing.Size(121, 16)
        Me.labEastR12.TabIndex = 480
        Me.labEastR12.Text = "(#) Cityname"
        '
        'labEastR22
        '
        Me.labEastR22.BackColor = System.Drawing.Color.Transparent
        Me.labEastR22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR22.ForeColor = System.Drawing.Color.White
        Me.labEastR22.Location = New System.Drawing.Point(152, 193)
        Me.labEastR22.Name = "labEastR22"
        Me.labEastR22.Size = New System.Drawing.Size(121, 16)
        Me.labEastR22.TabIndex = 479
        Me.labEastR22.Text = "(#) Cityname"
        '
        'labEastR16
        '
        Me.labEastR16.BackColor = System.Drawing.Color.Transparent
        Me.labEastR16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR16.ForeColor = System.Drawing.Color.White
        Me.labEastR16.Location = New System.Drawing.Point(32, 210)
        Me.labEastR16.Name = "labEastR16"
        Me.labEastR16.Size = New System.Drawing.Size(121, 16)
        Me.labEastR16.TabIndex = 478
        Me.labEastR16.Text = "(#) Cityname"
        '
        'labEastR13
        '
        Me.labEastR13.BackColor = System.Drawing.Color.Transparent
        Me.labEastR13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR13.ForeColor = System.Drawing.Color.White
        Me.labEastR13.Location = New System.Drawing.Point(32, 174)
        Me.labEastR13.Name = "labEastR13"
        Me.labEastR13.Size = New System.Drawing.Size(121, 16)
        Me.labEastR13.TabIndex = 477
        Me.labEastR13.Text = "(#) Cityname"
        '
        'labEastR30
        '
        Me.labEastR30.BackColor = System.Drawing.Color.Transparent
        Me.labEastR30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR30.ForeColor = System.Drawing.Color.White
        Me.labEastR30.Location = New System.Drawing.Point(272, 84)
        Me.labEastR30.Name = "labEastR30"
        Me.labEastR30.Size = New System.Drawing.Size(121, 16)
        Me.labEastR30.TabIndex = 476
        Me.labEastR30.Text = "(#) Cityname"
        '
        'labEastR21
        '
        Me.labEastR21.BackColor = System.Drawing.Color.Transparent
        Me.labEastR21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR21.ForeColor = System.Drawing.Color.White
        Me.labEastR21.Location = New System.Drawing.Point(152, 118)
        Me.labEastR21.Name = "labEastR21"
        Me.labEastR21.Size = New System.Drawing.Size(121, 16)
        Me.labEastR21.TabIndex = 475
        Me.labEastR21.Text = "(#) Cityname"
        '
        'labEastR15
        '
        Me.labEastR15.BackColor = System.Drawing.Color.Transparent
        Me.labEastR15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR15.ForeColor = System.Drawing.Color.White
        Me.labEastR15.Location = New System.Drawing.Point(32, 136)
        Me.labEastR15.Name = "labEastR15"
        Me.labEastR15.Size = New System.Drawing.Size(121, 16)
        Me.labEastR15.TabIndex = 474
        Me.labEastR15.Text = "(#) Cityname"
        '
        'labEastR14
        '
        Me.labEastR14.BackColor = System.Drawing.Color.Transparent
        Me.labEastR14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR14.ForeColor = System.Drawing.Color.White
        Me.labEastR14.Location = New System.Drawing.Point(32, 101)
        Me.labEastR14.Name = "labEastR14"
        Me.labEastR14.Size = New System.Drawing.Size(121, 16)
        Me.labEastR14.TabIndex = 473
        Me.labEastR14.Text = "(#) Cityname"
        '
        'labEastR20
        '
        Me.labEastR20.BackColor = System.Drawing.Color.Transparent
        Me.labEastR20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR20.ForeColor = System.Drawing.Color.White
        Me.labEastR20.Location = New System.Drawing.Point(152, 49)
        Me.labEastR20.Name = "labEastR20"
        Me.labEastR20.Size = New System.Drawing.Size(121, 16)
        Me.labEastR20.TabIndex = 472
        Me.labEastR20.Text = "(#) Cityname"
        '
        'labEastR18
        '
        Me.labEastR18.BackColor = System.Drawing.Color.Transparent
        Me.labEastR18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR18.ForeColor = System.Drawing.Color.White
        Me.labEastR18.Location = New System.Drawing.Point(32, 66)
        Me.labEastR18.Name = "labEastR18"
        Me.labEastR18.Size = New System.Drawing.Size(121, 16)
        Me.labEastR18.TabIndex = 471
        Me.labEastR18.Text = "(#) Cityname"
        '
        'labEastR11
        '
        Me.labEastR11.BackColor = System.Drawing.Color.Transparent
        Me.labEastR11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEastR11.ForeColor = System.Drawing.Color.White
        Me.labEastR11.Location = New System.Drawing.Point(32, 32)
        Me.labEastR11.Name = "labEastR11"
        Me.labEastR11.Size = New System.Drawing.Size(121, 16)
        Me.labEastR11.TabIndex = 470
        Me.labEastR11.Text = "(#) Cityname"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Location = New System.Drawing.Point(-2610, -2250)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(1018, 640)
        Me.PictureBox6.TabIndex = 469
        Me.PictureBox6.TabStop = False
        '
        'frmDaySchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraThree)
        Me.Controls.Add(Me.fraDunk)
        Me.Controls.Add(Me.fraPlayoffs)
        Me.Controls.Add(Me.butShowPlayoffs)
        Me.Controls.Add(Me.butShowGames)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.butNext)
        Me.Controls.Add(Me.butPrev)
        Me.Controls.Add(Me.labSPG5)
        Me.Controls.Add(Me.labSPG4)
        Me.Controls.Add(Me.labSPG3)
        Me.Controls.Add(Me.labSPG2)
        Me.Controls.Add(Me.labSPG1)
        Me.Controls.Add(Me.labBPG5)
        Me.Controls.Add(Me.labBPG4)
        Me.Controls.Add(Me.labBPG3)
        Me.Controls.Add(Me.labBPG2)
        Me.Controls.Add(Me.labBPG1)
        Me.Controls.Add(Me.labAPG5)
        Me.Controls.Add(Me.labAPG4)
        Me.Controls.Add(Me.labAPG3)
        Me.Controls.Add(Me.labAPG2)
        Me.Controls.Add(Me.labAPG1)
        Me.Controls.Add(Me.labRPG5)
        Me.Controls.Add(Me.labRPG4)
        Me.Controls.Add(Me.labRPG3)
        Me.Controls.Add(Me.labRPG2)
        Me.Controls.Add(Me.labRPG1)
        Me.Controls.Add(Me.labPPG10)
        Me.Controls.Add(Me.labPPG9)
        Me.Controls.Add(Me.labPPG8)
        Me.Controls.Add(Me.labPPG7)
        Me.Controls.Add(Me.labPPG6)
        Me.Controls.Add(Me.labPPG5)
        Me.Controls.Add(Me.labPPG4)
        Me.Controls.Add(Me.labPPG3)
        Me.Controls.Add(Me.labPPG2)
        Me.Controls.Add(Me.labPPG1)
        Me.Controls.Add(Me.fraSimming)
        Me.Controls.Add(Me.labNewInjury)
        Me.Controls.Add(Me.chkEmailStop)
        Me.Controls.Add(Me.chkInjuryStop)
        Me.Controls.Add(Me.butPlaySimButton)
        Me.Controls.Add(Me.cmbDaysToSim)
        Me.Controls.Add(Me.chkPlay16)
        Me.Controls.Add(Me.imgBoxScore16)
        Me.Controls.Add(Me.labGame16)
        Me.Controls.Add(Me.chkPlay15)
        Me.Controls.Add(Me.imgBoxScore15)
        Me.Controls.Add(Me.labGame15)
        Me.Controls.Add(Me.chkPlay14)
        Me.Controls.Add(Me.imgBoxScore14)
        Me.Controls.Add(Me.labGame14)
        Me.Controls.Add(Me.chkPlay13)
        Me.Controls.Add(Me.imgBoxScore13)
        Me.Controls.Add(Me.labGame13)
        Me.Controls.Add(Me.chkPlay12)
        Me.Controls.Add(Me.imgBoxScore12)
        Me.Controls.Add(Me.labGame12)
        Me.Controls.Add(Me.chkPlay11)
        Me.Controls.Add(Me.imgBoxScore11)
        Me.Controls.Add(Me.labGame11)
        Me.Controls.Add(Me.chkPlay10)
        Me.Controls.Add(Me.imgBoxScore10)
        Me.Controls.Add(Me.labGame10)
        Me.Controls.Add(Me.chkPlay9)
        Me.Controls.Add(Me.imgBoxScore9)
        Me.Controls.Add(Me.labGame9)
        Me.Controls.Add(Me.chkPlay8)
        Me.Controls.Add(Me.imgBoxScore8)
        Me.Controls.Add(Me.labGame8)
        Me.Controls.Add(Me.chkPlay7)
        Me.Controls.Add(Me.imgBoxScore7)
        Me.Controls.Add(Me.labGame7)
        Me.Controls.Add(Me.chkPlay6)
        Me.Controls.Add(Me.imgBoxScore6)
        Me.Controls.Add(Me.labGame6)
        Me.Controls.Add(Me.chkPlay5)
        Me.Controls.Add(Me.imgBoxScore5)
        Me.Controls.Add(Me.labGame5)
        Me.Controls.Add(Me.chkPlay4)
        Me.Controls.Add(Me.imgBoxScore4)
        Me.Controls.Add(Me.labGame4)
        Me.Controls.Add(Me.chkPlay3)
        Me.Controls.Add(Me.imgBoxScore3)
        Me.Controls.Add(Me.labGame3)
        Me.Controls.Add(Me.chkPlay2)
        Me.Controls.Add(Me.imgBoxScore2)
        Me.Controls.Add(Me.labGame2)
        Me.Controls.Add(Me.chkPlay1)
        Me.Controls.Add(Me.imgBoxScore1)
        Me.Controls.Add(Me.labGame1)
        Me.Controls.Add(Me.imgLeagueLogo)
        Me.Controls.Add(Me.cmbLeague)
        Me.Controls.Add(Me.cmbPickDay)
        Me.Controls.Add(Me.labDay)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDaySchedule"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgLeagueLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSimming.ResumeLayout(False)
        Me.fraSimming.PerformLayout()
        CType(Me.imgProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomeLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoxScore9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraThree.ResumeLayout(False)
        Me.fraThree.PerformLayout()
        CType(Me.imgThreeWinnerTeam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgThreeWinner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCourt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraDunk.ResumeLayout(False)
        Me.fraDunk.PerformLayout()
        CType(Me.imgDunkWinnerTeam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgDunkWinner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butShowPlayoffs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butShowGames, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraPlayoffs.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
