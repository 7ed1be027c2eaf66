Partial Class frmSeasonPreview
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeasonPreview))
        Me.fraTeam = New System.Windows.Forms.Panel
        Me.labBench6 = New System.Windows.Forms.Label
        Me.labBench5 = New System.Windows.Forms.Label
        Me.labBench4 = New System.Windows.Forms.Label
        Me.labBench3 = New System.Windows.Forms.Label
        Me.labBench2 = New System.Windows.Forms.Label
        Me.labBench1 = New System.Windows.Forms.Label
        Me.labBench0 = New System.Windows.Forms.Label
        Me.labBar = New System.Windows.Forms.Label
        Me.butNextTeam = New System.Windows.Forms.Button
        Me.butPrevTeam = New System.Windows.Forms.Button
        Me.labCoach = New System.Windows.Forms.Label
        Me.labPtsAgainst = New System.Windows.Forms.Label
        Me.labPtsFor = New System.Windows.Forms.Label
        Me.labRecord = New System.Windows.Forms.Label
        Me.labConfRank = New System.Windows.Forms.Label
        Me.labDivRank = New System.Windows.Forms.Label
        Me.labTeam = New System.Windows.Forms.Label
        Me.imgTeamLogo = New System.Windows.Forms.PictureBox
        Me.butMain = New System.Windows.Forms.Button
        Me.butSwitch = New System.Windows.Forms.Button
        Me.picHolder = New System.Windows.Forms.Panel
        Me.labPlayer5 = New System.Windows.Forms.Label
        Me.labPlayer4 = New System.Windows.Forms.Label
        Me.labPlayer2 = New System.Windows.Forms.Label
        Me.labPlayer1 = New System.Windows.Forms.Label
        Me.labPlayer3 = New System.Windows.Forms.Label
        Me.labFT5 = New System.Windows.Forms.Label
        Me.labFG5 = New System.Windows.Forms.Label
        Me.labSPG5 = New System.Windows.Forms.Label
        Me.labBPG5 = New System.Windows.Forms.Label
        Me.labAPG5 = New System.Windows.Forms.Label
        Me.labRPG5 = New System.Windows.Forms.Label
        Me.labPPG5 = New System.Windows.Forms.Label
        Me.labPos5 = New System.Windows.Forms.Label
        Me.labFT4 = New System.Windows.Forms.Label
        Me.labFG4 = New System.Windows.Forms.Label
        Me.labSPG4 = New System.Windows.Forms.Label
        Me.labBPG4 = New System.Windows.Forms.Label
        Me.labAPG4 = New System.Windows.Forms.Label
        Me.labRPG4 = New System.Windows.Forms.Label
        Me.labPPG4 = New System.Windows.Forms.Label
        Me.labPos4 = New System.Windows.Forms.Label
        Me.labFT3 = New System.Windows.Forms.Label
        Me.labFG3 = New System.Windows.Forms.Label
        Me.labSPG3 = New System.Windows.Forms.Label
        Me.labBPG3 = New System.Windows.Forms.Label
        Me.labAPG3 = New System.Windows.Forms.Label
        Me.labRPG3 = New System.Windows.Forms.Label
        Me.labPPG3 = New System.Windows.Forms.Label
        Me.labPos3 = New System.Windows.Forms.Label
        Me.labFT2 = New System.Windows.Forms.Label
        Me.labFG2 = New System.Windows.Forms.Label
        Me.labSPG2 = New System.Windows.Forms.Label
        Me.labBPG2 = New System.Windows.Forms.Label
        Me.labAPG2 = New System.Windows.Forms.Label
        Me.labRPG2 = New System.Windows.Forms.Label
        Me.labPPG2 = New System.Windows.Forms.Label
        Me.labPos2 = New System.Windows.Forms.Label
        Me.labFT1 = New System.Windows.Forms.Label
        Me.labFG1 = New System.Windows.Forms.Label
        Me.labSPG1 = New System.Windows.Forms.Label
        Me.labBPG1 = New System.Windows.Forms.Label
        Me.labAPG1 = New System.Windows.Forms.Label
        Me.labRPG1 = New System.Windows.Forms.Label
        Me.labPPG1 = New System.Windows.Forms.Label
        Me.labPos1 = New System.Windows.Forms.Label
        Me.imgCourt = New System.Windows.Forms.PictureBox
        Me.imgConf1 = New System.Windows.Forms.PictureBox
        Me.imgConf2 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team0 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team1 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team2 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team3 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team7 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team6 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team5 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team4 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team11 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team10 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team9 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team8 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team15 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team14 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team13 = New System.Windows.Forms.PictureBox
        Me.imgConf1Team12 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team15 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team14 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team13 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team12 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team11 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team10 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team9 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team8 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team7 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team6 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team5 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team4 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team3 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team2 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team1 = New System.Windows.Forms.PictureBox
        Me.imgConf2Team0 = New System.Windows.Forms.PictureBox
        Me.butClose = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.fraTeam.SuspendLayout()
        CType(Me.imgTeamLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.picHolder.SuspendLayout()
        CType(Me.imgCourt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf1Team12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConf2Team0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraTeam
        '
        Me.fraTeam.BackColor = System.Drawing.Color.Gray
        Me.fraTeam.BackgroundImage = CType(resources.GetObject("fraTeam.BackgroundImage"), System.Drawing.Image)
        Me.fraTeam.Controls.Add(Me.labBench6)
        Me.fraTeam.Controls.Add(Me.labBench5)
        Me.fraTeam.Controls.Add(Me.labBench4)
        Me.fraTeam.Controls.Add(Me.labBench3)
        Me.fraTeam.Controls.Add(Me.labBench2)
        Me.fraTeam.Controls.Add(Me.labBench1)
        Me.fraTeam.Controls.Add(Me.labBench0)
        Me.fraTeam.Controls.Add(Me.labBar)
        Me.fraTeam.Controls.Add(Me.butNextTeam)
        Me.fraTeam.Controls.Add(Me.butPrevTeam)
        Me.fraTeam.Controls.Add(Me.labCoach)
        Me.fraTeam.Controls.Add(Me.labPtsAgainst)
        Me.fraTeam.Controls.Add(Me.labPtsFor)
        Me.fraTeam.Controls.Add(Me.labRecord)
        Me.fraTeam.Controls.Add(Me.labConfRank)
        Me.fraTeam.Controls.Add(Me.labDivRank)
        Me.fraTeam.Controls.Add(Me.labTeam)
        Me.fraTeam.Controls.Add(Me.imgTeamLogo)
        Me.fraTeam.Controls.Add(Me.butMain)
        Me.fraTeam.Controls.Add(Me.butSwitch)
        Me.fraTeam.Controls.Add(Me.picHolder)
        Me.fraTeam.Location = New System.Drawing.Point(0, 0)
        Me.fraTeam.Name = "fraTeam"
        Me.fraTeam.Size = New System.Drawing.Size(972, 735)
        Me.fraTeam.TabIndex = 372
        Me.fraTeam.Visible = False
        '
        'labBench6
        '
        Me.labBench6.BackColor = System.Drawing.Color.Transparent
        Me.labBench6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBench6.ForeColor = System.Drawing.Color.Black
        Me.labBench6.Location = New System.Drawing.Point(266, 584)
        Me.labBench6.Name = "labBench6"
        Me.labBench6.Size = New System.Drawing.Size(675, 16)
        Me.labBench6.TabIndex = 441
        Me.labBench6.Text = "POS firstname lastname stats"
        '
        'labBench5
        '
        Me.labBench5.BackColor = System.Drawing.Color.Transparent
        Me.labBench5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBench5.ForeColor = System.Drawing.Color.Black
        Me.labBench5.Location = New System.Drawing.Point(266, 561)
        Me.labBench5.Name = "labBench5"
        Me.labBench5.Size = New System.Drawing.Size(675, 16)
        Me.labBench5.TabIndex = 440
        Me.labBench5.Text = "POS firstname lastname stats"
        '
        'labBench4
        '
        Me.labBench4.BackColor = System.Drawing.Color.Transparent
        Me.labBench4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBench4.ForeColor = System.Drawing.Color.Black
        Me.labBench4.Location = New System.Drawing.Point(266, 539)
        Me.labBench4.Name = "labBench4"
        Me.labBench4.Size = New System.Drawing.Size(675, 16)
        Me.labBench4.TabIndex = 439
        Me.labBench4.Text = "POS firstname lastname stats"
        '
        'labBench3
        '
        Me.labBench3.BackColor = System.Drawing.Color.Transparent
        Me.labBench3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBench3.ForeColor = System.Drawing.Color.Black
        Me.labBench3.Location = New System.Drawing.Point(266, 517)
        Me.labBench3.Name = "labBench3"
        Me.labBench3.Size = New System.Drawing.Size(675, 16)
        Me.labBench3.TabIndex = 438
        Me.labBench3.Text = "POS firstname lastname stats"
        '
        'labBench2
        '
        Me.labBench2.BackColor = System.Drawing.Color.Transparent
        Me.labBench2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBench2.ForeColor = System.Drawing.Color.Black
        Me.labBench2.Location = New System.Drawing.Point(266, 496)
        Me.labBench2.Name = "labBench2"
        Me.labBench2.Size = New System.Drawing.Size(675, 16)
        Me.labBench2.TabIndex = 437
        Me.labBench2.Text = "POS firstname lastname stats"
        '
        'labBench1
        '
        Me.labBench1.BackColor = System.Drawing.Color.Transparent
        Me.labBench1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBench1.ForeColor = System.Drawing.Color.Black
        Me.labBench1.Location = New System.Drawing.Point(266, 474)
        Me.labBench1.Name = "labBench1"
        Me.labBench1.Size = New System.Drawing.Size(675, 16)
        Me.labBench1.TabIndex = 436
        Me.labBench1.Text = "POS firstname lastname stats"
        '
        'labBench0
        '
        Me.labBench0.BackColor = System.Drawing.Color.Transparent
        Me.labBench0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBench0.ForeColor = System.Drawing.Color.Black
        Me.labBench0.Location = New System.Drawing.Point(266, 452)
        Me.labBench0.Name = "labBench0"
        Me.labBench0.Size = New System.Drawing.Size(675, 16)
        Me.labBench0.TabIndex = 435
        Me.labBench0.Text = "POS firstname lastname stats"
        '
        'labBar
        '
        Me.labBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labBar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBar.ForeColor = System.Drawing.Color.Black
        Me.labBar.Location = New System.Drawing.Point(265, 430)
        Me.labBar.Name = "labBar"
        Me.labBar.Size = New System.Drawing.Size(675, 20)
        Me.labBar.TabIndex = 434
        Me.labBar.Text = "Bench (2008-2009 Stats)"
        '
        'butNextTeam
        '
        Me.butNextTeam.FlatAppearance.BorderSize = 0
        Me.butNextTeam.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNextTeam.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butNextTeam.Location = New System.Drawing.Point(773, 683)
        Me.butNextTeam.Name = "butNextTeam"
        Me.butNextTeam.Size = New System.Drawing.Size(35, 17)
        Me.butNextTeam.TabIndex = 388
        Me.butNextTeam.Text = ">"
        Me.butNextTeam.UseVisualStyleBackColor = True
        '
        'butPrevTeam
        '
        Me.butPrevTeam.Enabled = False
        Me.butPrevTeam.FlatAppearance.BorderSize = 0
        Me.butPrevTeam.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butPrevTeam.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butPrevTeam.Location = New System.Drawing.Point(727, 683)
        Me.butPrevTeam.Name = "butPrevTeam"
        Me.butPrevTeam.Size = New System.Drawing.Size(35, 17)
        Me.butPrevTeam.TabIndex = 387
        Me.butPrevTeam.Text = "<"
        Me.butPrevTeam.UseVisualStyleBackColor = True
        '
        'labCoach
        '
        Me.labCoach.AutoSize = True
        Me.labCoach.BackColor = System.Drawing.Color.Transparent
        Me.labCoach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoach.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoach.Location = New System.Drawing.Point(97, 494)
        Me.labCoach.Name = "labCoach"
        Me.labCoach.Size = New System.Drawing.Size(89, 16)
        Me.labCoach.TabIndex = 381
        Me.labCoach.Text = "Coach Name"
        Me.labCoach.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPtsAgainst
        '
        Me.labPtsAgainst.AutoSize = True
        Me.labPtsAgainst.BackColor = System.Drawing.Color.Transparent
        Me.labPtsAgainst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPtsAgainst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPtsAgainst.Location = New System.Drawing.Point(153, 454)
        Me.labPtsAgainst.Name = "labPtsAgainst"
        Me.labPtsAgainst.Size = New System.Drawing.Size(22, 16)
        Me.labPtsAgainst.TabIndex = 380
        Me.labPtsAgainst.Text = "12"
        Me.labPtsAgainst.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPtsFor
        '
        Me.labPtsFor.AutoSize = True
        Me.labPtsFor.BackColor = System.Drawing.Color.Transparent
        Me.labPtsFor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPtsFor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPtsFor.Location = New System.Drawing.Point(152, 412)
        Me.labPtsFor.Name = "labPtsFor"
        Me.labPtsFor.Size = New System.Drawing.Size(22, 16)
        Me.labPtsFor.TabIndex = 379
        Me.labPtsFor.Text = "12"
        Me.labPtsFor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labRecord
        '
        Me.labRecord.AutoSize = True
        Me.labRecord.BackColor = System.Drawing.Color.Transparent
        Me.labRecord.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRecord.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRecord.Location = New System.Drawing.Point(102, 369)
        Me.labRecord.Name = "labRecord"
        Me.labRecord.Size = New System.Drawing.Size(22, 16)
        Me.labRecord.TabIndex = 378
        Me.labRecord.Text = "12"
        Me.labRecord.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labConfRank
        '
        Me.labConfRank.AutoSize = True
        Me.labConfRank.BackColor = System.Drawing.Color.Transparent
        Me.labConfRank.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labConfRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labConfRank.Location = New System.Drawing.Point(167, 328)
        Me.labConfRank.Name = "labConfRank"
        Me.labConfRank.Size = New System.Drawing.Size(22, 16)
        Me.labConfRank.TabIndex = 377
        Me.labConfRank.Text = "12"
        Me.labConfRank.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDivRank
        '
        Me.labDivRank.AutoSize = True
        Me.labDivRank.BackColor = System.Drawing.Color.Transparent
        Me.labDivRank.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDivRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labDivRank.Location = New System.Drawing.Point(148, 286)
        Me.labDivRank.Name = "labDivRank"
        Me.labDivRank.Size = New System.Drawing.Size(22, 16)
        Me.labDivRank.TabIndex = 376
        Me.labDivRank.Text = "12"
        Me.labDivRank.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labTeam
        '
        Me.labTeam.BackColor = System.Drawing.Color.Transparent
        Me.labTeam.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam.Location = New System.Drawing.Point(30, 238)
        Me.labTeam.Name = "labTeam"
        Me.labTeam.Size = New System.Drawing.Size(205, 26)
        Me.labTeam.TabIndex = 375
        Me.labTeam.Text = "TeamName"
        Me.labTeam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgTeamLogo
        '
        Me.imgTeamLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgTeamLogo.Location = New System.Drawing.Point(78, 93)
        Me.imgTeamLogo.Name = "imgTeamLogo"
        Me.imgTeamLogo.Size = New System.Drawing.Size(125, 125)
        Me.imgTeamLogo.TabIndex = 374
        Me.imgTeamLogo.TabStop = False
        '
        'butMain
        '
        Me.butMain.FlatAppearance.BorderSize = 0
        Me.butMain.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butMain.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butMain.Location = New System.Drawing.Point(835, 45)
        Me.butMain.Name = "butMain"
        Me.butMain.Size = New System.Drawing.Size(105, 21)
        Me.butMain.TabIndex = 344
        Me.butMain.Text = "Main Page"
        Me.butMain.UseVisualStyleBackColor = True
        '
        'butSwitch
        '
        Me.butSwitch.FlatAppearance.BorderSize = 0
        Me.butSwitch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSwitch.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSwitch.Location = New System.Drawing.Point(710, 45)
        Me.butSwitch.Name = "butSwitch"
        Me.butSwitch.Size = New System.Drawing.Size(105, 21)
        Me.butSwitch.TabIndex = 343
        Me.butSwitch.Text = "Switch Conference"
        Me.butSwitch.UseVisualStyleBackColor = True
        '
        'picHolder
        '
        Me.picHolder.BackColor = System.Drawing.Color.DarkGray
        Me.picHolder.Controls.Add(Me.labPlayer5)
        Me.picHolder.Controls.Add(Me.labFT5)
        Me.picHolder.Controls.Add(Me.labFG5)
        Me.picHolder.Controls.Add(Me.labSPG5)
        Me.picHolder.Controls.Add(Me.labBPG5)
        Me.picHolder.Controls.Add(Me.labAPG5)
        Me.picHolder.Controls.Add(Me.labRPG5)
        Me.picHolder.Controls.Add(Me.labPPG5)
        Me.picHolder.Controls.Add(Me.labPos5)
        Me.picHolder.Controls.Add(Me.labPlayer4)
        Me.picHolder.Controls.Add(Me.labPlayer2)
        Me.picHolder.Controls.Add(Me.labPlayer1)
        Me.picHolder.Controls.Add(Me.labPlayer3)
        Me.picHolder.Controls.Add(Me.labFT4)
        Me.picHolder.Controls.Add(Me.labFG4)
        Me.picHolder.Controls.Add(Me.labSPG4)
        Me.picHolder.Controls.Add(Me.labBPG4)
        Me.picHolder.Controls.Add(Me.labAPG4)
        Me.picHolder.Controls.Add(Me.labRPG4)
        Me.picHolder.Controls.Add(Me.labPPG4)
        Me.picHolder.Controls.Add(Me.labPos4)
        Me.picHolder.Controls.Add(Me.labFT3)
        Me.picHolder.Controls.Add(Me.labFG3)
        Me.picHolder.Controls.Add(Me.labSPG3)
        Me.picHolder.Controls.Add(Me.labBPG3)
        Me.picHolder.Controls.Add(Me.labAPG3)
        Me.picHolder.Controls.Add(Me.labRPG3)
        Me.picHolder.Controls.Add(Me.labPPG3)
        Me.picHolder.Controls.Add(Me.labPos3)
        Me.picHolder.Controls.Add(Me.labFT2)
        Me.picHolder.Controls.Add(Me.labFG2)
        Me.picHolder.Controls.Add(Me.labSPG2)
        Me.picHolder.Controls.Add(Me.labBPG2)
        Me.picHolder.Controls.Add(Me.labAPG2)
        Me.picHolder.Controls.Add(Me.labRPG2)
        Me.picHolder.Controls.Add(Me.labPPG2)
        Me.picHolder.Controls.Add(Me.labPos2)
        Me.picHolder.Controls.Add(Me.labFT1)
        Me.picHolder.Controls.Add(Me.labFG1)
        Me.picHolder.Controls.Add(Me.labSPG1)
        Me.picHolder.Controls.Add(Me.labBPG1)
        Me.picHolder.Controls.Add(Me.labAPG1)
        Me.picHolder.Controls.Add(Me.labRPG1)
        Me.picHolder.Controls.Add(Me.labPPG1)
        Me.picHolder.Controls.Add(Me.labPos1)
        Me.picHolder.Controls.Add(Me.PictureBox5)
        Me.picHolder.Controls.Add(Me.PictureBox4)
        Me.picHolder.Controls.Add(Me.PictureBox3)
        Me.picHolder.Controls.Add(Me.PictureBox2)
        Me.picHolder.Controls.Add(Me.PictureBox1)
        Me.picHolder.Controls.Add(Me.imgCourt)
        Me.picHolder.Location = New System.Drawing.Point(266, 118)
        Me.picHolder.Name = "picHolder"
        Me.picHolder.Size = New System.Drawing.Size(675, 305)
        Me.picHolder.TabIndex = 442
        '
        'labPlayer5
        '
        Me.labPlayer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPlayer5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer5.ForeColor = System.Drawing.Color.Black
        Me.labPlayer5.Location = New System.Drawing.Point(259, 30)
        Me.labPlayer5.Name = "labPlayer5"
        Me.labPlayer5.Size = New System.Drawing.Size(168, 16)
        Me.labPlayer5.TabIndex = 474
        Me.labPlayer5.Text = "Player"
        Me.labPlayer5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPlayer4
        '
        Me.labPlayer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPlayer4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer4.ForeColor = System.Drawing.Color.Black
        Me.labPlayer4.Location = New System.Drawing.Point(457, 70)
        Me.labPlayer4.Name = "labPlayer4"
        Me.labPlayer4.Size = New System.Drawing.Size(168, 16)
        Me.labPlayer4.TabIndex = 473
        Me.labPlayer4.Text = "Player"
        Me.labPlayer4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPlayer2
        '
        Me.labPlayer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPlayer2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2.ForeColor = System.Drawing.Color.Black
        Me.labPlayer2.Location = New System.Drawing.Point(457, 191)
        Me.labPlayer2.Name = "labPlayer2"
        Me.labPlayer2.Size = New System.Drawing.Size(168, 16)
        Me.labPlayer2.TabIndex = 472
        Me.labPlayer2.Text = "Player"
        Me.labPlayer2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPlayer1
        '
        Me.labPlayer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPlayer1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1.ForeColor = System.Drawing.Color.Black
        Me.labPlayer1.Location = New System.Drawing.Point(57, 191)
        Me.labPlayer1.Name = "labPlayer1"
        Me.labPlayer1.Size = New System.Drawing.Size(168, 16)
        Me.labPlayer1.TabIndex = 471
        Me.labPlayer1.Text = "Player"
        Me.labPlayer1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPlayer3
        '
        Me.labPlayer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPlayer3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer3.ForeColor = System.Drawing.Color.Black
        Me.labPlayer3.Location = New System.Drawing.Point(57, 70)
        Me.labPlayer3.Name = "labPlayer3"
        Me.labPlayer3.Size = New System.Drawing.Size(168, 16)
        Me.labPlayer3.TabIndex = 470
        Me.labPlayer3.Text = "Player"
        Me.labPlayer3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labFT5
        '
        Me.labFT5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labFT5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFT5.ForeColor = System.Drawing.Color.Black
        Me.labFT5.Location = New System.Drawing.Point(389, 99)
        Me.labFT5.Name = "labFT5"
        Me.labFT5.Size = New System.Drawing.Size(40, 20)
        Me.labFT5.TabIndex = 468
        Me.labFT5.Text = "0.0"
        Me.labFT5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labFG5
        '
        Me.labFG5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labFG5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFG5.ForeColor = System.Drawing.Color.Black
        Me.labFG5.Location = New System.Drawing.Point(346, 99)
        Me.labFG5.Name = "labFG5"
        Me.labFG5.Size = New System.Drawing.Size(40, 20)
        Me.labFG5.TabIndex = 467
        Me.labFG5.Text = "0.0"
        Me.labFG5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labSPG5
        '
        Me.labSPG5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labSPG5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG5.ForeColor = System.Drawing.Color.Black
        Me.labSPG5.Location = New System.Drawing.Point(302, 99)
        Me.labSPG5.Name = "labSPG5"
        Me.labSPG5.Size = New System.Drawing.Size(40, 20)
        Me.labSPG5.TabIndex = 466
        Me.labSPG5.Text = "0.0"
        Me.labSPG5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labBPG5
        '
        Me.labBPG5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labBPG5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG5.ForeColor = System.Drawing.Color.Black
        Me.labBPG5.Location = New System.Drawing.Point(259, 99)
        Me.labBPG5.Name = "labBPG5"
        Me.labBPG5.Size = New System.Drawing.Size(40, 20)
        Me.labBPG5.TabIndex = 465
        Me.labBPG5.Text = "0.0"
        Me.labBPG5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAPG5
        '
        Me.labAPG5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labAPG5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG5.ForeColor = System.Drawing.Color.Black
        Me.labAPG5.Location = New System.Drawing.Point(389, 64)
        Me.labAPG5.Name = "labAPG5"
        Me.labAPG5.Size = New System.Drawing.Size(40, 20)
        Me.labAPG5.TabIndex = 464
        Me.labAPG5.Text = "0.0"
        Me.labAPG5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labRPG5
        '
        Me.labRPG5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labRPG5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG5.ForeColor = System.Drawing.Color.Black
        Me.labRPG5.Location = New System.Drawing.Point(346, 64)
        Me.labRPG5.Name = "labRPG5"
        Me.labRPG5.Size = New System.Drawing.Size(40, 20)
        Me.labRPG5.TabIndex = 463
        Me.labRPG5.Text = "0.0"
        Me.labRPG5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPPG5
        '
        Me.labPPG5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPPG5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG5.ForeColor = System.Drawing.Color.Black
        Me.labPPG5.Location = New System.Drawing.Point(302, 64)
        Me.labPPG5.Name = "labPPG5"
        Me.labPPG5.Size = New System.Drawing.Size(40, 20)
        Me.labPPG5.TabIndex = 462
        Me.labPPG5.Text = "0.0"
        Me.labPPG5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPos5
        '
        Me.labPos5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPos5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos5.ForeColor = System.Drawing.Color.Black
        Me.labPos5.Location = New System.Drawing.Point(259, 64)
        Me.labPos5.Name = "labPos5"
        Me.labPos5.Size = New System.Drawing.Size(40, 20)
        Me.labPos5.TabIndex = 461
        Me.labPos5.Text = "PG"
        Me.labPos5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labFT4
        '
        Me.labFT4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labFT4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFT4.ForeColor = System.Drawing.Color.Black
        Me.labFT4.Location = New System.Drawing.Point(588, 140)
        Me.labFT4.Name = "labFT4"
        Me.labFT4.Size = New System.Drawing.Size(40, 20)
        Me.labFT4.TabIndex = 460
        Me.labFT4.Text = "0.0"
        Me.labFT4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labFG4
        '
        Me.labFG4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labFG4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFG4.ForeColor = System.Drawing.Color.Black
        Me.labFG4.Location = New System.Drawing.Point(544, 140)
        Me.labFG4.Name = "labFG4"
        Me.labFG4.Size = New System.Drawing.Size(40, 20)
        Me.labFG4.TabIndex = 459
        Me.labFG4.Text = "0.0"
        Me.labFG4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labSPG4
        '
        Me.labSPG4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labSPG4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG4.ForeColor = System.Drawing.Color.Black
        Me.labSPG4.Location = New System.Drawing.Point(501, 140)
        Me.labSPG4.Name = "labSPG4"
        Me.labSPG4.Size = New System.Drawing.Size(40, 20)
        Me.labSPG4.TabIndex = 458
        Me.labSPG4.Text = "0.0"
        Me.labSPG4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labBPG4
        '
        Me.labBPG4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labBPG4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG4.ForeColor = System.Drawing.Color.Black
        Me.labBPG4.Location = New System.Drawing.Point(457, 140)
        Me.labBPG4.Name = "labBPG4"
        Me.labBPG4.Size = New System.Drawing.Size(40, 20)
        Me.labBPG4.TabIndex = 457
        Me.labBPG4.Text = "0.0"
        Me.labBPG4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAPG4
        '
        Me.labAPG4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labAPG4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG4.ForeColor = System.Drawing.Color.Black
        Me.labAPG4.Location = New System.Drawing.Point(588, 105)
        Me.labAPG4.Name = "labAPG4"
        Me.labAPG4.Size = New System.Drawing.Size(40, 20)
        Me.labAPG4.TabIndex = 456
        Me.labAPG4.Text = "0.0"
        Me.labAPG4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labRPG4
        '
        Me.labRPG4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labRPG4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG4.ForeColor = System.Drawing.Color.Black
        Me.labRPG4.Location = New System.Drawing.Point(544, 105)
        Me.labRPG4.Name = "labRPG4"
        Me.labRPG4.Size = New System.Drawing.Size(40, 20)
        Me.labRPG4.TabIndex = 455
        Me.labRPG4.Text = "0.0"
        Me.labRPG4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPPG4
        '
        Me.labPPG4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPPG4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG4.ForeColor = System.Drawing.Color.Black
        Me.labPPG4.Location = New System.Drawing.Point(501, 105)
        Me.labPPG4.Name = "labPPG4"
        Me.labPPG4.Size = New System.Drawing.Size(40, 20)
        Me.labPPG4.TabIndex = 454
        Me.labPPG4.Text = "0.0"
        Me.labPPG4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPos4
        '
        Me.labPos4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPos4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos4.ForeColor = System.Drawing.Color.Black
        Me.labPos4.Location = New System.Drawing.Point(457, 105)
        Me.labPos4.Name = "labPos4"
        Me.labPos4.Size = New System.Drawing.Size(40, 20)
        Me.labPos4.TabIndex = 453
        Me.labPos4.Text = "PG"
        Me.labPos4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labFT3
        '
        Me.labFT3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labFT3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFT3.ForeColor = System.Drawing.Color.Black
        Me.labFT3.Location = New System.Drawing.Point(186, 140)
        Me.labFT3.Name = "labFT3"
        Me.labFT3.Size = New System.Drawing.Size(40, 20)
        Me.labFT3.TabIndex = 452
        Me.labFT3.Text = "0.0"
        Me.labFT3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labFG3
        '
        Me.labFG3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labFG3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFG3.ForeColor = System.Drawing.Color.Black
        Me.labFG3.Location = New System.Drawing.Point(142, 140)
        Me.labFG3.Name = "labFG3"
        Me.labFG3.Size = New System.Drawing.Size(40, 20)
        Me.labFG3.TabIndex = 451
        Me.labFG3.Text = "0.0"
        Me.labFG3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labSPG3
        '
        Me.labSPG3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labSPG3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG3.ForeColor = System.Drawing.Color.Black
        Me.labSPG3.Location = New System.Drawing.Point(98, 140)
        Me.labSPG3.Name = "labSPG3"
        Me.labSPG3.Size = New System.Drawing.Size(40, 20)
        Me.labSPG3.TabIndex = 450
        Me.labSPG3.Text = "0.0"
        Me.labSPG3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labBPG3
        '
        Me.labBPG3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labBPG3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG3.ForeColor = System.Drawing.Color.Black
        Me.labBPG3.Location = New System.Drawing.Point(56, 140)
        Me.labBPG3.Name = "labBPG3"
        Me.labBPG3.Size = New System.Drawing.Size(40, 20)
        Me.labBPG3.TabIndex = 449
        Me.labBPG3.Text = "0.0"
        Me.labBPG3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAPG3
        '
        Me.labAPG3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labAPG3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG3.ForeColor = System.Drawing.Color.Black
        Me.labAPG3.Location = New System.Drawing.Point(186, 105)
        Me.labAPG3.Name = "labAPG3"
        Me.labAPG3.Size = New System.Drawing.Size(40, 20)
        Me.labAPG3.TabIndex = 448
        Me.labAPG3.Text = "0.0"
        Me.labAPG3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labRPG3
        '
        Me.labRPG3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labRPG3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG3.ForeColor = System.Drawing.Color.Black
        Me.labRPG3.Location = New System.Drawing.Point(142, 105)
        Me.labRPG3.Name = "labRPG3"
        Me.labRPG3.Size = New System.Drawing.Size(40, 20)
        Me.labRPG3.TabIndex = 447
        Me.labRPG3.Text = "0.0"
        Me.labRPG3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPPG3
        '
        Me.labPPG3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPPG3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG3.ForeColor = System.Drawing.Color.Black
        Me.labPPG3.Location = New System.Drawing.Point(98, 105)
        Me.labPPG3.Name = "labPPG3"
        Me.labPPG3.Size = New System.Drawing.Size(40, 20)
        Me.labPPG3.TabIndex = 446
        Me.labPPG3.Text = "0.0"
        Me.labPPG3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPos3
        '
        Me.labPos3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPos3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos3.ForeColor = System.Drawing.Color.Black
        Me.labPos3.Location = New System.Drawing.Point(56, 105)
        Me.labPos3.Name = "labPos3"
        Me.labPos3.Size = New System.Drawing.Size(40, 20)
        Me.labPos3.TabIndex = 445
        Me.labPos3.Text = "PG"
        Me.labPos3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labFT2
        '
        Me.labFT2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labFT2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFT2.ForeColor = System.Drawing.Color.Black
        Me.labFT2.Location = New System.Drawing.Point(588, 261)
        Me.labFT2.Name = "labFT2"
        Me.labFT2.Size = New System.Drawing.Size(40, 20)
        Me.labFT2.TabIndex = 444
        Me.labFT2.Text = "0.0"
        Me.labFT2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labFG2
        '
        Me.labFG2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labFG2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFG2.ForeColor = System.Drawing.Color.Black
        Me.labFG2.Location = New System.Drawing.Point(544, 261)
        Me.labFG2.Name = "labFG2"
        Me.labFG2.Size = New System.Drawing.Size(40, 20)
        Me.labFG2.TabIndex = 443
        Me.labFG2.Text = "0.0"
        Me.labFG2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labSPG2
        '
        Me.labSPG2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labSPG2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG2.ForeColor = System.Drawing.Color.Black
        Me.labSPG2.Location = New System.Drawing.Point(501, 261)
        Me.labSPG2.Name = "labSPG2"
        Me.labSPG2.Size = New System.Drawing.Size(40, 20)
        Me.labSPG2.TabIndex = 442
        Me.labSPG2.Text = "0.0"
        Me.labSPG2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labBPG2
        '
        Me.labBPG2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labBPG2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG2.ForeColor = System.Drawing.Color.Black
        Me.labBPG2.Location = New System.Drawing.Point(457, 261)
        Me.labBPG2.Name = "labBPG2"
        Me.labBPG2.Size = New System.Drawing.Size(40, 20)
        Me.labBPG2.TabIndex = 441
        Me.labBPG2.Text = "0.0"
        Me.labBPG2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAPG2
        '
        Me.labAPG2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labAPG2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG2.ForeColor = System.Drawing.Color.Black
        Me.labAPG2.Location = New System.Drawing.Point(588, 225)
        Me.labAPG2.Name = "labAPG2"
        Me.labAPG2.Size = New System.Drawing.Size(40, 20)
        Me.labAPG2.TabIndex = 440
        Me.labAPG2.Text = "0.0"
        Me.labAPG2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labRPG2
        '
        Me.labRPG2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labRPG2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG2.ForeColor = System.Drawing.Color.Black
        Me.labRPG2.Location = New System.Drawing.Point(544, 225)
        Me.labRPG2.Name = "labRPG2"
        Me.labRPG2.Size = New System.Drawing.Size(40, 20)
        Me.labRPG2.TabIndex = 439
        Me.labRPG2.Text = "0.0"
        Me.labRPG2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPPG2
        '
        Me.labPPG2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPPG2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG2.ForeColor = System.Drawing.Color.Black
        Me.labPPG2.Location = New System.Drawing.Point(501, 225)
        Me.labPPG2.Name = "labPPG2"
        Me.labPPG2.Size = New System.Drawing.Size(40, 20)
        Me.labPPG2.TabIndex = 438
        Me.labPPG2.Text = "0.0"
        Me.labPPG2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPos2
        '
        Me.labPos2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPos2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos2.ForeColor = System.Drawing.Color.Black
        Me.labPos2.Location = New System.Drawing.Point(457, 225)
        Me.labPos2.Name = "labPos2"
        Me.labPos2.Size = New System.Drawing.Size(40, 20)
        Me.labPos2.TabIndex = 437
        Me.labPos2.Text = "PG"
        Me.labPos2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labFT1
        '
        Me.labFT1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labFT1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFT1.ForeColor = System.Drawing.Color.Black
        Me.labFT1.Location = New System.Drawing.Point(186, 261)
        Me.labFT1.Name = "labFT1"
        Me.labFT1.Size = New System.Drawing.Size(40, 20)
        Me.labFT1.TabIndex = 436
        Me.labFT1.Text = "0.0"
        Me.labFT1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labFG1
        '
        Me.labFG1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labFG1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFG1.ForeColor = System.Drawing.Color.Black
        Me.labFG1.Location = New System.Drawing.Point(142, 261)
        Me.labFG1.Name = "labFG1"
        Me.labFG1.Size = New System.Drawing.Size(40, 20)
        Me.labFG1.TabIndex = 435
        Me.labFG1.Text = "0.0"
        Me.labFG1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labSPG1
        '
        Me.labSPG1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labSPG1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG1.ForeColor = System.Drawing.Color.Black
        Me.labSPG1.Location = New System.Drawing.Point(98, 261)
        Me.labSPG1.Name = "labSPG1"
        Me.labSPG1.Size = New System.Drawing.Size(40, 20)
        Me.labSPG1.TabIndex = 434
        Me.labSPG1.Text = "0.0"
        Me.labSPG1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labBPG1
        '
        Me.labBPG1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labBPG1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG1.ForeColor = System.Drawing.Color.Black
        Me.labBPG1.Location = New System.Drawing.Point(56, 261)
        Me.labBPG1.Name = "labBPG1"
        Me.labBPG1.Size = New System.Drawing.Size(40, 20)
        Me.labBPG1.TabIndex = 433
        Me.labBPG1.Text = "0.0"
        Me.labBPG1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAPG1
        '
        Me.labAPG1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labAPG1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG1.ForeColor = System.Drawing.Color.Black
        Me.labAPG1.Location = New System.Drawing.Point(186, 225)
        Me.labAPG1.Name = "labAPG1"
        Me.labAPG1.Size = New System.Drawing.Size(40, 20)
        Me.labAPG1.TabIndex = 432
        Me.labAPG1.Text = "0.0"
        Me.labAPG1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labRPG1
        '
        Me.labRPG1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labRPG1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG1.ForeColor = System.Drawing.Color.Black
        Me.labRPG1.Location = New System.Drawing.Point(142, 225)
        Me.labRPG1.Name = "labRPG1"
        Me.labRPG1.Size = New System.Drawing.Size(40, 20)
        Me.labRPG1.TabIndex = 431
        Me.labRPG1.Text = "0.0"
        Me.labRPG1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPPG1
        '
        Me.labPPG1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPPG1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG1.ForeColor = System.Drawing.Color.Black
        Me.labPPG1.Location = New System.Drawing.Point(98, 225)
        Me.labPPG1.Name = "labPPG1"
        Me.labPPG1.Size = New System.Drawing.Size(40, 20)
        Me.labPPG1.TabIndex = 430
        Me.labPPG1.Text = "0.0"
        Me.labPPG1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPos1
        '
        Me.labPos1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.labPos1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos1.ForeColor = System.Drawing.Color.Black
        Me.labPos1.Location = New System.Drawing.Point(56, 225)
        Me.labPos1.Name = "labPos1"
        Me.labPos1.Size = New System.Drawing.Size(40, 20)
        Me.labPos1.TabIndex = 429
        Me.labPos1.Text = "PG"
        Me.labPos1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgCourt
        '
        Me.imgCourt.BackColor = System.Drawing.Color.Transparent
        Me.imgCourt.Location = New System.Drawing.Point(0, 0)
        Me.imgCourt.Name = "imgCourt"
        Me.imgCourt.Size = New System.Drawing.Size(675, 305)
        Me.imgCourt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgCourt.TabIndex = 469
        Me.imgCourt.TabStop = False
        '
        'imgConf1
        '
        Me.imgConf1.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1.Location = New System.Drawing.Point(200, 118)
        Me.imgConf1.Name = "imgConf1"
        Me.imgConf1.Size = New System.Drawing.Size(125, 125)
        Me.imgConf1.TabIndex = 373
        Me.imgConf1.TabStop = False
        '
        'imgConf2
        '
        Me.imgConf2.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2.Location = New System.Drawing.Point(731, 118)
        Me.imgConf2.Name = "imgConf2"
        Me.imgConf2.Size = New System.Drawing.Size(125, 125)
        Me.imgConf2.TabIndex = 374
        Me.imgConf2.TabStop = False
        '
        'imgConf1Team0
        '
        Me.imgConf1Team0.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team0.Location = New System.Drawing.Point(97, 269)
        Me.imgConf1Team0.Name = "imgConf1Team0"
        Me.imgConf1Team0.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team0.TabIndex = 375
        Me.imgConf1Team0.TabStop = False
        '
        'imgConf1Team1
        '
        Me.imgConf1Team1.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team1.Location = New System.Drawing.Point(200, 269)
        Me.imgConf1Team1.Name = "imgConf1Team1"
        Me.imgConf1Team1.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team1.TabIndex = 376
        Me.imgConf1Team1.TabStop = False
        '
        'imgConf1Team2
        '
        Me.imgConf1Team2.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team2.Location = New System.Drawing.Point(297, 269)
        Me.imgConf1Team2.Name = "imgConf1Team2"
        Me.imgConf1Team2.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team2.TabIndex = 377
        Me.imgConf1Team2.TabStop = False
        '
        'imgConf1Team3
        '
        Me.imgConf1Team3.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team3.Location = New System.Drawing.Point(400, 269)
        Me.imgConf1Team3.Name = "imgConf1Team3"
        Me.imgConf1Team3.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team3.TabIndex = 378
        Me.imgConf1Team3.TabStop = False
        '
        'imgConf1Team7
        '
        Me.imgConf1Team7.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team7.Location = New System.Drawing.Point(400, 360)
        Me.imgConf1Team7.Name = "imgConf1Team7"
        Me.imgConf1Team7.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team7.TabIndex = 382
        Me.imgConf1Team7.TabStop = False
        '
        'imgConf1Team6
        '
        Me.imgConf1Team6.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team6.Location = New System.Drawing.Point(297, 360)
        Me.imgConf1Team6.Name = "imgConf1Team6"
        Me.imgConf1Team6.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team6.TabIndex = 381
        Me.imgConf1Team6.TabStop = False
        '
        'imgConf1Team5
        '
        Me.imgConf1Team5.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team5.Location = New System.Drawing.Point(200, 360)
        Me.imgConf1Team5.Name = "imgConf1Team5"
        Me.imgConf1Team5.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team5.TabIndex = 380
        Me.imgConf1Team5.TabStop = False
        '
        'imgConf1Team4
        '
        Me.imgConf1Team4.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team4.Location = New System.Drawing.Point(97, 360)
        Me.imgConf1Team4.Name = "imgConf1Team4"
        Me.imgConf1Team4.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team4.TabIndex = 379
        Me.imgConf1Team4.TabStop = False
        '
        'imgConf1Team11
        '
        Me.imgConf1Team11.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team11.Location = New System.Drawing.Point(400, 453)
        Me.imgConf1Team11.Name = "imgConf1Team11"
        Me.imgConf1Team11.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team11.TabIndex = 386
        Me.imgConf1Team11.TabStop = False
        '
        'imgConf1Team10
        '
        Me.imgConf1Team10.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team10.Location = New System.Drawing.Point(297, 453)
        Me.imgConf1Team10.Name = "imgConf1Team10"
        Me.imgConf1Team10.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team10.TabIndex = 385
        Me.imgConf1Team10.TabStop = False
        '
        'imgConf1Team9
        '
        Me.imgConf1Team9.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team9.Location = New System.Drawing.Point(200, 453)
        Me.imgConf1Team9.Name = "imgConf1Team9"
        Me.imgConf1Team9.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team9.TabIndex = 384
        Me.imgConf1Team9.TabStop = False
        '
        'imgConf1Team8
        '
        Me.imgConf1Team8.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team8.Location = New System.Drawing.Point(97, 453)
        Me.imgConf1Team8.Name = "imgConf1Team8"
        Me.imgConf1Team8.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team8.TabIndex = 383
        Me.imgConf1Team8.TabStop = False
        '
        'imgConf1Team15
        '
        Me.imgConf1Team15.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team15.Location = New System.Drawing.Point(400, 543)
        Me.imgConf1Team15.Name = "imgConf1Team15"
        Me.imgConf1Team15.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team15.TabIndex = 390
        Me.imgConf1Team15.TabStop = False
        '
        'imgConf1Team14
        '
        Me.imgConf1Team14.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team14.Location = New System.Drawing.Point(297, 543)
        Me.imgConf1Team14.Name = "imgConf1Team14"
        Me.imgConf1Team14.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team14.TabIndex = 389
        Me.imgConf1Team14.TabStop = False
        '
        'imgConf1Team13
        '
        Me.imgConf1Team13.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team13.Location = New System.Drawing.Point(200, 543)
        Me.imgConf1Team13.Name = "imgConf1Team13"
        Me.imgConf1Team13.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team13.TabIndex = 388
        Me.imgConf1Team13.TabStop = False
        '
        'imgConf1Team12
        '
        Me.imgConf1Team12.BackColor = System.Drawing.Color.Transparent
        Me.imgConf1Team12.Location = New System.Drawing.Point(97, 543)
        Me.imgConf1Team12.Name = "imgConf1Team12"
        Me.imgConf1Team12.Size = New System.Drawing.Size(74, 74)
        Me.imgConf1Team12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf1Team12.TabIndex = 387
        Me.imgConf1Team12.TabStop = False
        '
        'imgConf2Team15
        '
        Me.imgConf2Team15.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team15.Location = New System.Drawing.Point(876, 543)
        Me.imgConf2Team15.Name = "imgConf2Team15"
        Me.imgConf2Team15.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team15.TabIndex = 406
        Me.imgConf2Team15.TabStop = False
        '
        'imgConf2Team14
        '
        Me.imgConf2Team14.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team14.Location = New System.Drawing.Point(773, 543)
        Me.imgConf2Team14.Name = "imgConf2Team14"
        Me.imgConf2Team14.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team14.TabIndex = 405
        Me.imgConf2Team14.TabStop = False
        '
        'imgConf2Team13
        '
        Me.imgConf2Team13.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team13.Location = New System.Drawing.Point(676, 543)
        Me.imgConf2Team13.Name = "imgConf2Team13"
        Me.imgConf2Team13.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team13.TabIndex = 404
        Me.imgConf2Team13.TabStop = False
        '
        'imgConf2Team12
        '
        Me.imgConf2Team12.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team12.Location = New System.Drawing.Point(573, 543)
        Me.imgConf2Team12.Name = "imgConf2Team12"
        Me.imgConf2Team12.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team12.TabIndex = 403
        Me.imgConf2Team12.TabStop = False
        '
        'imgConf2Team11
        '
        Me.imgConf2Team11.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team11.Location = New System.Drawing.Point(876, 453)
        Me.imgConf2Team11.Name = "imgConf2Team11"
        Me.imgConf2Team11.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team11.TabIndex = 402
        Me.imgConf2Team11.TabStop = False
        '
        'imgConf2Team10
        '
        Me.imgConf2Team10.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team10.Location = New System.Drawing.Point(773, 453)
        Me.imgConf2Team10.Name = "imgConf2Team10"
        Me.imgConf2Team10.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team10.TabIndex = 401
        Me.imgConf2Team10.TabStop = False
        '
        'imgConf2Team9
        '
        Me.imgConf2Team9.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team9.Location = New System.Drawing.Point(676, 453)
        Me.imgConf2Team9.Name = "imgConf2Team9"
        Me.imgConf2Team9.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team9.TabIndex = 400
        Me.imgConf2Team9.TabStop = False
        '
        'imgConf2Team8
        '
        Me.imgConf2Team8.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team8.Location = New System.Drawing.Point(573, 453)
        Me.imgConf2Team8.Name = "imgConf2Team8"
        Me.imgConf2Team8.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team8.TabIndex = 399
        Me.imgConf2Team8.TabStop = False
        '
        'imgConf2Team7
        '
        Me.imgConf2Team7.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team7.Location = New System.Drawing.Point(876, 360)
        Me.imgConf2Team7.Name = "imgConf2Team7"
        Me.imgConf2Team7.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team7.TabIndex = 398
        Me.imgConf2Team7.TabStop = False
        '
        'imgConf2Team6
        '
        Me.imgConf2Team6.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team6.Location = New System.Drawing.Point(773, 360)
        Me.imgConf2Team6.Name = "imgConf2Team6"
        Me.imgConf2Team6.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team6.TabIndex = 397
        Me.imgConf2Team6.TabStop = False
        '
        'imgConf2Team5
        '
        Me.imgConf2Team5.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team5.Location = New System.Drawing.Point(676, 360)
        Me.imgConf2Team5.Name = "imgConf2Team5"
        Me.imgConf2Team5.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team5.TabIndex = 396
        Me.imgConf2Team5.TabStop = False
        '
        'imgConf2Team4
        '
        Me.imgConf2Team4.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team4.Location = New System.Drawing.Point(573, 360)
        Me.imgConf2Team4.Name = "imgConf2Team4"
        Me.imgConf2Team4.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team4.TabIndex = 395
        Me.imgConf2Team4.TabStop = False
        '
        'imgConf2Team3
        '
        Me.imgConf2Team3.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team3.Location = New System.Drawing.Point(876, 269)
        Me.imgConf2Team3.Name = "imgConf2Team3"
        Me.imgConf2Team3.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team3.TabIndex = 394
        Me.imgConf2Team3.TabStop = False
        '
        'imgConf2Team2
        '
        Me.imgConf2Team2.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team2.Location = New System.Drawing.Point(773, 269)
        Me.imgConf2Team2.Name = "imgConf2Team2"
        Me.imgConf2Team2.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team2.TabIndex = 393
        Me.imgConf2Team2.TabStop = False
        '
        'imgConf2Team1
        '
        Me.imgConf2Team1.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team1.Location = New System.Drawing.Point(676, 269)
        Me.imgConf2Team1.Name = "imgConf2Team1"
        Me.imgConf2Team1.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team1.TabIndex = 392
        Me.imgConf2Team1.TabStop = False
        '
        'imgConf2Team0
        '
        Me.imgConf2Team0.BackColor = System.Drawing.Color.Transparent
        Me.imgConf2Team0.Location = New System.Drawing.Point(573, 269)
        Me.imgConf2Team0.Name = "imgConf2Team0"
        Me.imgConf2Team0.Size = New System.Drawing.Size(74, 74)
        Me.imgConf2Team0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConf2Team0.TabIndex = 391
        Me.imgConf2Team0.TabStop = False
        '
        'butClose
        '
        Me.butClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butClose.BackgroundImage = CType(resources.GetObject("butClose.BackgroundImage"), System.Drawing.Image)
        Me.butClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClose.FlatAppearance.BorderSize = 0
        Me.butClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClose.ForeColor = System.Drawing.Color.White
        Me.butClose.Location = New System.Drawing.Point(975, 36)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(38, 38)
        Me.butClose.TabIndex = 407
        Me.butClose.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(53, 69)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(175, 94)
        Me.PictureBox1.TabIndex = 475
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(53, 190)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(175, 94)
        Me.PictureBox2.TabIndex = 476
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(256, 28)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(175, 94)
        Me.PictureBox3.TabIndex = 477
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(454, 69)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(175, 94)
        Me.PictureBox4.TabIndex = 478
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(454, 190)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(175, 94)
        Me.PictureBox5.TabIndex = 479
        Me.PictureBox5.TabStop = False
        '
        'frmSeasonPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 735)
        Me.ControlBox = False
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.fraTeam)
        Me.Controls.Add(Me.imgConf2Team15)
        Me.Controls.Add(Me.imgConf2Team14)
        Me.Controls.Add(Me.imgConf2Team13)
        Me.Controls.Add(Me.imgConf2Team12)
        Me.Controls.Add(Me.imgConf2Team11)
        Me.Controls.Add(Me.imgConf2Team10)
        Me.Controls.Add(Me.imgConf2Team9)
        Me.Controls.Add(Me.imgConf2Team8)
        Me.Controls.Add(Me.imgConf2Team7)
        Me.Controls.Add(Me.imgConf2Team6)
        Me.Controls.Add(Me.imgConf2Team5)
        Me.Controls.Add(Me.imgConf2Team4)
        Me.Controls.Add(Me.imgConf2Team3)
        Me.Controls.Add(Me.imgConf2Team2)
        Me.Controls.Add(Me.imgConf2Team1)
        Me.Controls.Add(Me.imgConf2Team0)
        Me.Controls.Add(Me.imgConf1Team15)
        Me.Controls.Add(Me.imgConf1Team14)
        Me.Controls.Add(Me.imgConf1Team13)
        Me.Controls.Add(Me.imgConf1Team12)
        Me.Controls.Add(Me.imgConf1Team11)
        Me.Controls.Add(Me.imgConf1Team10)
        Me.Controls.Add(Me.imgConf1Team9)
        Me.Controls.Add(Me.imgConf1Team8)
        Me.Controls.Add(Me.imgConf1Team7)
        Me.Controls.Add(Me.imgConf1Team6)
        Me.Controls.Add(Me.imgConf1Team5)
        Me.Controls.Add(Me.imgConf1Team4)
        Me.Controls.Add(Me.imgConf1Team3)
        Me.Controls.Add(Me.imgConf1Team2)
        Me.Controls.Add(Me.imgConf1Team1)
        Me.Controls.Add(Me.imgConf1Team0)
        Me.Controls.Add(Me.imgConf2)
        Me.Controls.Add(Me.imgConf1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MinimizeBox = False
        Me.Name = "frmSeasonPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Season Preview"
        Me.fraTeam.ResumeLayout(False)
        Me.fraTeam.PerformLayout()
        CType(Me.imgTeamLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.picHolder.ResumeLayout(False)
        CType(Me.imgCourt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf1Team12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConf2Team0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
