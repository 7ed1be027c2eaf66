Partial Class frmAwards
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAwards))
        Me.butContinue = New System.Windows.Forms.Button
        Me.cmbLeague = New System.Windows.Forms.ComboBox
        Me.cmbAward = New System.Windows.Forms.ComboBox
        Me.imgLogo = New System.Windows.Forms.PictureBox
        Me.AwardTimer = New System.Windows.Forms.Timer(Me.components)
        Me.imgLogo2 = New System.Windows.Forms.PictureBox
        Me.fraAward3 = New System.Windows.Forms.Panel
        Me.labPct = New System.Windows.Forms.Label
        Me.labLosses = New System.Windows.Forms.Label
        Me.labWins = New System.Windows.Forms.Label
        Me.labTeamName3 = New System.Windows.Forms.Label
        Me.labCoachName = New System.Windows.Forms.Label
        Me.imgTeamLogo3 = New System.Windows.Forms.PictureBox
        Me.imgCoach = New System.Windows.Forms.PictureBox
        Me.fraAward1 = New System.Windows.Forms.Panel
        Me.labBPG = New System.Windows.Forms.Label
        Me.labSPG = New System.Windows.Forms.Label
        Me.labInfo = New System.Windows.Forms.Label
        Me.labRPG = New System.Windows.Forms.Label
        Me.labAPG = New System.Windows.Forms.Label
        Me.labPPG = New System.Windows.Forms.Label
        Me.labTeamName = New System.Windows.Forms.Label
        Me.labPlayerName = New System.Windows.Forms.Label
        Me.imgTeamLogo = New System.Windows.Forms.PictureBox
        Me.imgPlayer = New System.Windows.Forms.PictureBox
        Me.fraAward2 = New System.Windows.Forms.Panel
        Me.labBPG2_4 = New System.Windows.Forms.Label
        Me.labSPG2_4 = New System.Windows.Forms.Label
        Me.labRPG2_4 = New System.Windows.Forms.Label
        Me.labAPG2_4 = New System.Windows.Forms.Label
        Me.labPPG2_4 = New System.Windows.Forms.Label
        Me.labInfo2_4 = New System.Windows.Forms.Label
        Me.labTeamName2_4 = New System.Windows.Forms.Label
        Me.imgTeamLogo2_4 = New System.Windows.Forms.PictureBox
        Me.imgPlayer2_4 = New System.Windows.Forms.PictureBox
        Me.labBPG2_3 = New System.Windows.Forms.Label
        Me.labSPG2_3 = New System.Windows.Forms.Label
        Me.labRPG2_3 = New System.Windows.Forms.Label
        Me.labAPG2_3 = New System.Windows.Forms.Label
        Me.labPPG2_3 = New System.Windows.Forms.Label
        Me.labInfo2_3 = New System.Windows.Forms.Label
        Me.labTeamName2_3 = New System.Windows.Forms.Label
        Me.imgTeamLogo2_3 = New System.Windows.Forms.PictureBox
        Me.imgPlayer2_3 = New System.Windows.Forms.PictureBox
        Me.labBPG2_2 = New System.Windows.Forms.Label
        Me.labSPG2_2 = New System.Windows.Forms.Label
        Me.labRPG2_2 = New System.Windows.Forms.Label
        Me.labAPG2_2 = New System.Windows.Forms.Label
        Me.labPPG2_2 = New System.Windows.Forms.Label
        Me.labInfo2_2 = New System.Windows.Forms.Label
        Me.labTeamName2_2 = New System.Windows.Forms.Label
        Me.imgTeamLogo2_2 = New System.Windows.Forms.PictureBox
        Me.imgPlayer2_2 = New System.Windows.Forms.PictureBox
        Me.labBPG2_1 = New System.Windows.Forms.Label
        Me.labSPG2_1 = New System.Windows.Forms.Label
        Me.labRPG2_1 = New System.Windows.Forms.Label
        Me.labAPG2_1 = New System.Windows.Forms.Label
        Me.labPPG2_1 = New System.Windows.Forms.Label
        Me.labInfo2_1 = New System.Windows.Forms.Label
        Me.labTeamName2_1 = New System.Windows.Forms.Label
        Me.imgTeamLogo2_1 = New System.Windows.Forms.PictureBox
        Me.imgPlayer2_1 = New System.Windows.Forms.PictureBox
        Me.labBPG2_0 = New System.Windows.Forms.Label
        Me.labSPG2_0 = New System.Windows.Forms.Label
        Me.labRPG2_0 = New System.Windows.Forms.Label
        Me.labAPG2_0 = New System.Windows.Forms.Label
        Me.labPPG2_0 = New System.Windows.Forms.Label
        Me.labInfo2_0 = New System.Windows.Forms.Label
        Me.labTeamName2_0 = New System.Windows.Forms.Label
        Me.imgTeamLogo2_0 = New System.Windows.Forms.PictureBox
        Me.imgPlayer2_0 = New System.Windows.Forms.PictureBox
        Me.labPlayerName2_4 = New System.Windows.Forms.Label
        Me.labPlayerName2_3 = New System.Windows.Forms.Label
        Me.labPlayerName2_2 = New System.Windows.Forms.Label
        Me.labPlayerName2_1 = New System.Windows.Forms.Label
        Me.labPlayerName2_0 = New System.Windows.Forms.Label
        Me.labBPG2_5 = New System.Windows.Forms.Label
        Me.labSPG2_5 = New System.Windows.Forms.Label
        Me.labInfo2_5 = New System.Windows.Forms.Label
        Me.labRPG2_5 = New System.Windows.Forms.Label
        Me.labAPG2_5 = New System.Windows.Forms.Label
        Me.labPPG2_5 = New System.Windows.Forms.Label
        Me.labTeamName2_5 = New System.Windows.Forms.Label
        Me.labPlayerName2_5 = New System.Windows.Forms.Label
        Me.imgTeamLogo2_5 = New System.Windows.Forms.PictureBox
        Me.imgPlayer2_5 = New System.Windows.Forms.PictureBox
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAward3.SuspendLayout()
        CType(Me.imgTeamLogo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCoach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAward1.SuspendLayout()
        CType(Me.imgTeamLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAward2.SuspendLayout()
        CType(Me.imgTeamLogo2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butContinue
        '
        Me.butContinue.FlatAppearance.BorderSize = 0
        Me.butContinue.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butContinue.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butContinue.Location = New System.Drawing.Point(762, 226)
        Me.butContinue.Name = "butContinue"
        Me.butContinue.Size = New System.Drawing.Size(101, 21)
        Me.butContinue.TabIndex = 112
        Me.butContinue.Text = "Advance"
        Me.butContinue.UseVisualStyleBackColor = True
        '
        'cmbLeague
        '
        Me.cmbLeague.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeague.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLeague.FormattingEnabled = True
        Me.cmbLeague.Location = New System.Drawing.Point(807, 76)
        Me.cmbLeague.Name = "cmbLeague"
        Me.cmbLeague.Size = New System.Drawing.Size(195, 22)
        Me.cmbLeague.TabIndex = 114
        '
        'cmbAward
        '
        Me.cmbAward.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAward.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAward.FormattingEnabled = True
        Me.cmbAward.Location = New System.Drawing.Point(820, 123)
        Me.cmbAward.Name = "cmbAward"
        Me.cmbAward.Size = New System.Drawing.Size(182, 22)
        Me.cmbAward.TabIndex = 113
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Location = New System.Drawing.Point(854, 469)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(100, 100)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo.TabIndex = 231
        Me.imgLogo.TabStop = False
        '
        'AwardTimer
        '
        Me.AwardTimer.Interval = 1500
        '
        'imgLogo2
        '
        Me.imgLogo2.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo2.Location = New System.Drawing.Point(108, 469)
        Me.imgLogo2.Name = "imgLogo2"
        Me.imgLogo2.Size = New System.Drawing.Size(100, 100)
        Me.imgLogo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo2.TabIndex = 232
        Me.imgLogo2.TabStop = False
        '
        'fraAward3
        '
        Me.fraAward3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fraAward3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraAward3.Controls.Add(Me.labPct)
        Me.fraAward3.Controls.Add(Me.labLosses)
        Me.fraAward3.Controls.Add(Me.labWins)
        Me.fraAward3.Controls.Add(Me.labTeamName3)
        Me.fraAward3.Controls.Add(Me.labCoachName)
        Me.fraAward3.Controls.Add(Me.imgTeamLogo3)
        Me.fraAward3.Controls.Add(Me.imgCoach)
        Me.fraAward3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.fraAward3.Location = New System.Drawing.Point(192, 50)
        Me.fraAward3.Name = "fraAward3"
        Me.fraAward3.Size = New System.Drawing.Size(547, 313)
        Me.fraAward3.TabIndex = 233
        '
        'labPct
        '
        Me.labPct.AutoSize = True
        Me.labPct.BackColor = System.Drawing.Color.Black
        Me.labPct.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPct.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPct.Location = New System.Drawing.Point(348, 164)
        Me.labPct.Name = "labPct"
        Me.labPct.Size = New System.Drawing.Size(44, 18)
        Me.labPct.TabIndex = 6
        Me.labPct.Text = "1.000"
        Me.labPct.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labLosses
        '
        Me.labLosses.AutoSize = True
        Me.labLosses.BackColor = System.Drawing.Color.Black
        Me.labLosses.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLosses.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLosses.Location = New System.Drawing.Point(286, 164)
        Me.labLosses.Name = "labLosses"
        Me.labLosses.Size = New System.Drawing.Size(24, 18)
        Me.labLosses.TabIndex = 5
        Me.labLosses.Text = "20"
        Me.labLosses.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labWins
        '
        Me.labWins.AutoSize = True
        Me.labWins.BackColor = System.Drawing.Color.Black
        Me.labWins.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWins.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labWins.Location = New System.Drawing.Point(230, 164)
        Me.labWins.Name = "labWins"
        Me.labWins.Size = New System.Drawing.Size(24, 18)
        Me.labWins.TabIndex = 4
        Me.labWins.Text = "20"
        Me.labWins.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labTeamName3
        '
        Me.labTeamName3.AutoSize = True
        Me.labTeamName3.BackColor = System.Drawing.Color.Black
        Me.labTeamName3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamName3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeamName3.Location = New System.Drawing.Point(221, 93)
        Me.labTeamName3.Name = "labTeamName3"
        Me.labTeamName3.Size = New System.Drawing.Size(85, 16)
        Me.labTeamName3.TabIndex = 3
        Me.labTeamName3.Text = "Team Name"
        '
        'labCoachName
        '
        Me.labCoachName.AutoSize = True
        Me.labCoachName.BackColor = System.Drawing.Color.Black
        Me.labCoachName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachName.Location = New System.Drawing.Point(221, 61)
        Me.labCoachName.Name = "labCoachName"
        Me.labCoachName.Size = New System.Drawing.Size(107, 19)
        Me.labCoachName.TabIndex = 2
        Me.labCoachName.Text = "Coach Name"
        '
        'imgTeamLogo3
        '
        Me.imgTeamLogo3.BackColor = System.Drawing.Color.Black
        Me.imgTeamLogo3.Location = New System.Drawing.Point(107, 60)
        Me.imgTeamLogo3.Name = "imgTeamLogo3"
        Me.imgTeamLogo3.Size = New System.Drawing.Size(31, 31)
        Me.imgTeamLogo3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo3.TabIndex = 1
        Me.imgTeamLogo3.TabStop = False
        '
        'imgCoach
        '
        Me.imgCoach.Location = New System.Drawing.Point(144, 48)
        Me.imgCoach.Name = "imgCoach"
        Me.imgCoach.Size = New System.Drawing.Size(65, 90)
        Me.imgCoach.TabIndex = 0
        Me.imgCoach.TabStop = False
        '
        'fraAward1
        '
        Me.fraAward1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fraAward1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraAward1.Controls.Add(Me.labBPG)
        Me.fraAward1.Controls.Add(Me.labSPG)
        Me.fraAward1.Controls.Add(Me.labInfo)
        Me.fraAward1.Controls.Add(Me.labRPG)
        Me.fraAward1.Controls.Add(Me.labAPG)
        Me.fraAward1.Controls.Add(Me.labPPG)
        Me.fraAward1.Controls.Add(Me.labTeamName)
        Me.fraAward1.Controls.Add(Me.labPlayerName)
        Me.fraAward1.Controls.Add(Me.imgTeamLogo)
        Me.fraAward1.Controls.Add(Me.imgPlayer)
        Me.fraAward1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.fraAward1.Location = New System.Drawing.Point(192, 50)
        Me.fraAward1.Name = "fraAward1"
        Me.fraAward1.Size = New System.Drawing.Size(547, 313)
        Me.fraAward1.TabIndex = 234
        '
        'labBPG
        '
        Me.labBPG.AutoSize = True
        Me.labBPG.BackColor = System.Drawing.Color.Black
        Me.labBPG.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labBPG.Location = New System.Drawing.Point(422, 164)
        Me.labBPG.Name = "labBPG"
        Me.labBPG.Size = New System.Drawing.Size(36, 18)
        Me.labBPG.TabIndex = 9
        Me.labBPG.Text = "10.2"
        Me.labBPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labSPG
        '
        Me.labSPG.AutoSize = True
        Me.labSPG.BackColor = System.Drawing.Color.Black
        Me.labSPG.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labSPG.Location = New System.Drawing.Point(378, 164)
        Me.labSPG.Name = "labSPG"
        Me.labSPG.Size = New System.Drawing.Size(36, 18)
        Me.labSPG.TabIndex = 8
        Me.labSPG.Text = "20.5"
        Me.labSPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labInfo
        '
        Me.labInfo.AutoSize = True
        Me.labInfo.BackColor = System.Drawing.Color.Black
        Me.labInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labInfo.Location = New System.Drawing.Point(223, 122)
        Me.labInfo.Name = "labInfo"
        Me.labInfo.Size = New System.Drawing.Size(52, 16)
        Me.labInfo.TabIndex = 7
        Me.labInfo.Text = "#33 SG"
        '
        'labRPG
        '
        Me.labRPG.AutoSize = True
        Me.labRPG.BackColor = System.Drawing.Color.Black
        Me.labRPG.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRPG.Location = New System.Drawing.Point(334, 164)
        Me.labRPG.Name = "labRPG"
        Me.labRPG.Size = New System.Drawing.Size(36, 18)
        Me.labRPG.TabIndex = 6
        Me.labRPG.Text = "10.2"
        Me.labRPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAPG
        '
        Me.labAPG.AutoSize = True
        Me.labAPG.BackColor = System.Drawing.Color.Black
        Me.labAPG.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAPG.Location = New System.Drawing.Point(290, 164)
        Me.labAPG.Name = "labAPG"
        Me.labAPG.Size = New System.Drawing.Size(36, 18)
        Me.labAPG.TabIndex = 5
        Me.labAPG.Text = "20.5"
        Me.labAPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPPG
        '
        Me.labPPG.AutoSize = True
        Me.labPPG.BackColor = System.Drawing.Color.Black
        Me.labPPG.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPPG.Location = New System.Drawing.Point(246, 164)
        Me.labPPG.Name = "labPPG"
        Me.labPPG.Size = New System.Drawing.Size(36, 18)
        Me.labPPG.TabIndex = 4
        Me.labPPG.Text = "20.5"
        Me.labPPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labTeamName
        '
        Me.labTeamName.AutoSize = True
        Me.labTeamName.BackColor = System.Drawing.Color.Black
        Me.labTeamName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeamName.Location = New System.Drawing.Point(221, 93)
        Me.labTeamName.Name = "labTeamName"
        Me.labTeamName.Size = New System.Drawing.Size(85, 16)
        Me.labTeamName.TabIndex = 3
        Me.labTeamName.Text = "Team Name"
        '
        'labPlayerName
        '
        Me.labPlayerName.AutoSize = True
        Me.labPlayerName.BackColor = System.Drawing.Color.Black
        Me.labPlayerName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPlayerName.Location = New System.Drawing.Point(221, 61)
        Me.labPlayerName.Name = "labPlayerName"
        Me.labPlayerName.Size = New System.Drawing.Size(105, 19)
        Me.labPlayerName.TabIndex = 2
        Me.labPlayerName.Text = "Player Name"
        '
        'imgTeamLogo
        '
        Me.imgTeamLogo.BackColor = System.Drawing.Color.Black
        Me.imgTeamLogo.Location = New System.Drawing.Point(107, 60)
        Me.imgTeamLogo.Name = "imgTeamLogo"
        Me.imgTeamLogo.Size = New System.Drawing.Size(31, 31)
        Me.imgTeamLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo.TabIndex = 1
        Me.imgTeamLogo.TabStop = False
        '
        'imgPlayer
        '
        Me.imgPlayer.Location = New System.Drawing.Point(144, 48)
        Me.imgPlayer.Name = "imgPlayer"
        Me.imgPlayer.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer.TabIndex = 0
        Me.imgPlayer.TabStop = False
        '
        'fraAward2
        '
        Me.fraAward2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fraAward2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraAward2.Controls.Add(Me.labBPG2_4)
        Me.fraAward2.Controls.Add(Me.labSPG2_4)
        Me.fraAward2.Controls.Add(Me.labRPG2_4)
        Me.fraAward2.Controls.Add(Me.labAPG2_4)
        Me.fraAward2.Controls.Add(Me.labPPG2_4)
        Me.fraAward2.Controls.Add(Me.labInfo2_4)
        Me.fraAward2.Controls.Add(Me.labTeamName2_4)
        Me.fraAward2.Controls.Add(Me.imgTeamLogo2_4)
        Me.fraAward2.Controls.Add(Me.imgPlayer2_4)
        Me.fraAward2.Controls.Add(Me.labBPG2_3)
        Me.fraAward2.Controls.Add(Me.labSPG2_3)
        Me.fraAward2.Controls.Add(Me.labRPG2_3)
        Me.fraAward2.Controls.Add(Me.labAPG2_3)
        Me.fraAward2.Controls.Add(Me.labPPG2_3)
        Me.fraAward2.Controls.Add(Me.labInfo2_3)
        Me.fraAward2.Controls.Add(Me.labTeamName2_3)
        Me.fraAward2.Controls.Add(Me.imgTeamLogo2_3)
        Me.fraAward2.Controls.Add(Me.imgPlayer2_3)
        Me.fraAward2.Controls.Add(Me.labBPG2_2)
        Me.fraAward2.Controls.Add(Me.labSPG2_2)
        Me.fraAward2.Controls.Add(Me.labRPG2_2)
        Me.fraAward2.Controls.Add(Me.labAPG2_2)
        Me.fraAward2.Controls.Add(Me.labPPG2_2)
        Me.fraAward2.Controls.Add(Me.labInfo2_2)
        Me.fraAward2.Controls.Add(Me.labTeamName2_2)
        Me.fraAward2.Controls.Add(Me.imgTeamLogo2_2)
        Me.fraAward2.Controls.Add(Me.imgPlayer2_2)
        Me.fraAward2.Controls.Add(Me.labBPG2_1)
        Me.fraAward2.Controls.Add(Me.labSPG2_1)
        Me.fraAward2.Controls.Add(Me.labRPG2_1)
        Me.fraAward2.Controls.Add(Me.labAPG2_1)
        Me.fraAward2.Controls.Add(Me.labPPG2_1)
        Me.fraAward2.Controls.Add(Me.labInfo2_1)
        Me.fraAward2.Controls.Add(Me.labTeamName2_1)
        Me.fraAward2.Controls.Add(Me.imgTeamLogo2_1)
        Me.fraAward2.Controls.Add(Me.imgPlayer2_1)
        Me.fraAward2.Controls.Add(Me.labBPG2_0)
        Me.fraAward2.Controls.Add(Me.labSPG2_0)
        Me.fraAward2.Controls.Add(Me.labRPG2_0)
        Me.fraAward2.Controls.Add(Me.labAPG2_0)
        Me.fraAward2.Controls.Add(Me.labPPG2_0)
        Me.fraAward2.Controls.Add(Me.labInfo2_0)
        Me.fraAward2.Controls.Add(Me.labTeamName2_0)
        Me.fraAward2.Controls.Add(Me.imgTeamLogo2_0)
        Me.fraAward2.Controls.Add(Me.imgPlayer2_0)
        Me.fraAward2.Controls.Add(Me.labPlayerName2_4)
        Me.fraAward2.Controls.Add(Me.labPlayerName2_3)
        Me.fraAward2.Controls.Add(Me.labPlayerName2_2)
        Me.fraAward2.Controls.Add(Me.labPlayerName2_1)
        Me.fraAward2.Controls.Add(Me.labPlayerName2_0)
        Me.fraAward2.Controls.Add(Me.labBPG2_5)
        Me.fraAward2.Controls.Add(Me.labSPG2_5)
        Me.fraAward2.Controls.Add(Me.labInfo2_5)
        Me.fraAward2.Controls.Add(Me.labRPG2_5)
        Me.fraAward2.Controls.Add(Me.labAPG2_5)
        Me.fraAward2.Controls.Add(Me.labPPG2_5)
        Me.fraAward2.Controls.Add(Me.labTeamName2_5)
        Me.fraAward2.Controls.Add(Me.labPlayerName2_5)
        Me.fraAward2.Controls.Add(Me.imgTeamLogo2_5)
        Me.fraAward2.Controls.Add(Me.imgPlayer2_5)
        Me.fraAward2.Location = New System.Drawing.Point(104, 50)
        Me.fraAward2.Name = "fraAward2"
        Me.fraAward2.Size = New System.Drawing.Size(635, 313)
        Me.fraAward2.TabIndex = 235
        '
        'labBPG2_4
        '
        Me.labBPG2_4.AutoSize = True
        Me.labBPG2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG2_4.ForeColor = System.Drawing.Color.Yellow
        Me.labBPG2_4.Location = New System.Drawing.Point(321, 414)
        Me.labBPG2_4.Name = "labBPG2_4"
        Me.labBPG2_4.Size = New System.Drawing.Size(28, 14)
        Me.labBPG2_4.TabIndex = 64
        Me.labBPG2_4.Text = "10.2"
        Me.labBPG2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labBPG2_4.Visible = False
        '
        'labSPG2_4
        '
        Me.labSPG2_4.AutoSize = True
        Me.labSPG2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG2_4.ForeColor = System.Drawing.Color.Yellow
        Me.labSPG2_4.Location = New System.Drawing.Point(321, 400)
        Me.labSPG2_4.Name = "labSPG2_4"
        Me.labSPG2_4.Size = New System.Drawing.Size(28, 14)
        Me.labSPG2_4.TabIndex = 63
        Me.labSPG2_4.Text = "20.5"
        Me.labSPG2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labSPG2_4.Visible = False
        '
        'labRPG2_4
        '
        Me.labRPG2_4.AutoSize = True
        Me.labRPG2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG2_4.ForeColor = System.Drawing.Color.Yellow
        Me.labRPG2_4.Location = New System.Drawing.Point(321, 386)
        Me.labRPG2_4.Name = "labRPG2_4"
        Me.labRPG2_4.Size = New System.Drawing.Size(28, 14)
        Me.labRPG2_4.TabIndex = 62
        Me.labRPG2_4.Text = "10.2"
        Me.labRPG2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labRPG2_4.Visible = False
        '
        'labAPG2_4
        '
        Me.labAPG2_4.AutoSize = True
        Me.labAPG2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG2_4.ForeColor = System.Drawing.Color.Yellow
        Me.labAPG2_4.Location = New System.Drawing.Point(321, 372)
        Me.labAPG2_4.Name = "labAPG2_4"
        Me.labAPG2_4.Size = New System.Drawing.Size(28, 14)
        Me.labAPG2_4.TabIndex = 61
        Me.labAPG2_4.Text = "20.5"
        Me.labAPG2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labAPG2_4.Visible = False
        '
        'labPPG2_4
        '
        Me.labPPG2_4.AutoSize = True
        Me.labPPG2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG2_4.ForeColor = System.Drawing.Color.Yellow
        Me.labPPG2_4.Location = New System.Drawing.Point(321, 358)
        Me.labPPG2_4.Name = "labPPG2_4"
        Me.labPPG2_4.Size = New System.Drawing.Size(28, 14)
        Me.labPPG2_4.TabIndex = 60
        Me.labPPG2_4.Text = "20.5"
        Me.labPPG2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labPPG2_4.Visible = False
        '
        'labInfo2_4
        '
        Me.labInfo2_4.AutoSize = True
        Me.labInfo2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo2_4.ForeColor = System.Drawing.Color.Yellow
        Me.labInfo2_4.Location = New System.Drawing.Point(321, 344)
        Me.labInfo2_4.Name = "labInfo2_4"
        Me.labInfo2_4.Size = New System.Drawing.Size(43, 14)
        Me.labInfo2_4.TabIndex = 59
        Me.labInfo2_4.Text = "#33 SG"
        Me.labInfo2_4.Visible = False
        '
        'labTeamName2_4
        '
        Me.labTeamName2_4.AutoSize = True
        Me.labTeamName2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamName2_4.ForeColor = System.Drawing.Color.Yellow
        Me.labTeamName2_4.Location = New System.Drawing.Point(321, 330)
        Me.labTeamName2_4.Name = "labTeamName2_4"
        Me.labTeamName2_4.Size = New System.Drawing.Size(72, 14)
        Me.labTeamName2_4.TabIndex = 58
        Me.labTeamName2_4.Text = "Team Name"
        Me.labTeamName2_4.Visible = False
        '
        'imgTeamLogo2_4
        '
        Me.imgTeamLogo2_4.Location = New System.Drawing.Point(261, 316)
        Me.imgTeamLogo2_4.Name = "imgTeamLogo2_4"
        Me.imgTeamLogo2_4.Size = New System.Drawing.Size(31, 31)
        Me.imgTeamLogo2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo2_4.TabIndex = 56
        Me.imgTeamLogo2_4.TabStop = False
        Me.imgTeamLogo2_4.Visible = False
        '
        'imgPlayer2_4
        '
        Me.imgPlayer2_4.Location = New System.Drawing.Point(250, 345)
        Me.imgPlayer2_4.Name = "imgPlayer2_4"
        Me.imgPlayer2_4.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer2_4.TabIndex = 55
        Me.imgPlayer2_4.TabStop = False
        Me.imgPlayer2_4.Visible = False
        '
        'labBPG2_3
        '
        Me.labBPG2_3.AutoSize = True
        Me.labBPG2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG2_3.ForeColor = System.Drawing.Color.Yellow
        Me.labBPG2_3.Location = New System.Drawing.Point(158, 414)
        Me.labBPG2_3.Name = "labBPG2_3"
        Me.labBPG2_3.Size = New System.Drawing.Size(28, 14)
        Me.labBPG2_3.TabIndex = 54
        Me.labBPG2_3.Text = "10.2"
        Me.labBPG2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labBPG2_3.Visible = False
        '
        'labSPG2_3
        '
        Me.labSPG2_3.AutoSize = True
        Me.labSPG2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG2_3.ForeColor = System.Drawing.Color.Yellow
        Me.labSPG2_3.Location = New System.Drawing.Point(158, 400)
        Me.labSPG2_3.Name = "labSPG2_3"
        Me.labSPG2_3.Size = New System.Drawing.Size(28, 14)
        Me.labSPG2_3.TabIndex = 53
        Me.labSPG2_3.Text = "20.5"
        Me.labSPG2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labSPG2_3.Visible = False
        '
        'labRPG2_3
        '
        Me.labRPG2_3.AutoSize = True
        Me.labRPG2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG2_3.ForeColor = System.Drawing.Color.Yellow
        Me.labRPG2_3.Location = New System.Drawing.Point(158, 386)
        Me.labRPG2_3.Name = "labRPG2_3"
        Me.labRPG2_3.Size = New System.Drawing.Size(28, 14)
        Me.labRPG2_3.TabIndex = 52
        Me.labRPG2_3.Text = "10.2"
        Me.labRPG2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labRPG2_3.Visible = False
        '
        'labAPG2_3
        '
        Me.labAPG2_3.AutoSize = True
        Me.labAPG2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG2_3.ForeColor = System.Drawing.Color.Yellow
        Me.labAPG2_3.Location = New System.Drawing.Point(158, 372)
        Me.labAPG2_3.Name = "labAPG2_3"
        Me.labAPG2_3.Size = New System.Drawing.Size(28, 14)
        Me.labAPG2_3.TabIndex = 51
        Me.labAPG2_3.Text = "20.5"
        Me.labAPG2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labAPG2_3.Visible = False
        '
        'labPPG2_3
        '
        Me.labPPG2_3.AutoSize = True
        Me.labPPG2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG2_3.ForeColor = System.Drawing.Color.Yellow
        Me.labPPG2_3.Location = New System.Drawing.Point(158, 358)
        Me.labPPG2_3.Name = "labPPG2_3"
        Me.labPPG2_3.Size = New System.Drawing.Size(28, 14)
        Me.labPPG2_3.TabIndex = 50
        Me.labPPG2_3.Text = "20.5"
        Me.labPPG2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labPPG2_3.Visible = False
        '
        'labInfo2_3
        '
        Me.labInfo2_3.AutoSize = True
        Me.labInfo2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo2_3.ForeColor = System.Drawing.Color.Yellow
        Me.labInfo2_3.Location = New System.Drawing.Point(158, 344)
        Me.labInfo2_3.Name = "labInfo2_3"
        Me.labInfo2_3.Size = New System.Drawing.Size(43, 14)
        Me.labInfo2_3.TabIndex = 49
        Me.labInfo2_3.Text = "#33 SG"
        Me.labInfo2_3.Visible = False
        '
        'labTeamName2_3
        '
        Me.labTeamName2_3.AutoSize = True
        Me.labTeamName2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamName2_3.ForeColor = System.Drawing.Color.Yellow
        Me.labTeamName2_3.Location = New System.Drawing.Point(158, 330)
        Me.labTeamName2_3.Name = "labTeamName2_3"
        Me.labTeamName2_3.Size = New System.Drawing.Size(72, 14)
        Me.labTeamName2_3.TabIndex = 48
        Me.labTeamName2_3.Text = "Team Name"
        Me.labTeamName2_3.Visible = False
        '
        'imgTeamLogo2_3
        '
        Me.imgTeamLogo2_3.Location = New System.Drawing.Point(98, 316)
        Me.imgTeamLogo2_3.Name = "imgTeamLogo2_3"
        Me.imgTeamLogo2_3.Size = New System.Drawing.Size(31, 31)
        Me.imgTeamLogo2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo2_3.TabIndex = 46
        Me.imgTeamLogo2_3.TabStop = False
        Me.imgTeamLogo2_3.Visible = False
        '
        'imgPlayer2_3
        '
        Me.imgPlayer2_3.Location = New System.Drawing.Point(87, 345)
        Me.imgPlayer2_3.Name = "imgPlayer2_3"
        Me.imgPlayer2_3.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer2_3.TabIndex = 45
        Me.imgPlayer2_3.TabStop = False
        Me.imgPlayer2_3.Visible = False
        '
        'labBPG2_2
        '
        Me.labBPG2_2.AutoSize = True
        Me.labBPG2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG2_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labBPG2_2.Location = New System.Drawing.Point(344, 288)
        Me.labBPG2_2.Name = "labBPG2_2"
        Me.labBPG2_2.Size = New System.Drawing.Size(28, 14)
        Me.labBPG2_2.TabIndex = 44
        Me.labBPG2_2.Text = "10.2"
        Me.labBPG2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labBPG2_2.Visible = False
        '
        'labSPG2_2
        '
        Me.labSPG2_2.AutoSize = True
        Me.labSPG2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG2_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labSPG2_2.Location = New System.Drawing.Point(344, 274)
        Me.labSPG2_2.Name = "labSPG2_2"
        Me.labSPG2_2.Size = New System.Drawing.Size(28, 14)
        Me.labSPG2_2.TabIndex = 43
        Me.labSPG2_2.Text = "20.5"
        Me.labSPG2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labSPG2_2.Visible = False
        '
        'labRPG2_2
        '
        Me.labRPG2_2.AutoSize = True
        Me.labRPG2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG2_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRPG2_2.Location = New System.Drawing.Point(344, 260)
        Me.labRPG2_2.Name = "labRPG2_2"
        Me.labRPG2_2.Size = New System.Drawing.Size(28, 14)
        Me.labRPG2_2.TabIndex = 42
        Me.labRPG2_2.Text = "10.2"
        Me.labRPG2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labRPG2_2.Visible = False
        '
        'labAPG2_2
        '
        Me.labAPG2_2.AutoSize = True
        Me.labAPG2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG2_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAPG2_2.Location = New System.Drawing.Point(344, 246)
        Me.labAPG2_2.Name = "labAPG2_2"
        Me.labAPG2_2.Size = New System.Drawing.Size(28, 14)
        Me.labAPG2_2.TabIndex = 41
        Me.labAPG2_2.Text = "20.5"
        Me.labAPG2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labAPG2_2.Visible = False
        '
        'labPPG2_2
        '
        Me.labPPG2_2.AutoSize = True
        Me.labPPG2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG2_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPPG2_2.Location = New System.Drawing.Point(344, 232)
        Me.labPPG2_2.Name = "labPPG2_2"
        Me.labPPG2_2.Size = New System.Drawing.Size(28, 14)
        Me.labPPG2_2.TabIndex = 40
        Me.labPPG2_2.Text = "20.5"
        Me.labPPG2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labPPG2_2.Visible = False
        '
        'labInfo2_2
        '
        Me.labInfo2_2.AutoSize = True
        Me.labInfo2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo2_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labInfo2_2.Location = New System.Drawing.Point(344, 218)
        Me.labInfo2_2.Name = "labInfo2_2"
        Me.labInfo2_2.Size = New System.Drawing.Size(43, 14)
        Me.labInfo2_2.TabIndex = 39
        Me.labInfo2_2.Text = "#33 SG"
        Me.labInfo2_2.Visible = False
        '
        'labTeamName2_2
        '
        Me.labTeamName2_2.AutoSize = True
        Me.labTeamName2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamName2_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeamName2_2.Location = New System.Drawing.Point(344, 204)
        Me.labTeamName2_2.Name = "labTeamName2_2"
        Me.labTeamName2_2.Size = New System.Drawing.Size(72, 14)
        Me.labTeamName2_2.TabIndex = 38
        Me.labTeamName2_2.Text = "Team Name"
        Me.labTeamName2_2.Visible = False
        '
        'imgTeamLogo2_2
        '
        Me.imgTeamLogo2_2.Location = New System.Drawing.Point(284, 190)
        Me.imgTeamLogo2_2.Name = "imgTeamLogo2_2"
        Me.imgTeamLogo2_2.Size = New System.Drawing.Size(31, 31)
        Me.imgTeamLogo2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo2_2.TabIndex = 36
        Me.imgTeamLogo2_2.TabStop = False
        Me.imgTeamLogo2_2.Visible = False
        '
        'imgPlayer2_2
        '
        Me.imgPlayer2_2.Location = New System.Drawing.Point(273, 219)
        Me.imgPlayer2_2.Name = "imgPlayer2_2"
        Me.imgPlayer2_2.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer2_2.TabIndex = 35
        Me.imgPlayer2_2.TabStop = False
        Me.imgPlayer2_2.Visible = False
        '
        'labBPG2_1
        '
        Me.labBPG2_1.AutoSize = True
        Me.labBPG2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG2_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labBPG2_1.Location = New System.Drawing.Point(216, 289)
        Me.labBPG2_1.Name = "labBPG2_1"
        Me.labBPG2_1.Size = New System.Drawing.Size(28, 14)
        Me.labBPG2_1.TabIndex = 34
        Me.labBPG2_1.Text = "10.2"
        Me.labBPG2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labBPG2_1.Visible = False
        '
        'labSPG2_1
        '
        Me.labSPG2_1.AutoSize = True
        Me.labSPG2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG2_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labSPG2_1.Location = New System.Drawing.Point(216, 275)
        Me.labSPG2_1.Name = "labSPG2_1"
        Me.labSPG2_1.Size = New System.Drawing.Size(28, 14)
        Me.labSPG2_1.TabIndex = 33
        Me.labSPG2_1.Text = "20.5"
        Me.labSPG2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labSPG2_1.Visible = False
        '
        'labRPG2_1
        '
        Me.labRPG2_1.AutoSize = True
        Me.labRPG2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG2_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRPG2_1.Location = New System.Drawing.Point(216, 261)
        Me.labRPG2_1.Name = "labRPG2_1"
        Me.labRPG2_1.Size = New System.Drawing.Size(28, 14)
        Me.labRPG2_1.TabIndex = 32
        Me.labRPG2_1.Text = "10.2"
        Me.labRPG2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labRPG2_1.Visible = False
        '
        'labAPG2_1
        '
        Me.labAPG2_1.AutoSize = True
        Me.labAPG2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG2_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAPG2_1.Location = New System.Drawing.Point(216, 247)
        Me.labAPG2_1.Name = "labAPG2_1"
        Me.labAPG2_1.Size = New System.Drawing.Size(28, 14)
        Me.labAPG2_1.TabIndex = 31
        Me.labAPG2_1.Text = "20.5"
        Me.labAPG2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labAPG2_1.Visible = False
        '
        'labPPG2_1
        '
        Me.labPPG2_1.AutoSize = True
        Me.labPPG2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG2_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPPG2_1.Location = New System.Drawing.Point(216, 233)
        Me.labPPG2_1.Name = "labPPG2_1"
        Me.labPPG2_1.Size = New System.Drawing.Size(28, 14)
        Me.labPPG2_1.TabIndex = 30
        Me.labPPG2_1.Text = "20.5"
        Me.labPPG2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labPPG2_1.Visible = False
        '
        'labInfo2_1
        '
        Me.labInfo2_1.AutoSize = True
        Me.labInfo2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo2_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labInfo2_1.Location = New System.Drawing.Point(216, 219)
        Me.labInfo2_1.Name = "labInfo2_1"
        Me.labInfo2_1.Size = New System.Drawing.Size(43, 14)
        Me.labInfo2_1.TabIndex = 29
        Me.labInfo2_1.Text = "#33 SG"
        Me.labInfo2_1.Visible = False
        '
        'labTeamName2_1
        '
        Me.labTeamName2_1.AutoSize = True
        Me.labTeamName2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamName2_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeamName2_1.Location = New System.Drawing.Point(216, 205)
        Me.labTeamName2_1.Name = "labTeamName2_1"
        Me.labTeamName2_1.Size = New System.Drawing.Size(72, 14)
        Me.labTeamName2_1.TabIndex = 28
        Me.labTeamName2_1.Text = "Team Name"
        Me.labTeamName2_1.Visible = False
        '
        'imgTeamLogo2_1
        '
        Me.imgTeamLogo2_1.Location = New System.Drawing.Point(156, 191)
        Me.imgTeamLogo2_1.Name = "imgTeamLogo2_1"
        Me.imgTeamLogo2_1.Size = New System.Drawing.Size(31, 31)
        Me.imgTeamLogo2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo2_1.TabIndex = 26
        Me.imgTeamLogo2_1.TabStop = False
        Me.imgTeamLogo2_1.Visible = False
        '
        'imgPlayer2_1
        '
        Me.imgPlayer2_1.Location = New System.Drawing.Point(145, 220)
        Me.imgPlayer2_1.Name = "imgPlayer2_1"
        Me.imgPlayer2_1.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer2_1.TabIndex = 25
        Me.imgPlayer2_1.TabStop = False
        Me.imgPlayer2_1.Visible = False
        '
        'labBPG2_0
        '
        Me.labBPG2_0.AutoSize = True
        Me.labBPG2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG2_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labBPG2_0.Location = New System.Drawing.Point(86, 289)
        Me.labBPG2_0.Name = "labBPG2_0"
        Me.labBPG2_0.Size = New System.Drawing.Size(28, 14)
        Me.labBPG2_0.TabIndex = 24
        Me.labBPG2_0.Text = "10.2"
        Me.labBPG2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labBPG2_0.Visible = False
        '
        'labSPG2_0
        '
        Me.labSPG2_0.AutoSize = True
        Me.labSPG2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG2_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labSPG2_0.Location = New System.Drawing.Point(86, 275)
        Me.labSPG2_0.Name = "labSPG2_0"
        Me.labSPG2_0.Size = New System.Drawing.Size(28, 14)
        Me.labSPG2_0.TabIndex = 23
        Me.labSPG2_0.Text = "20.5"
        Me.labSPG2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labSPG2_0.Visible = False
        '
        'labRPG2_0
        '
        Me.labRPG2_0.AutoSize = True
        Me.labRPG2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG2_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRPG2_0.Location = New System.Drawing.Point(86, 261)
        Me.labRPG2_0.Name = "labRPG2_0"
        Me.labRPG2_0.Size = New System.Drawing.Size(28, 14)
        Me.labRPG2_0.TabIndex = 22
        Me.labRPG2_0.Text = "10.2"
        Me.labRPG2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labRPG2_0.Visible = False
        '
        'labAPG2_0
        '
        Me.labAPG2_0.AutoSize = True
        Me.labAPG2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG2_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAPG2_0.Location = New System.Drawing.Point(86, 247)
        Me.labAPG2_0.Name = "labAPG2_0"
        Me.labAPG2_0.Size = New System.Drawing.Size(28, 14)
        Me.labAPG2_0.TabIndex = 21
        Me.labAPG2_0.Text = "20.5"
        Me.labAPG2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labAPG2_0.Visible = False
        '
        'labPPG2_0
        '
        Me.labPPG2_0.AutoSize = True
        Me.labPPG2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG2_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPPG2_0.Location = New System.Drawing.Point(86, 233)
        Me.labPPG2_0.Name = "labPPG2_0"
        Me.labPPG2_0.Size = New System.Drawing.Size(28, 14)
        Me.labPPG2_0.TabIndex = 20
        Me.labPPG2_0.Text = "20.5"
        Me.labPPG2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labPPG2_0.Visible = False
        '
        'labInfo2_0
        '
        Me.labInfo2_0.AutoSize = True
        Me.labInfo2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo2_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labInfo2_0.Location = New System.Drawing.Point(86, 219)
        Me.labInfo2_0.Name = "labInfo2_0"
        Me.labInfo2_0.Size = New System.Drawing.Size(43, 14)
        Me.labInfo2_0.TabIndex = 19
        Me.labInfo2_0.Text = "#33 SG"
        Me.labInfo2_0.Visible = False
        '
        'labTeamName2_0
        '
        Me.labTeamName2_0.AutoSize = True
        Me.labTeamName2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamName2_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeamName2_0.Location = New System.Drawing.Point(86, 205)
        Me.labTeamName2_0.Name = "labTeamName2_0"
        Me.labTeamName2_0.Size = New System.Drawing.Size(72, 14)
        Me.labTeamName2_0.TabIndex = 18
        Me.labTeamName2_0.Text = "Team Name"
        Me.labTeamName2_0.Visible = False
        '
        'imgTeamLogo2_0
        '
        Me.imgTeamLogo2_0.Location = New System.Drawing.Point(26, 191)
        Me.imgTeamLogo2_0.Name = "imgTeamLogo2_0"
        Me.imgTeamLogo2_0.Size = New System.Drawing.Size(31, 31)
        Me.imgTeamLogo2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo2_0.TabIndex = 16
        Me.imgTeamLogo2_0.TabStop = False
        Me.imgTeamLogo2_0.Visible = False
        '
        'imgPlayer2_0
        '
        Me.imgPlayer2_0.Location = New System.Drawing.Point(15, 220)
        Me.imgPlayer2_0.Name = "imgPlayer2_0"
        Me.imgPlayer2_0.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer2_0.TabIndex = 15
        Me.imgPlayer2_0.TabStop = False
        Me.imgPlayer2_0.Visible = False
        '
        'labPlayerName2_4
        '
        Me.labPlayerName2_4.AutoSize = True
        Me.labPlayerName2_4.BackColor = System.Drawing.Color.Black
        Me.labPlayerName2_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName2_4.ForeColor = System.Drawing.Color.White
        Me.labPlayerName2_4.Location = New System.Drawing.Point(49, 126)
        Me.labPlayerName2_4.Name = "labPlayerName2_4"
        Me.labPlayerName2_4.Size = New System.Drawing.Size(90, 16)
        Me.labPlayerName2_4.TabIndex = 14
        Me.labPlayerName2_4.Text = "Player Name"
        '
        'labPlayerName2_3
        '
        Me.labPlayerName2_3.AutoSize = True
        Me.labPlayerName2_3.BackColor = System.Drawing.Color.Black
        Me.labPlayerName2_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName2_3.ForeColor = System.Drawing.Color.White
        Me.labPlayerName2_3.Location = New System.Drawing.Point(49, 106)
        Me.labPlayerName2_3.Name = "labPlayerName2_3"
        Me.labPlayerName2_3.Size = New System.Drawing.Size(90, 16)
        Me.labPlayerName2_3.TabIndex = 13
        Me.labPlayerName2_3.Text = "Player Name"
        '
        'labPlayerName2_2
        '
        Me.labPlayerName2_2.AutoSize = True
        Me.labPlayerName2_2.BackColor = System.Drawing.Color.Black
        Me.labPlayerName2_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName2_2.ForeColor = System.Drawing.Color.White
        Me.labPlayerName2_2.Location = New System.Drawing.Point(49, 86)
        Me.labPlayerName2_2.Name = "labPlayerName2_2"
        Me.labPlayerName2_2.Size = New System.Drawing.Size(90, 16)
        Me.labPlayerName2_2.TabIndex = 12
        Me.labPlayerName2_2.Text = "Player Name"
        '
        'labPlayerName2_1
        '
        Me.labPlayerName2_1.AutoSize = True
        Me.labPlayerName2_1.BackColor = System.Drawing.Color.Black
        Me.labPlayerName2_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName2_1.ForeColor = System.Drawing.Color.White
        Me.labPlayerName2_1.Location = New System.Drawing.Point(49, 66)
        Me.labPlayerName2_1.Name = "labPlayerName2_1"
        Me.labPlayerName2_1.Size = New System.Drawing.Size(90, 16)
        Me.labPlayerName2_1.TabIndex = 11
        Me.labPlayerName2_1.Text = "Player Name"
        '
        'labPlayerName2_0
        '
        Me.labPlayerName2_0.AutoSize = True
        Me.labPlayerName2_0.BackColor = System.Drawing.Color.Black
        Me.labPlayerName2_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName2_0.ForeColor = System.Drawing.Color.White
        Me.labPlayerName2_0.Location = New System.Drawing.Point(49, 46)
        Me.labPlayerName2_0.Name = "labPlayerName2_0"
        Me.labPlayerName2_0.Size = New System.Drawing.Size(90, 16)
        Me.labPlayerName2_0.TabIndex = 10
        Me.labPlayerName2_0.Text = "Player Name"
        '
        'labBPG2_5
        '
        Me.labBPG2_5.AutoSize = True
        Me.labBPG2_5.BackColor = System.Drawing.Color.Black
        Me.labBPG2_5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG2_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labBPG2_5.Location = New System.Drawing.Point(510, 162)
        Me.labBPG2_5.Name = "labBPG2_5"
        Me.labBPG2_5.Size = New System.Drawing.Size(36, 18)
        Me.labBPG2_5.TabIndex = 9
        Me.labBPG2_5.Text = "10.2"
        Me.labBPG2_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labSPG2_5
        '
        Me.labSPG2_5.AutoSize = True
        Me.labSPG2_5.BackColor = System.Drawing.Color.Black
        Me.labSPG2_5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG2_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labSPG2_5.Location = New System.Drawing.Point(466, 162)
        Me.labSPG2_5.Name = "labSPG2_5"
        Me.labSPG2_5.Size = New System.Drawing.Size(36, 18)
        Me.labSPG2_5.TabIndex = 8
        Me.labSPG2_5.Text = "20.5"
        Me.labSPG2_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labInfo2_5
        '
        Me.labInfo2_5.AutoSize = True
        Me.labInfo2_5.BackColor = System.Drawing.Color.Black
        Me.labInfo2_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo2_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labInfo2_5.Location = New System.Drawing.Point(313, 124)
        Me.labInfo2_5.Name = "labInfo2_5"
        Me.labInfo2_5.Size = New System.Drawing.Size(52, 16)
        Me.labInfo2_5.TabIndex = 7
        Me.labInfo2_5.Text = "#33 SG"
        '
        'labRPG2_5
        '
        Me.labRPG2_5.AutoSize = True
        Me.labRPG2_5.BackColor = System.Drawing.Color.Black
        Me.labRPG2_5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG2_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRPG2_5.Location = New System.Drawing.Point(422, 162)
        Me.labRPG2_5.Name = "labRPG2_5"
        Me.labRPG2_5.Size = New System.Drawing.Size(36, 18)
        Me.labRPG2_5.TabIndex = 6
        Me.labRPG2_5.Text = "10.2"
        Me.labRPG2_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAPG2_5
        '
        Me.labAPG2_5.AutoSize = True
        Me.labAPG2_5.BackColor = System.Drawing.Color.Black
        Me.labAPG2_5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG2_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAPG2_5.Location = New System.Drawing.Point(378, 162)
        Me.labAPG2_5.Name = "labAPG2_5"
        Me.labAPG2_5.Size = New System.Drawing.Size(36, 18)
        Me.labAPG2_5.TabIndex = 5
        Me.labAPG2_5.Text = "20.5"
        Me.labAPG2_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPPG2_5
        '
        Me.labPPG2_5.AutoSize = True
        Me.labPPG2_5.BackColor = System.Drawing.Color.Black
        Me.labPPG2_5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG2_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPPG2_5.Location = New System.Drawing.Point(334, 162)
        Me.labPPG2_5.Name = "labPPG2_5"
        Me.labPPG2_5.Size = New System.Drawing.Size(36, 18)
        Me.labPPG2_5.TabIndex = 4
        Me.labPPG2_5.Text = "20.5"
        Me.labPPG2_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labTeamName2_5
        '
        Me.labTeamName2_5.AutoSize = True
        Me.labTeamName2_5.BackColor = System.Drawing.Color.Black
        Me.labTeamName2_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamName2_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeamName2_5.Location = New System.Drawing.Point(311, 95)
        Me.labTeamName2_5.Name = "labTeamName2_5"
        Me.labTeamName2_5.Size = New System.Drawing.Size(85, 16)
        Me.labTeamName2_5.TabIndex = 3
        Me.labTeamName2_5.Text = "Team Name"
        '
        'labPlayerName2_5
        '
        Me.labPlayerName2_5.AutoSize = True
        Me.labPlayerName2_5.BackColor = System.Drawing.Color.Black
        Me.labPlayerName2_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName2_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPlayerName2_5.Location = New System.Drawing.Point(311, 63)
        Me.labPlayerName2_5.Name = "labPlayerName2_5"
        Me.labPlayerName2_5.Size = New System.Drawing.Size(105, 19)
        Me.labPlayerName2_5.TabIndex = 2
        Me.labPlayerName2_5.Text = "Player Name"
        '
        'imgTeamLogo2_5
        '
        Me.imgTeamLogo2_5.BackColor = System.Drawing.Color.Black
        Me.imgTeamLogo2_5.Location = New System.Drawing.Point(197, 62)
        Me.imgTeamLogo2_5.Name = "imgTeamLogo2_5"
        Me.imgTeamLogo2_5.Size = New System.Drawing.Size(31, 31)
        Me.imgTeamLogo2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo2_5.TabIndex = 1
        Me.imgTeamLogo2_5.TabStop = False
        '
        'imgPlayer2_5
        '
        Me.imgPlayer2_5.Location = New System.Drawing.Point(234, 50)
        Me.imgPlayer2_5.Name = "imgPlayer2_5"
        Me.imgPlayer2_5.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer2_5.TabIndex = 0
        Me.imgPlayer2_5.TabStop = False
        '
        'frmAwards
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.Controls.Add(Me.imgLogo2)
        Me.Controls.Add(Me.imgLogo)
        Me.Controls.Add(Me.cmbLeague)
        Me.Controls.Add(Me.cmbAward)
        Me.Controls.Add(Me.butContinue)
        Me.Controls.Add(Me.fraAward3)
        Me.Controls.Add(Me.fraAward1)
        Me.Controls.Add(Me.fraAward2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAwards"
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAward3.ResumeLayout(False)
        Me.fraAward3.PerformLayout()
        CType(Me.imgTeamLogo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCoach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAward1.ResumeLayout(False)
        Me.fraAward1.PerformLayout()
        CType(Me.imgTeamLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAward2.ResumeLayout(False)
        Me.fraAward2.PerformLayout()
        CType(Me.imgTeamLogo2_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer2_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo2_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer2_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo2_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer2_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo2_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer2_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
