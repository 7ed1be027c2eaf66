Partial Class frmPlayerCard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlayerCard))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtPID = New System.Windows.Forms.TextBox()
        Me.labPosNum = New System.Windows.Forms.Label()
        Me.labPlayerName = New System.Windows.Forms.Label()
        Me.labTeamName = New System.Windows.Forms.Label()
        Me.imgPlayer = New System.Windows.Forms.PictureBox()
        Me.imgLogo0 = New System.Windows.Forms.PictureBox()
        Me.labHT = New System.Windows.Forms.Label()
        Me.labWT = New System.Windows.Forms.Label()
        Me.labAge = New System.Windows.Forms.Label()
        Me.labExperience = New System.Windows.Forms.Label()
        Me.labStatus = New System.Windows.Forms.Label()
        Me.labDraftPick = New System.Windows.Forms.Label()
        Me.labDraftRound = New System.Windows.Forms.Label()
        Me.labCollege = New System.Windows.Forms.Label()
        Me.imgRelationship0 = New System.Windows.Forms.PictureBox()
        Me.imgRelationship1 = New System.Windows.Forms.PictureBox()
        Me.imgRelationship2 = New System.Windows.Forms.PictureBox()
        Me.imgCurrent = New System.Windows.Forms.PictureBox()
        Me.imgPotential = New System.Windows.Forms.PictureBox()
        Me.labPPG = New System.Windows.Forms.Label()
        Me.labAPG = New System.Windows.Forms.Label()
        Me.labRPG = New System.Windows.Forms.Label()
        Me.labSPG = New System.Windows.Forms.Label()
        Me.labBPG = New System.Windows.Forms.Label()
        Me.imgCurrentRating0 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating1 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating2 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating3 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating4 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating5 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating6 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating7 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating14 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating13 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating12 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating11 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating10 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating9 = New System.Windows.Forms.PictureBox()
        Me.imgCurrentRating8 = New System.Windows.Forms.PictureBox()
        Me.labCurrentRating0 = New System.Windows.Forms.Label()
        Me.labPotentialRating0 = New System.Windows.Forms.Label()
        Me.labPotentialRating1 = New System.Windows.Forms.Label()
        Me.labCurrentRating1 = New System.Windows.Forms.Label()
        Me.labPotentialRating2 = New System.Windows.Forms.Label()
        Me.labCurrentRating2 = New System.Windows.Forms.Label()
        Me.labPotentialRating3 = New System.Windows.Forms.Label()
        Me.labCurrentRating3 = New System.Windows.Forms.Label()
        Me.labPotentialRating4 = New System.Windows.Forms.Label()
        Me.labCurrentRating4 = New System.Windows.Forms.Label()
        Me.labPotentialRating5 = New System.Windows.Forms.Label()
        Me.labCurrentRating5 = New System.Windows.Forms.Label()
        Me.labPotentialRating6 = New System.Windows.Forms.Label()
        Me.labCurrentRating6 = New System.Windows.Forms.Label()
        Me.labPotentialRating13 = New System.Windows.Forms.Label()
        Me.labCurrentRating13 = New System.Windows.Forms.Label()
        Me.labPotentialRating12 = New System.Windows.Forms.Label()
        Me.labCurrentRating12 = New System.Windows.Forms.Label()
        Me.labPotentialRating11 = New System.Windows.Forms.Label()
        Me.labCurrentRating11 = New System.Windows.Forms.Label()
        Me.labPotentialRating10 = New System.Windows.Forms.Label()
        Me.labCurrentRating10 = New System.Windows.Forms.Label()
        Me.labPotentialRating9 = New System.Windows.Forms.Label()
        Me.labCurrentRating9 = New System.Windows.Forms.Label()
        Me.labPotentialRating8 = New System.Windows.Forms.Label()
        Me.labCurrentRating8 = New System.Windows.Forms.Label()
        Me.labPotentialRating7 = New System.Windows.Forms.Label()
        Me.labCurrentRating7 = New System.Windows.Forms.Label()
        Me.labPotentialRating14 = New System.Windows.Forms.Label()
        Me.labCurrentRating14 = New System.Windows.Forms.Label()
        Me.labHighStls = New System.Windows.Forms.Label()
        Me.labHighBlks = New System.Windows.Forms.Label()
        Me.labHighRebs = New System.Windows.Forms.Label()
        Me.labHighAsts = New System.Windows.Forms.Label()
        Me.labHighPts = New System.Windows.Forms.Label()
        Me.labPlayerofMonth = New System.Windows.Forms.Label()
        Me.labPlayerofWeek = New System.Windows.Forms.Label()
        Me.labPlayerofGame = New System.Windows.Forms.Label()
        Me.labTripleDoubles = New System.Windows.Forms.Label()
        Me.labDoubleDoubles = New System.Windows.Forms.Label()
        Me.txtTransactions = New System.Windows.Forms.TextBox()
        Me.txtAwards = New System.Windows.Forms.TextBox()
        Me.imgProfile1 = New System.Windows.Forms.PictureBox()
        Me.imgProfile2 = New System.Windows.Forms.PictureBox()
        Me.imgProfile3 = New System.Windows.Forms.PictureBox()
        Me.imgProfile4 = New System.Windows.Forms.PictureBox()
        Me.imgProfile5 = New System.Windows.Forms.PictureBox()
        Me.imgProfile10 = New System.Windows.Forms.PictureBox()
        Me.imgProfile9 = New System.Windows.Forms.PictureBox()
        Me.imgProfile8 = New System.Windows.Forms.PictureBox()
        Me.imgProfile7 = New System.Windows.Forms.PictureBox()
        Me.imgProfile6 = New System.Windows.Forms.PictureBox()
        Me.imgShot3 = New System.Windows.Forms.PictureBox()
        Me.imgShot2 = New System.Windows.Forms.PictureBox()
        Me.imgShot1 = New System.Windows.Forms.PictureBox()
        Me.imgShot0 = New System.Windows.Forms.PictureBox()
        Me.labStrengths = New System.Windows.Forms.Label()
        Me.StatsGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.labContract5 = New System.Windows.Forms.Label()
        Me.labContract4 = New System.Windows.Forms.Label()
        Me.labContract3 = New System.Windows.Forms.Label()
        Me.labContract2 = New System.Windows.Forms.Label()
        Me.labContract1 = New System.Windows.Forms.Label()
        Me.labContract7 = New System.Windows.Forms.Label()
        Me.labContract6 = New System.Windows.Forms.Label()
        Me.labOptEligible = New System.Windows.Forms.Label()
        Me.labExtEligible = New System.Windows.Forms.Label()
        Me.labBirdYears = New System.Windows.Forms.Label()
        Me.imgNoRatings = New System.Windows.Forms.PictureBox()
        Me.fraGameLogs = New System.Windows.Forms.Panel()
        Me.butCloseLogs = New System.Windows.Forms.Button()
        Me.GameLogGrid = New System.Windows.Forms.DataGridView()
        Me.imgLogo1 = New System.Windows.Forms.PictureBox()
        Me.GameLogGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.imgPotentialRating14 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating13 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating12 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating11 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating10 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating9 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating8 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating7 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating6 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating5 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating4 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating3 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating2 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating1 = New System.Windows.Forms.PictureBox()
        Me.imgPotentialRating0 = New System.Windows.Forms.PictureBox()
        Me.butClose = New System.Windows.Forms.Button()
        Me.BackImages = New System.Windows.Forms.ImageList(Me.components)
        Me.LogImages = New System.Windows.Forms.ImageList(Me.components)
        Me.NextImages = New System.Windows.Forms.ImageList(Me.components)
        Me.butPrevPlayer = New System.Windows.Forms.PictureBox()
        Me.butNextPlayer = New System.Windows.Forms.PictureBox()
        Me.butGameLogs = New System.Windows.Forms.PictureBox()
        Me.butAwards = New System.Windows.Forms.Button()
        Me.butHistory = New System.Windows.Forms.Button()
        Me.imgFlag = New System.Windows.Forms.PictureBox()
        Me.butFullStats = New System.Windows.Forms.PictureBox()
        Me.fraStats = New System.Windows.Forms.Panel()
        Me.butPostSeason = New System.Windows.Forms.Button()
        Me.butRegSeason = New System.Windows.Forms.Button()
        Me.StatsGrid = New System.Windows.Forms.DataGridView()
        Me.butCloseStats = New System.Windows.Forms.Button()
        Me.labASG = New System.Windows.Forms.Label()
        Me.labTitles = New System.Windows.Forms.Label()
        Me.labRightsHeld = New System.Windows.Forms.Label()
        CType(Me.imgPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogo0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRelationship0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRelationship1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRelationship2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotential, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentRating8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProfile1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProfile2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProfile3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProfile4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProfile5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProfile10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProfile9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProfile8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProfile7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProfile6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgShot3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgShot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgShot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgShot0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatsGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgNoRatings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraGameLogs.SuspendLayout()
        CType(Me.GameLogGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GameLogGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotentialRating0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butPrevPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butNextPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butGameLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFlag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butFullStats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraStats.SuspendLayout()
        CType(Me.StatsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPID
        '
        Me.txtPID.Location = New System.Drawing.Point(12, 12)
        Me.txtPID.Name = "txtPID"
        Me.txtPID.Size = New System.Drawing.Size(18, 20)
        Me.txtPID.TabIndex = 0
        Me.txtPID.Visible = False
        '
        'labPosNum
        '
        Me.labPosNum.AutoSize = True
        Me.labPosNum.BackColor = System.Drawing.Color.Transparent
        Me.labPosNum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPosNum.ForeColor = System.Drawing.Color.DarkGray
        Me.labPosNum.Location = New System.Drawing.Point(31, 51)
        Me.labPosNum.Name = "labPosNum"
        Me.labPosNum.Size = New System.Drawing.Size(43, 14)
        Me.labPosNum.TabIndex = 265
        Me.labPosNum.Text = "#00 SG"
        '
        'labPlayerName
        '
        Me.labPlayerName.AutoSize = True
        Me.labPlayerName.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName.ForeColor = System.Drawing.Color.White
        Me.labPlayerName.Location = New System.Drawing.Point(105, 51)
        Me.labPlayerName.Name = "labPlayerName"
        Me.labPlayerName.Size = New System.Drawing.Size(121, 14)
        Me.labPlayerName.TabIndex = 266
        Me.labPlayerName.Text = "Firstname Lastname"
        '
        'labTeamName
        '
        Me.labTeamName.AutoSize = True
        Me.labTeamName.BackColor = System.Drawing.Color.Transparent
        Me.labTeamName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamName.ForeColor = System.Drawing.Color.DarkGray
        Me.labTeamName.Location = New System.Drawing.Point(311, 51)
        Me.labTeamName.Name = "labTeamName"
        Me.labTeamName.Size = New System.Drawing.Size(124, 14)
        Me.labTeamName.TabIndex = 267
        Me.labTeamName.Text = "Cityname Teamname"
        '
        'imgPlayer
        '
        Me.imgPlayer.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer.Location = New System.Drawing.Point(20, 78)
        Me.imgPlayer.Name = "imgPlayer"
        Me.imgPlayer.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer.TabIndex = 268
        Me.imgPlayer.TabStop = False
        '
        'imgLogo0
        '
        Me.imgLogo0.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo0.Location = New System.Drawing.Point(4, 157)
        Me.imgLogo0.Name = "imgLogo0"
        Me.imgLogo0.Size = New System.Drawing.Size(31, 31)
        Me.imgLogo0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo0.TabIndex = 269
        Me.imgLogo0.TabStop = False
        '
        'labHT
        '
        Me.labHT.AutoSize = True
        Me.labHT.BackColor = System.Drawing.Color.Transparent
        Me.labHT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHT.ForeColor = System.Drawing.Color.White
        Me.labHT.Location = New System.Drawing.Point(144, 83)
        Me.labHT.Name = "labHT"
        Me.labHT.Size = New System.Drawing.Size(33, 14)
        Me.labHT.TabIndex = 270
        Me.labHT.Text = "6'11"""
        '
        'labWT
        '
        Me.labWT.AutoSize = True
        Me.labWT.BackColor = System.Drawing.Color.Transparent
        Me.labWT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWT.ForeColor = System.Drawing.Color.White
        Me.labWT.Location = New System.Drawing.Point(147, 103)
        Me.labWT.Name = "labWT"
        Me.labWT.Size = New System.Drawing.Size(45, 14)
        Me.labWT.TabIndex = 271
        Me.labWT.Text = "275 lbs"
        '
        'labAge
        '
        Me.labAge.AutoSize = True
        Me.labAge.BackColor = System.Drawing.Color.Transparent
        Me.labAge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge.ForeColor = System.Drawing.Color.White
        Me.labAge.Location = New System.Drawing.Point(127, 122)
        Me.labAge.Name = "labAge"
        Me.labAge.Size = New System.Drawing.Size(19, 14)
        Me.labAge.TabIndex = 272
        Me.labAge.Text = "27"
        '
        'labExperience
        '
        Me.labExperience.AutoSize = True
        Me.labExperience.BackColor = System.Drawing.Color.Transparent
        Me.labExperience.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labExperience.ForeColor = System.Drawing.Color.White
        Me.labExperience.Location = New System.Drawing.Point(127, 142)
        Me.labExperience.Name = "labExperience"
        Me.labExperience.Size = New System.Drawing.Size(14, 14)
        Me.labExperience.TabIndex = 273
        Me.labExperience.Text = "R"
        '
        'labStatus
        '
        Me.labStatus.AutoSize = True
        Me.labStatus.BackColor = System.Drawing.Color.Transparent
        Me.labStatus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStatus.ForeColor = System.Drawing.Color.White
        Me.labStatus.Location = New System.Drawing.Point(239, 142)
        Me.labStatus.Name = "labStatus"
        Me.labStatus.Size = New System.Drawing.Size(22, 14)
        Me.labStatus.TabIndex = 277
        Me.labStatus.Text = "OK"
        '
        'labDraftPick
        '
        Me.labDraftPick.AutoSize = True
        Me.labDraftPick.BackColor = System.Drawing.Color.Transparent
        Me.labDraftPick.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDraftPick.ForeColor = System.Drawing.Color.White
        Me.labDraftPick.Location = New System.Drawing.Point(259, 122)
        Me.labDraftPick.Name = "labDraftPick"
        Me.labDraftPick.Size = New System.Drawing.Size(13, 14)
        Me.labDraftPick.TabIndex = 276
        Me.labDraftPick.Text = "5"
        '
        'labDraftRound
        '
        Me.labDraftRound.AutoSize = True
        Me.labDraftRound.BackColor = System.Drawing.Color.Transparent
        Me.labDraftRound.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDraftRound.ForeColor = System.Drawing.Color.White
        Me.labDraftRound.Location = New System.Drawing.Point(270, 103)
        Me.labDraftRound.Name = "labDraftRound"
        Me.labDraftRound.Size = New System.Drawing.Size(13, 14)
        Me.labDraftRound.TabIndex = 275
        Me.labDraftRound.Text = "1"
        '
        'labCollege
        '
        Me.labCollege.AutoSize = True
        Me.labCollege.BackColor = System.Drawing.Color.Transparent
        Me.labCollege.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCollege.ForeColor = System.Drawing.Color.White
        Me.labCollege.Location = New System.Drawing.Point(231, 83)
        Me.labCollege.Name = "labCollege"
        Me.labCollege.Size = New System.Drawing.Size(49, 14)
        Me.labCollege.TabIndex = 274
        Me.labCollege.Text = "College"
        '
        'imgRelationship0
        '
        Me.imgRelationship0.BackColor = System.Drawing.Color.Transparent
        Me.imgRelationship0.BackgroundImage = CType(resources.GetObject("imgRelationship0.BackgroundImage"), System.Drawing.Image)
        Me.imgRelationship0.Location = New System.Drawing.Point(516, 133)
        Me.imgRelationship0.Name = "imgRelationship0"
        Me.imgRelationship0.Size = New System.Drawing.Size(55, 6)
        Me.imgRelationship0.TabIndex = 278
        Me.imgRelationship0.TabStop = False
        '
        'imgRelationship1
        '
        Me.imgRelationship1.BackColor = System.Drawing.Color.Transparent
        Me.imgRelationship1.BackgroundImage = CType(resources.GetObject("imgRelationship1.BackgroundImage"), System.Drawing.Image)
        Me.imgRelationship1.Location = New System.Drawing.Point(516, 148)
        Me.imgRelationship1.Name = "imgRelationship1"
        Me.imgRelationship1.Size = New System.Drawing.Size(55, 6)
        Me.imgRelationship1.TabIndex = 279
        Me.imgRelationship1.TabStop = False
        '
        'imgRelationship2
        '
        Me.imgRelationship2.BackColor = System.Drawing.Color.Transparent
        Me.imgRelationship2.BackgroundImage = CType(resources.GetObject("imgRelationship2.BackgroundImage"), System.Drawing.Image)
        Me.imgRelationship2.Location = New System.Drawing.Point(516, 163)
        Me.imgRelationship2.Name = "imgRelationship2"
        Me.imgRelationship2.Size = New System.Drawing.Size(55, 6)
        Me.imgRelationship2.TabIndex = 280
        Me.imgRelationship2.TabStop = False
        '
        'imgCurrent
        '
        Me.imgCurrent.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrent.BackgroundImage = CType(resources.GetObject("imgCurrent.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrent.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgCurrent.Location = New System.Drawing.Point(513, 74)
        Me.imgCurrent.Name = "imgCurrent"
        Me.imgCurrent.Size = New System.Drawing.Size(88, 16)
        Me.imgCurrent.TabIndex = 281
        Me.imgCurrent.TabStop = False
        '
        'imgPotential
        '
        Me.imgPotential.BackColor = System.Drawing.Color.Transparent
        Me.imgPotential.BackgroundImage = CType(resources.GetObject("imgPotential.BackgroundImage"), System.Drawing.Image)
        Me.imgPotential.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgPotential.Location = New System.Drawing.Point(513, 94)
        Me.imgPotential.Name = "imgPotential"
        Me.imgPotential.Size = New System.Drawing.Size(88, 16)
        Me.imgPotential.TabIndex = 282
        Me.imgPotential.TabStop = False
        '
        'labPPG
        '
        Me.labPPG.BackColor = System.Drawing.Color.Transparent
        Me.labPPG.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPPG.Location = New System.Drawing.Point(657, 117)
        Me.labPPG.Name = "labPPG"
        Me.labPPG.Size = New System.Drawing.Size(52, 24)
        Me.labPPG.TabIndex = 283
        Me.labPPG.Text = "25.0"
        Me.labPPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAPG
        '
        Me.labAPG.BackColor = System.Drawing.Color.Transparent
        Me.labAPG.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAPG.Location = New System.Drawing.Point(732, 117)
        Me.labAPG.Name = "labAPG"
        Me.labAPG.Size = New System.Drawing.Size(52, 24)
        Me.labAPG.TabIndex = 284
        Me.labAPG.Text = "25.0"
        Me.labAPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labRPG
        '
        Me.labRPG.BackColor = System.Drawing.Color.Transparent
        Me.labRPG.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRPG.Location = New System.Drawing.Point(805, 117)
        Me.labRPG.Name = "labRPG"
        Me.labRPG.Size = New System.Drawing.Size(52, 24)
        Me.labRPG.TabIndex = 285
        Me.labRPG.Text = "25.0"
        Me.labRPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labSPG
        '
        Me.labSPG.BackColor = System.Drawing.Color.Transparent
        Me.labSPG.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labSPG.Location = New System.Drawing.Point(880, 117)
        Me.labSPG.Name = "labSPG"
        Me.labSPG.Size = New System.Drawing.Size(52, 24)
        Me.labSPG.TabIndex = 286
        Me.labSPG.Text = "25.0"
        Me.labSPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labBPG
        '
        Me.labBPG.BackColor = System.Drawing.Color.Transparent
        Me.labBPG.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labBPG.Location = New System.Drawing.Point(953, 117)
        Me.labBPG.Name = "labBPG"
        Me.labBPG.Size = New System.Drawing.Size(52, 24)
        Me.labBPG.TabIndex = 287
        Me.labBPG.Text = "2.0"
        Me.labBPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgCurrentRating0
        '
        Me.imgCurrentRating0.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating0.BackgroundImage = CType(resources.GetObject("imgCurrentRating0.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating0.Location = New System.Drawing.Point(136, 217)
        Me.imgCurrentRating0.Name = "imgCurrentRating0"
        Me.imgCurrentRating0.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating0.TabIndex = 288
        Me.imgCurrentRating0.TabStop = False
        '
        'imgCurrentRating1
        '
        Me.imgCurrentRating1.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating1.BackgroundImage = CType(resources.GetObject("imgCurrentRating1.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating1.Location = New System.Drawing.Point(136, 232)
        Me.imgCurrentRating1.Name = "imgCurrentRating1"
        Me.imgCurrentRating1.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating1.TabIndex = 289
        Me.imgCurrentRating1.TabStop = False
        '
        'imgCurrentRating2
        '
        Me.imgCurrentRating2.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating2.BackgroundImage = CType(resources.GetObject("imgCurrentRating2.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating2.Location = New System.Drawing.Point(136, 246)
        Me.imgCurrentRating2.Name = "imgCurrentRating2"
        Me.imgCurrentRating2.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating2.TabIndex = 290
        Me.imgCurrentRating2.TabStop = False
        '
        'imgCurrentRating3
        '
        Me.imgCurrentRating3.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating3.BackgroundImage = CType(resources.GetObject("imgCurrentRating3.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating3.Location = New System.Drawing.Point(136, 261)
        Me.imgCurrentRating3.Name = "imgCurrentRating3"
        Me.imgCurrentRating3.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating3.TabIndex = 291
        Me.imgCurrentRating3.TabStop = False
        '
        'imgCurrentRating4
        '
        Me.imgCurrentRating4.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating4.BackgroundImage = CType(resources.GetObject("imgCurrentRating4.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating4.Location = New System.Drawing.Point(136, 275)
        Me.imgCurrentRating4.Name = "imgCurrentRating4"
        Me.imgCurrentRating4.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating4.TabIndex = 292
        Me.imgCurrentRating4.TabStop = False
        '
        'imgCurrentRating5
        '
        Me.imgCurrentRating5.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating5.BackgroundImage = CType(resources.GetObject("imgCurrentRating5.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating5.Location = New System.Drawing.Point(136, 290)
        Me.imgCurrentRating5.Name = "imgCurrentRating5"
        Me.imgCurrentRating5.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating5.TabIndex = 293
        Me.imgCurrentRating5.TabStop = False
        '
        'imgCurrentRating6
        '
        Me.imgCurrentRating6.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating6.BackgroundImage = CType(resources.GetObject("imgCurrentRating6.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating6.Location = New System.Drawing.Point(136, 304)
        Me.imgCurrentRating6.Name = "imgCurrentRating6"
        Me.imgCurrentRating6.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating6.TabIndex = 294
        Me.imgCurrentRating6.TabStop = False
        '
        'imgCurrentRating7
        '
        Me.imgCurrentRating7.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating7.BackgroundImage = CType(resources.GetObject("imgCurrentRating7.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating7.Location = New System.Drawing.Point(136, 319)
        Me.imgCurrentRating7.Name = "imgCurrentRating7"
        Me.imgCurrentRating7.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating7.TabIndex = 295
        Me.imgCurrentRating7.TabStop = False
        '
        'imgCurrentRating14
        '
        Me.imgCurrentRating14.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating14.BackgroundImage = CType(resources.GetObject("imgCurrentRating14.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating14.Location = New System.Drawing.Point(348, 303)
        Me.imgCurrentRating14.Name = "imgCurrentRating14"
        Me.imgCurrentRating14.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating14.TabIndex = 302
        Me.imgCurrentRating14.TabStop = False
        '
        'imgCurrentRating13
        '
        Me.imgCurrentRating13.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating13.BackgroundImage = CType(resources.GetObject("imgCurrentRating13.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating13.Location = New System.Drawing.Point(348, 290)
        Me.imgCurrentRating13.Name = "imgCurrentRating13"
        Me.imgCurrentRating13.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating13.TabIndex = 301
        Me.imgCurrentRating13.TabStop = False
        '
        'imgCurrentRating12
        '
        Me.imgCurrentRating12.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating12.BackgroundImage = CType(resources.GetObject("imgCurrentRating12.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating12.Location = New System.Drawing.Point(348, 275)
        Me.imgCurrentRating12.Name = "imgCurrentRating12"
        Me.imgCurrentRating12.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating12.TabIndex = 300
        Me.imgCurrentRating12.TabStop = False
        '
        'imgCurrentRating11
        '
        Me.imgCurrentRating11.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating11.BackgroundImage = CType(resources.GetObject("imgCurrentRating11.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating11.Location = New System.Drawing.Point(348, 261)
        Me.imgCurrentRating11.Name = "imgCurrentRating11"
        Me.imgCurrentRating11.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating11.TabIndex = 299
        Me.imgCurrentRating11.TabStop = False
        '
        'imgCurrentRating10
        '
        Me.imgCurrentRating10.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating10.BackgroundImage = CType(resources.GetObject("imgCurrentRating10.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating10.Location = New System.Drawing.Point(348, 246)
        Me.imgCurrentRating10.Name = "imgCurrentRating10"
        Me.imgCurrentRating10.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating10.TabIndex = 298
        Me.imgCurrentRating10.TabStop = False
        '
        'imgCurrentRating9
        '
        Me.imgCurrentRating9.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating9.BackgroundImage = CType(resources.GetObject("imgCurrentRating9.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating9.Location = New System.Drawing.Point(348, 232)
        Me.imgCurrentRating9.Name = "imgCurrentRating9"
        Me.imgCurrentRating9.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating9.TabIndex = 297
        Me.imgCurrentRating9.TabStop = False
        '
        'imgCurrentRating8
        '
        Me.imgCurrentRating8.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentRating8.BackgroundImage = CType(resources.GetObject("imgCurrentRating8.BackgroundImage"), System.Drawing.Image)
        Me.imgCurrentRating8.Location = New System.Drawing.Point(348, 217)
        Me.imgCurrentRating8.Name = "imgCurrentRating8"
        Me.imgCurrentRating8.Size = New System.Drawing.Size(55, 6)
        Me.imgCurrentRating8.TabIndex = 296
        Me.imgCurrentRating8.TabStop = False
        '
        'labCurrentRating0
        '
        Me.labCurrentRating0.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating0.Location = New System.Drawing.Point(211, 214)
        Me.labCurrentRating0.Name = "labCurrentRating0"
        Me.labCurrentRating0.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating0.TabIndex = 303
        Me.labCurrentRating0.Text = "10"
        Me.labCurrentRating0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating0
        '
        Me.labPotentialRating0.AutoSize = True
        Me.labPotentialRating0.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating0.Location = New System.Drawing.Point(238, 214)
        Me.labPotentialRating0.Name = "labPotentialRating0"
        Me.labPotentialRating0.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating0.TabIndex = 304
        Me.labPotentialRating0.Text = "100"
        '
        'labPotentialRating1
        '
        Me.labPotentialRating1.AutoSize = True
        Me.labPotentialRating1.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating1.Location = New System.Drawing.Point(238, 228)
        Me.labPotentialRating1.Name = "labPotentialRating1"
        Me.labPotentialRating1.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating1.TabIndex = 306
        Me.labPotentialRating1.Text = "100"
        '
        'labCurrentRating1
        '
        Me.labCurrentRating1.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating1.Location = New System.Drawing.Point(211, 228)
        Me.labCurrentRating1.Name = "labCurrentRating1"
        Me.labCurrentRating1.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating1.TabIndex = 305
        Me.labCurrentRating1.Text = "10"
        Me.labCurrentRating1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating2
        '
        Me.labPotentialRating2.AutoSize = True
        Me.labPotentialRating2.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating2.Location = New System.Drawing.Point(238, 242)
        Me.labPotentialRating2.Name = "labPotentialRating2"
        Me.labPotentialRating2.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating2.TabIndex = 308
        Me.labPotentialRating2.Text = "100"
        '
        'labCurrentRating2
        '
        Me.labCurrentRating2.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating2.Location = New System.Drawing.Point(211, 242)
        Me.labCurrentRating2.Name = "labCurrentRating2"
        Me.labCurrentRating2.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating2.TabIndex = 307
        Me.labCurrentRating2.Text = "10"
        Me.labCurrentRating2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating3
        '
        Me.labPotentialRating3.AutoSize = True
        Me.labPotentialRating3.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating3.Location = New System.Drawing.Point(238, 257)
        Me.labPotentialRating3.Name = "labPotentialRating3"
        Me.labPotentialRating3.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating3.TabIndex = 310
        Me.labPotentialRating3.Text = "100"
        '
        'labCurrentRating3
        '
        Me.labCurrentRating3.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating3.Location = New System.Drawing.Point(211, 257)
        Me.labCurrentRating3.Name = "labCurrentRating3"
        Me.labCurrentRating3.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating3.TabIndex = 309
        Me.labCurrentRating3.Text = "10"
        Me.labCurrentRating3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating4
        '
        Me.labPotentialRating4.AutoSize = True
        Me.labPotentialRating4.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating4.Location = New System.Drawing.Point(238, 271)
        Me.labPotentialRating4.Name = "labPotentialRating4"
        Me.labPotentialRating4.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating4.TabIndex = 312
        Me.labPotentialRating4.Text = "100"
        '
        'labCurrentRating4
        '
        Me.labCurrentRating4.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating4.Location = New System.Drawing.Point(211, 271)
        Me.labCurrentRating4.Name = "labCurrentRating4"
        Me.labCurrentRating4.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating4.TabIndex = 311
        Me.labCurrentRating4.Text = "10"
        Me.labCurrentRating4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating5
        '
        Me.labPotentialRating5.AutoSize = True
        Me.labPotentialRating5.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating5.Location = New System.Drawing.Point(238, 285)
        Me.labPotentialRating5.Name = "labPotentialRating5"
        Me.labPotentialRating5.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating5.TabIndex = 314
        Me.labPotentialRating5.Text = "100"
        '
        'labCurrentRating5
        '
        Me.labCurrentRating5.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating5.Location = New System.Drawing.Point(211, 285)
        Me.labCurrentRating5.Name = "labCurrentRating5"
        Me.labCurrentRating5.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating5.TabIndex = 313
        Me.labCurrentRating5.Text = "10"
        Me.labCurrentRating5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating6
        '
        Me.labPotentialRating6.AutoSize = True
        Me.labPotentialRating6.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating6.Location = New System.Drawing.Point(238, 300)
        Me.labPotentialRating6.Name = "labPotentialRating6"
        Me.labPotentialRating6.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating6.TabIndex = 316
        Me.labPotentialRating6.Text = "100"
        '
        'labCurrentRating6
        '
        Me.labCurrentRating6.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating6.Location = New System.Drawing.Point(211, 300)
        Me.labCurrentRating6.Name = "labCurrentRating6"
        Me.labCurrentRating6.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating6.TabIndex = 315
        Me.labCurrentRating6.Text = "10"
        Me.labCurrentRating6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating13
        '
        Me.labPotentialRating13.AutoSize = True
        Me.labPotentialRating13.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating13.Location = New System.Drawing.Point(451, 286)
        Me.labPotentialRating13.Name = "labPotentialRating13"
        Me.labPotentialRating13.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating13.TabIndex = 328
        Me.labPotentialRating13.Text = "100"
        '
        'labCurrentRating13
        '
        Me.labCurrentRating13.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating13.Location = New System.Drawing.Point(422, 286)
        Me.labCurrentRating13.Name = "labCurrentRating13"
        Me.labCurrentRating13.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating13.TabIndex = 327
        Me.labCurrentRating13.Text = "10"
        Me.labCurrentRating13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating12
        '
        Me.labPotentialRating12.AutoSize = True
        Me.labPotentialRating12.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating12.Location = New System.Drawing.Point(451, 272)
        Me.labPotentialRating12.Name = "labPotentialRating12"
        Me.labPotentialRating12.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating12.TabIndex = 326
        Me.labPotentialRating12.Text = "100"
        '
        'labCurrentRating12
        '
        Me.labCurrentRating12.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating12.Location = New System.Drawing.Point(422, 272)
        Me.labCurrentRating12.Name = "labCurrentRating12"
        Me.labCurrentRating12.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating12.TabIndex = 325
        Me.labCurrentRating12.Text = "10"
        Me.labCurrentRating12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating11
        '
        Me.labPotentialRating11.AutoSize = True
        Me.labPotentialRating11.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating11.Location = New System.Drawing.Point(451, 258)
        Me.labPotentialRating11.Name = "labPotentialRating11"
        Me.labPotentialRating11.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating11.TabIndex = 324
        Me.labPotentialRating11.Text = "100"
        '
        'labCurrentRating11
        '
        Me.labCurrentRating11.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating11.Location = New System.Drawing.Point(422, 258)
        Me.labCurrentRating11.Name = "labCurrentRating11"
        Me.labCurrentRating11.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating11.TabIndex = 323
        Me.labCurrentRating11.Text = "10"
        Me.labCurrentRating11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating10
        '
        Me.labPotentialRating10.AutoSize = True
        Me.labPotentialRating10.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating10.Location = New System.Drawing.Point(451, 243)
        Me.labPotentialRating10.Name = "labPotentialRating10"
        Me.labPotentialRating10.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating10.TabIndex = 322
        Me.labPotentialRating10.Text = "100"
        '
        'labCurrentRating10
        '
        Me.labCurrentRating10.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating10.Location = New System.Drawing.Point(422, 243)
        Me.labCurrentRating10.Name = "labCurrentRating10"
        Me.labCurrentRating10.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating10.TabIndex = 321
        Me.labCurrentRating10.Text = "10"
        Me.labCurrentRating10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating9
        '
        Me.labPotentialRating9.AutoSize = True
        Me.labPotentialRating9.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating9.Location = New System.Drawing.Point(451, 228)
        Me.labPotentialRating9.Name = "labPotentialRating9"
        Me.labPotentialRating9.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating9.TabIndex = 320
        Me.labPotentialRating9.Text = "100"
        '
        'labCurrentRating9
        '
        Me.labCurrentRating9.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating9.Location = New System.Drawing.Point(422, 228)
        Me.labCurrentRating9.Name = "labCurrentRating9"
        Me.labCurrentRating9.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating9.TabIndex = 319
        Me.labCurrentRating9.Text = "10"
        Me.labCurrentRating9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating8
        '
        Me.labPotentialRating8.AutoSize = True
        Me.labPotentialRating8.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating8.Location = New System.Drawing.Point(451, 213)
        Me.labPotentialRating8.Name = "labPotentialRating8"
        Me.labPotentialRating8.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating8.TabIndex = 318
        Me.labPotentialRating8.Text = "100"
        '
        'labCurrentRating8
        '
        Me.labCurrentRating8.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating8.Location = New System.Drawing.Point(422, 213)
        Me.labCurrentRating8.Name = "labCurrentRating8"
        Me.labCurrentRating8.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating8.TabIndex = 317
        Me.labCurrentRating8.Text = "10"
        Me.labCurrentRating8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating7
        '
        Me.labPotentialRating7.AutoSize = True
        Me.labPotentialRating7.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating7.Location = New System.Drawing.Point(238, 315)
        Me.labPotentialRating7.Name = "labPotentialRating7"
        Me.labPotentialRating7.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating7.TabIndex = 330
        Me.labPotentialRating7.Text = "100"
        '
        'labCurrentRating7
        '
        Me.labCurrentRating7.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating7.Location = New System.Drawing.Point(211, 315)
        Me.labCurrentRating7.Name = "labCurrentRating7"
        Me.labCurrentRating7.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating7.TabIndex = 329
        Me.labCurrentRating7.Text = "10"
        Me.labCurrentRating7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labPotentialRating14
        '
        Me.labPotentialRating14.AutoSize = True
        Me.labPotentialRating14.BackColor = System.Drawing.Color.Transparent
        Me.labPotentialRating14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPotentialRating14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labPotentialRating14.Location = New System.Drawing.Point(451, 300)
        Me.labPotentialRating14.Name = "labPotentialRating14"
        Me.labPotentialRating14.Size = New System.Drawing.Size(25, 14)
        Me.labPotentialRating14.TabIndex = 332
        Me.labPotentialRating14.Text = "100"
        '
        'labCurrentRating14
        '
        Me.labCurrentRating14.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRating14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRating14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentRating14.Location = New System.Drawing.Point(422, 300)
        Me.labCurrentRating14.Name = "labCurrentRating14"
        Me.labCurrentRating14.Size = New System.Drawing.Size(25, 14)
        Me.labCurrentRating14.TabIndex = 331
        Me.labCurrentRating14.Text = "10"
        Me.labCurrentRating14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labHighStls
        '
        Me.labHighStls.AutoSize = True
        Me.labHighStls.BackColor = System.Drawing.Color.Transparent
        Me.labHighStls.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHighStls.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHighStls.Location = New System.Drawing.Point(87, 422)
        Me.labHighStls.Name = "labHighStls"
        Me.labHighStls.Size = New System.Drawing.Size(25, 14)
        Me.labHighStls.TabIndex = 337
        Me.labHighStls.Text = "100"
        '
        'labHighBlks
        '
        Me.labHighBlks.AutoSize = True
        Me.labHighBlks.BackColor = System.Drawing.Color.Transparent
        Me.labHighBlks.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHighBlks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHighBlks.Location = New System.Drawing.Point(87, 408)
        Me.labHighBlks.Name = "labHighBlks"
        Me.labHighBlks.Size = New System.Drawing.Size(25, 14)
        Me.labHighBlks.TabIndex = 336
        Me.labHighBlks.Text = "100"
        '
        'labHighRebs
        '
        Me.labHighRebs.AutoSize = True
        Me.labHighRebs.BackColor = System.Drawing.Color.Transparent
        Me.labHighRebs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHighRebs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHighRebs.Location = New System.Drawing.Point(87, 394)
        Me.labHighRebs.Name = "labHighRebs"
        Me.labHighRebs.Size = New System.Drawing.Size(25, 14)
        Me.labHighRebs.TabIndex = 335
        Me.labHighRebs.Text = "100"
        '
        'labHighAsts
        '
        Me.labHighAsts.AutoSize = True
        Me.labHighAsts.BackColor = System.Drawing.Color.Transparent
        Me.labHighAsts.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHighAsts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHighAsts.Location = New System.Drawing.Point(87, 379)
        Me.labHighAsts.Name = "labHighAsts"
        Me.labHighAsts.Size = New System.Drawing.Size(25, 14)
        Me.labHighAsts.TabIndex = 334
        Me.labHighAsts.Text = "100"
        '
        'labHighPts
        '
        Me.labHighPts.AutoSize = True
        Me.labHighPts.BackColor = System.Drawing.Color.Transparent
        Me.labHighPts.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHighPts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHighPts.Location = New System.Drawing.Point(87, 364)
        Me.labHighPts.Name = "labHighPts"
        Me.labHighPts.Size = New System.Drawing.Size(25, 14)
        Me.labHighPts.TabIndex = 333
        Me.labHighPts.Text = "100"
        '
        'labPlayerofMonth
        '
        Me.labPlayerofMonth.AutoSize = True
        Me.labPlayerofMonth.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerofMonth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerofMonth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPlayerofMonth.Location = New System.Drawing.Point(214, 422)
        Me.labPlayerofMonth.Name = "labPlayerofMonth"
        Me.labPlayerofMonth.Size = New System.Drawing.Size(25, 14)
        Me.labPlayerofMonth.TabIndex = 342
        Me.labPlayerofMonth.Text = "100"
        '
        'labPlayerofWeek
        '
        Me.labPlayerofWeek.AutoSize = True
        Me.labPlayerofWeek.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerofWeek.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerofWeek.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPlayerofWeek.Location = New System.Drawing.Point(214, 408)
        Me.labPlayerofWeek.Name = "labPlayerofWeek"
        Me.labPlayerofWeek.Size = New System.Drawing.Size(25, 14)
        Me.labPlayerofWeek.TabIndex = 341
        Me.labPlayerofWeek.Text = "100"
        '
        'labPlayerofGame
        '
        Me.labPlayerofGame.AutoSize = True
        Me.labPlayerofGame.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerofGame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerofGame.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPlayerofGame.Location = New System.Drawing.Point(214, 394)
        Me.labPlayerofGame.Name = "labPlayerofGame"
        Me.labPlayerofGame.Size = New System.Drawing.Size(25, 14)
        Me.labPlayerofGame.TabIndex = 340
        Me.labPlayerofGame.Text = "100"
        '
        'labTripleDoubles
        '
        Me.labTripleDoubles.AutoSize = True
        Me.labTripleDoubles.BackColor = System.Drawing.Color.Transparent
        Me.labTripleDoubles.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTripleDoubles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTripleDoubles.Location = New System.Drawing.Point(214, 379)
        Me.labTripleDoubles.Name = "labTripleDoubles"
        Me.labTripleDoubles.Size = New System.Drawing.Size(25, 14)
        Me.labTripleDoubles.TabIndex = 339
        Me.labTripleDoubles.Text = "100"
        '
        'labDoubleDoubles
        '
        Me.labDoubleDoubles.AutoSize = True
        Me.labDoubleDoubles.BackColor = System.Drawing.Color.Transparent
        Me.labDoubleDoubles.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDoubleDoubles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labDoubleDoubles.Location = New System.Drawing.Point(214, 364)
        Me.labDoubleDoubles.Name = "labDoubleDoubles"
        Me.labDoubleDoubles.Size = New System.Drawing.Size(25, 14)
        Me.labDoubleDoubles.TabIndex = 338
        Me.labDoubleDoubles.Text = "100"
        '
        'txtTransactions
        '
        Me.txtTransactions.BackColor = System.Drawing.Color.Black
        Me.txtTransactions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTransactions.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransactions.ForeColor = System.Drawing.Color.White
        Me.txtTransactions.Location = New System.Drawing.Point(25, 474)
        Me.txtTransactions.Multiline = True
        Me.txtTransactions.Name = "txtTransactions"
        Me.txtTransactions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTransactions.Size = New System.Drawing.Size(504, 106)
        Me.txtTransactions.TabIndex = 343
        '
        'txtAwards
        '
        Me.txtAwards.BackColor = System.Drawing.Color.Black
        Me.txtAwards.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAwards.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAwards.ForeColor = System.Drawing.Color.White
        Me.txtAwards.Location = New System.Drawing.Point(25, 474)
        Me.txtAwards.Multiline = True
        Me.txtAwards.Name = "txtAwards"
        Me.txtAwards.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAwards.Size = New System.Drawing.Size(504, 106)
        Me.txtAwards.TabIndex = 344
        '
        'imgProfile1
        '
        Me.imgProfile1.BackColor = System.Drawing.Color.Transparent
        Me.imgProfile1.BackgroundImage = CType(resources.GetObject("imgProfile1.BackgroundImage"), System.Drawing.Image)
        Me.imgProfile1.Location = New System.Drawing.Point(650, 218)
        Me.imgProfile1.Name = "imgProfile1"
        Me.imgProfile1.Size = New System.Drawing.Size(55, 6)
        Me.imgProfile1.TabIndex = 345
        Me.imgProfile1.TabStop = False
        '
        'imgProfile2
        '
        Me.imgProfile2.BackColor = System.Drawing.Color.Transparent
        Me.imgProfile2.BackgroundImage = CType(resources.GetObject("imgProfile2.BackgroundImage"), System.Drawing.Image)
        Me.imgProfile2.Location = New System.Drawing.Point(650, 232)
        Me.imgProfile2.Name = "imgProfile2"
        Me.imgProfile2.Size = New System.Drawing.Size(55, 6)
        Me.imgProfile2.TabIndex = 346
        Me.imgProfile2.TabStop = False
        '
        'imgProfile3
        '
        Me.imgProfile3.BackColor = System.Drawing.Color.Transparent
        Me.imgProfile3.BackgroundImage = CType(resources.GetObject("imgProfile3.BackgroundImage"), System.Drawing.Image)
        Me.imgProfile3.Location = New System.Drawing.Point(650, 247)
        Me.imgProfile3.Name = "imgProfile3"
        Me.imgProfile3.Size = New System.Drawing.Size(55, 6)
        Me.imgProfile3.TabIndex = 347
        Me.imgProfile3.TabStop = False
        '
        'imgProfile4
        '
        Me.imgProfile4.BackColor = System.Drawing.Color.Transparent
        Me.imgProfile4.BackgroundImage = CType(resources.GetObject("imgProfile4.BackgroundImage"), System.Drawing.Image)
        Me.imgProfile4.Location = New System.Drawing.Point(650, 262)
        Me.imgProfile4.Name = "imgProfile4"
        Me.imgProfile4.Size = New System.Drawing.Size(55, 6)
        Me.imgProfile4.TabIndex = 348
        Me.imgProfile4.TabStop = False
        '
        'imgProfile5
        '
        Me.imgProfile5.BackColor = System.Drawing.Color.Transparent
        Me.imgProfile5.BackgroundImage = CType(resources.GetObject("imgProfile5.BackgroundImage"), System.Drawing.Image)
        Me.imgProfile5.Location = New System.Drawing.Point(650, 276)
        Me.imgProfile5.Name = "imgProfile5"
        Me.imgProfile5.Size = New System.Drawing.Size(55, 6)
        Me.imgProfile5.TabIndex = 349
        Me.imgProfile5.TabStop = False
        '
        'imgProfile10
        '
        Me.imgProfile10.BackColor = System.Drawing.Color.Transparent
        Me.imgProfile10.BackgroundImage = CType(resources.GetObject("imgProfile10.BackgroundImage"), System.Drawing.Image)
        Me.imgProfile10.Location = New System.Drawing.Point(650, 347)
        Me.imgProfile10.Name = "imgProfile10"
        Me.imgProfile10.Size = New System.Drawing.Size(55, 6)
        Me.imgProfile10.TabIndex = 354
        Me.imgProfile10.TabStop = False
        '
        'imgProfile9
        '
        Me.imgProfile9.BackColor = System.Drawing.Color.Transparent
        Me.imgProfile9.BackgroundImage = CType(resources.GetObject("imgProfile9.BackgroundImage"), System.Drawing.Image)
        Me.imgProfile9.Location = New System.Drawing.Point(650, 333)
        Me.imgProfile9.Name = "imgProfile9"
        Me.imgProfile9.Size = New System.Drawing.Size(55, 6)
        Me.imgProfile9.TabIndex = 353
        Me.imgProfile9.TabStop = False
        '
        'imgProfile8
        '
        Me.imgProfile8.BackColor = System.Drawing.Color.Transparent
        Me.imgProfile8.BackgroundImage = CType(resources.GetObject("imgProfile8.BackgroundImage"), System.Drawing.Image)
        Me.imgProfile8.Location = New System.Drawing.Point(650, 319)
        Me.imgProfile8.Name = "imgProfile8"
        Me.imgProfile8.Size = New System.Drawing.Size(55, 6)
        Me.imgProfile8.TabIndex = 352
        Me.imgProfile8.TabStop = False
        '
        'imgProfile7
        '
        Me.imgProfile7.BackColor = System.Drawing.Color.Transparent
        Me.imgProfile7.BackgroundImage = CType(resources.GetObject("imgProfile7.BackgroundImage"), System.Drawing.Image)
        Me.imgProfile7.Location = New System.Drawing.Point(650, 304)
        Me.imgProfile7.Name = "imgProfile7"
        Me.imgProfile7.Size = New System.Drawing.Size(55, 6)
        Me.imgProfile7.TabIndex = 351
        Me.imgProfile7.TabStop = False
        '
        'imgProfile6
        '
        Me.imgProfile6.BackColor = System.Drawing.Color.Transparent
        Me.imgProfile6.BackgroundImage = CType(resources.GetObject("imgProfile6.BackgroundImage"), System.Drawing.Image)
        Me.imgProfile6.Location = New System.Drawing.Point(650, 290)
        Me.imgProfile6.Name = "imgProfile6"
        Me.imgProfile6.Size = New System.Drawing.Size(55, 6)
        Me.imgProfile6.TabIndex = 350
        Me.imgProfile6.TabStop = False
        '
        'imgShot3
        '
        Me.imgShot3.BackColor = System.Drawing.Color.Transparent
        Me.imgShot3.BackgroundImage = CType(resources.GetObject("imgShot3.BackgroundImage"), System.Drawing.Image)
        Me.imgShot3.Location = New System.Drawing.Point(816, 424)
        Me.imgShot3.Name = "imgShot3"
        Me.imgShot3.Size = New System.Drawing.Size(55, 6)
        Me.imgShot3.TabIndex = 358
        Me.imgShot3.TabStop = False
        '
        'imgShot2
        '
        Me.imgShot2.BackColor = System.Drawing.Color.Transparent
        Me.imgShot2.BackgroundImage = CType(resources.GetObject("imgShot2.BackgroundImage"), System.Drawing.Image)
        Me.imgShot2.Location = New System.Drawing.Point(816, 410)
        Me.imgShot2.Name = "imgShot2"
        Me.imgShot2.Size = New System.Drawing.Size(55, 6)
        Me.imgShot2.TabIndex = 357
        Me.imgShot2.TabStop = False
        '
        'imgShot1
        '
        Me.imgShot1.BackColor = System.Drawing.Color.Transparent
        Me.imgShot1.BackgroundImage = CType(resources.GetObject("imgShot1.BackgroundImage"), System.Drawing.Image)
        Me.imgShot1.Location = New System.Drawing.Point(650, 423)
        Me.imgShot1.Name = "imgShot1"
        Me.imgShot1.Size = New System.Drawing.Size(55, 6)
        Me.imgShot1.TabIndex = 356
        Me.imgShot1.TabStop = False
        '
        'imgShot0
        '
        Me.imgShot0.BackColor = System.Drawing.Color.Transparent
        Me.imgShot0.BackgroundImage = CType(resources.GetObject("imgShot0.BackgroundImage"), System.Drawing.Image)
        Me.imgShot0.Location = New System.Drawing.Point(650, 408)
        Me.imgShot0.Name = "imgShot0"
        Me.imgShot0.Size = New System.Drawing.Size(55, 6)
        Me.imgShot0.TabIndex = 355
        Me.imgShot0.TabStop = False
        '
        'labStrengths
        '
        Me.labStrengths.BackColor = System.Drawing.Color.Transparent
        Me.labStrengths.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStrengths.ForeColor = System.Drawing.Color.White
        Me.labStrengths.Location = New System.Drawing.Point(549, 470)
        Me.labStrengths.Name = "labStrengths"
        Me.labStrengths.Size = New System.Drawing.Size(447, 115)
        Me.labStrengths.TabIndex = 359
        Me.labStrengths.Text = "Firstname Lastname"
        '
        'labContract5
        '
        Me.labContract5.AutoSize = True
        Me.labContract5.BackColor = System.Drawing.Color.Transparent
        Me.labContract5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContract5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContract5.Location = New System.Drawing.Point(863, 273)
        Me.labContract5.Name = "labContract5"
        Me.labContract5.Size = New System.Drawing.Size(25, 14)
        Me.labContract5.TabIndex = 365
        Me.labContract5.Text = "100"
        '
        'labContract4
        '
        Me.labContract4.AutoSize = True
        Me.labContract4.BackColor = System.Drawing.Color.Transparent
        Me.labContract4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContract4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContract4.Location = New System.Drawing.Point(863, 259)
        Me.labContract4.Name = "labContract4"
        Me.labContract4.Size = New System.Drawing.Size(25, 14)
        Me.labContract4.TabIndex = 364
        Me.labContract4.Text = "100"
        '
        'labContract3
        '
        Me.labContract3.AutoSize = True
        Me.labContract3.BackColor = System.Drawing.Color.Transparent
        Me.labContract3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContract3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContract3.Location = New System.Drawing.Point(863, 245)
        Me.labContract3.Name = "labContract3"
        Me.labContract3.Size = New System.Drawing.Size(25, 14)
        Me.labContract3.TabIndex = 363
        Me.labContract3.Text = "100"
        '
        'labContract2
        '
        Me.labContract2.AutoSize = True
        Me.labContract2.BackColor = System.Drawing.Color.Transparent
        Me.labContract2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContract2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContract2.Location = New System.Drawing.Point(863, 230)
        Me.labContract2.Name = "labContract2"
        Me.labContract2.Size = New System.Drawing.Size(25, 14)
        Me.labContract2.TabIndex = 362
        Me.labContract2.Text = "100"
        '
        'labContract1
        '
        Me.labContract1.AutoSize = True
        Me.labContract1.BackColor = System.Drawing.Color.Transparent
        Me.labContract1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContract1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContract1.Location = New System.Drawing.Point(863, 215)
        Me.labContract1.Name = "labContract1"
        Me.labContract1.Size = New System.Drawing.Size(25, 14)
        Me.labContract1.TabIndex = 361
        Me.labContract1.Text = "100"
        '
        'labContract7
        '
        Me.labContract7.AutoSize = True
        Me.labContract7.BackColor = System.Drawing.Color.Transparent
        Me.labContract7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContract7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContract7.Location = New System.Drawing.Point(863, 302)
        Me.labContract7.Name = "labContract7"
        Me.labContract7.Size = New System.Drawing.Size(25, 14)
        Me.labContract7.TabIndex = 367
        Me.labContract7.Text = "100"
        '
        'labContract6
        '
        Me.labContract6.AutoSize = True
        Me.labContract6.BackColor = System.Drawing.Color.Transparent
        Me.labContract6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContract6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContract6.Location = New System.Drawing.Point(863, 288)
        Me.labContract6.Name = "labContract6"
        Me.labContract6.Size = New System.Drawing.Size(25, 14)
        Me.labContract6.TabIndex = 366
        Me.labContract6.Text = "100"
        '
        'labOptEligible
        '
        Me.labOptEligible.AutoSize = True
        Me.labOptEligible.BackColor = System.Drawing.Color.Transparent
        Me.labOptEligible.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOptEligible.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labOptEligible.Location = New System.Drawing.Point(891, 350)
        Me.labOptEligible.Name = "labOptEligible"
        Me.labOptEligible.Size = New System.Drawing.Size(25, 14)
        Me.labOptEligible.TabIndex = 370
        Me.labOptEligible.Text = "100"
        '
        'labExtEligible
        '
        Me.labExtEligible.AutoSize = True
        Me.labExtEligible.BackColor = System.Drawing.Color.Transparent
        Me.labExtEligible.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labExtEligible.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labExtEligible.Location = New System.Drawing.Point(905, 335)
        Me.labExtEligible.Name = "labExtEligible"
        Me.labExtEligible.Size = New System.Drawing.Size(25, 14)
        Me.labExtEligible.TabIndex = 369
        Me.labExtEligible.Text = "100"
        '
        'labBirdYears
        '
        Me.labBirdYears.AutoSize = True
        Me.labBirdYears.BackColor = System.Drawing.Color.Transparent
        Me.labBirdYears.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBirdYears.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labBirdYears.Location = New System.Drawing.Point(875, 320)
        Me.labBirdYears.Name = "labBirdYears"
        Me.labBirdYears.Size = New System.Drawing.Size(25, 14)
        Me.labBirdYears.TabIndex = 368
        Me.labBirdYears.Text = "100"
        '
        'imgNoRatings
        '
        Me.imgNoRatings.BackColor = System.Drawing.Color.Black
        Me.imgNoRatings.BackgroundImage = CType(resources.GetObject("imgNoRatings.BackgroundImage"), System.Drawing.Image)
        Me.imgNoRatings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgNoRatings.Location = New System.Drawing.Point(25, 211)
        Me.imgNoRatings.Name = "imgNoRatings"
        Me.imgNoRatings.Size = New System.Drawing.Size(450, 119)
        Me.imgNoRatings.TabIndex = 380
        Me.imgNoRatings.TabStop = False
        '
        'fraGameLogs
        '
        Me.fraGameLogs.BackColor = System.Drawing.Color.Silver
        Me.fraGameLogs.BackgroundImage = CType(resources.GetObject("fraGameLogs.BackgroundImage"), System.Drawing.Image)
        Me.fraGameLogs.Controls.Add(Me.butCloseLogs)
        Me.fraGameLogs.Controls.Add(Me.GameLogGrid)
        Me.fraGameLogs.Controls.Add(Me.imgLogo1)
        Me.fraGameLogs.Location = New System.Drawing.Point(780, 449)
        Me.fraGameLogs.Name = "fraGameLogs"
        Me.fraGameLogs.Size = New System.Drawing.Size(948, 530)
        Me.fraGameLogs.TabIndex = 381
        Me.fraGameLogs.Visible = False
        '
        'butCloseLogs
        '
        Me.butCloseLogs.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCloseLogs.BackgroundImage = CType(resources.GetObject("butCloseLogs.BackgroundImage"), System.Drawing.Image)
        Me.butCloseLogs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butCloseLogs.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCloseLogs.FlatAppearance.BorderSize = 0
        Me.butCloseLogs.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butCloseLogs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butCloseLogs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCloseLogs.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCloseLogs.ForeColor = System.Drawing.Color.White
        Me.butCloseLogs.Location = New System.Drawing.Point(905, 16)
        Me.butCloseLogs.Name = "butCloseLogs"
        Me.butCloseLogs.Size = New System.Drawing.Size(24, 24)
        Me.butCloseLogs.TabIndex = 362
        Me.butCloseLogs.UseVisualStyleBackColor = False
        '
        'GameLogGrid
        '
        Me.GameLogGrid.AllowUserToAddRows = False
        Me.GameLogGrid.AllowUserToDeleteRows = False
        Me.GameLogGrid.AllowUserToResizeColumns = False
        Me.GameLogGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.GameLogGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.GameLogGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.GameLogGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GameLogGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.GameLogGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GameLogGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GameLogGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GameLogGrid.DefaultCellStyle = DataGridViewCellStyle9
        Me.GameLogGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GameLogGrid.EnableHeadersVisualStyles = False
        Me.GameLogGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.GameLogGrid.Location = New System.Drawing.Point(57, 79)
        Me.GameLogGrid.MultiSelect = False
        Me.GameLogGrid.Name = "GameLogGrid"
        Me.GameLogGrid.ReadOnly = True
        Me.GameLogGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GameLogGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GameLogGrid.RowHeadersVisible = False
        Me.GameLogGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GameLogGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GameLogGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GameLogGrid.Size = New System.Drawing.Size(823, 346)
        Me.GameLogGrid.TabIndex = 361
        Me.GameLogGrid.Visible = False
        '
        'imgLogo1
        '
        Me.imgLogo1.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo1.Location = New System.Drawing.Point(872, 449)
        Me.imgLogo1.Name = "imgLogo1"
        Me.imgLogo1.Size = New System.Drawing.Size(69, 69)
        Me.imgLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo1.TabIndex = 270
        Me.imgLogo1.TabStop = False
        '
        'imgPotentialRating14
        '
        Me.imgPotentialRating14.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating14.BackgroundImage = CType(resources.GetObject("imgPotentialRating14.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating14.Location = New System.Drawing.Point(348, 303)
        Me.imgPotentialRating14.Name = "imgPotentialRating14"
        Me.imgPotentialRating14.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating14.TabIndex = 396
        Me.imgPotentialRating14.TabStop = False
        '
        'imgPotentialRating13
        '
        Me.imgPotentialRating13.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating13.BackgroundImage = CType(resources.GetObject("imgPotentialRating13.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating13.Location = New System.Drawing.Point(348, 290)
        Me.imgPotentialRating13.Name = "imgPotentialRating13"
        Me.imgPotentialRating13.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating13.TabIndex = 395
        Me.imgPotentialRating13.TabStop = False
        '
        'imgPotentialRating12
        '
        Me.imgPotentialRating12.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating12.BackgroundImage = CType(resources.GetObject("imgPotentialRating12.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating12.Location = New System.Drawing.Point(348, 275)
        Me.imgPotentialRating12.Name = "imgPotentialRating12"
        Me.imgPotentialRating12.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating12.TabIndex = 394
        Me.imgPotentialRating12.TabStop = False
        '
        'imgPotentialRating11
        '
        Me.imgPotentialRating11.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating11.BackgroundImage = CType(resources.GetObject("imgPotentialRating11.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating11.Location = New System.Drawing.Point(348, 261)
        Me.imgPotentialRating11.Name = "imgPotentialRating11"
        Me.imgPotentialRating11.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating11.TabIndex = 393
        Me.imgPotentialRating11.TabStop = False
        '
        'imgPotentialRating10
        '
        Me.imgPotentialRating10.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating10.BackgroundImage = CType(resources.GetObject("imgPotentialRating10.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating10.Location = New System.Drawing.Point(348, 246)
        Me.imgPotentialRating10.Name = "imgPotentialRating10"
        Me.imgPotentialRating10.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating10.TabIndex = 392
        Me.imgPotentialRating10.TabStop = False
        '
        'imgPotentialRating9
        '
        Me.imgPotentialRating9.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating9.BackgroundImage = CType(resources.GetObject("imgPotentialRating9.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating9.Location = New System.Drawing.Point(348, 232)
        Me.imgPotentialRating9.Name = "imgPotentialRating9"
        Me.imgPotentialRating9.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating9.TabIndex = 391
        Me.imgPotentialRating9.TabStop = False
        '
        'imgPotentialRating8
        '
        Me.imgPotentialRating8.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating8.BackgroundImage = CType(resources.GetObject("imgPotentialRating8.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating8.Location = New System.Drawing.Point(348, 217)
        Me.imgPotentialRating8.Name = "imgPotentialRating8"
        Me.imgPotentialRating8.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating8.TabIndex = 390
        Me.imgPotentialRating8.TabStop = False
        '
        'imgPotentialRating7
        '
        Me.imgPotentialRating7.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating7.BackgroundImage = CType(resources.GetObject("imgPotentialRating7.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating7.Location = New System.Drawing.Point(136, 319)
        Me.imgPotentialRating7.Name = "imgPotentialRating7"
        Me.imgPotentialRating7.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating7.TabIndex = 389
        Me.imgPotentialRating7.TabStop = False
        '
        'imgPotentialRating6
        '
        Me.imgPotentialRating6.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating6.BackgroundImage = CType(resources.GetObject("imgPotentialRating6.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating6.Location = New System.Drawing.Point(136, 304)
        Me.imgPotentialRating6.Name = "imgPotentialRating6"
        Me.imgPotentialRating6.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating6.TabIndex = 388
        Me.imgPotentialRating6.TabStop = False
        '
        'imgPotentialRating5
        '
        Me.imgPotentialRating5.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating5.BackgroundImage = CType(resources.GetObject("imgPotentialRating5.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating5.Location = New System.Drawing.Point(136, 290)
        Me.imgPotentialRating5.Name = "imgPotentialRating5"
        Me.imgPotentialRating5.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating5.TabIndex = 387
        Me.imgPotentialRating5.TabStop = False
        '
        'imgPotentialRating4
        '
        Me.imgPotentialRating4.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating4.BackgroundImage = CType(resources.GetObject("imgPotentialRating4.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating4.Location = New System.Drawing.Point(136, 275)
        Me.imgPotentialRating4.Name = "imgPotentialRating4"
        Me.imgPotentialRating4.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating4.TabIndex = 386
        Me.imgPotentialRating4.TabStop = False
        '
        'imgPotentialRating3
        '
        Me.imgPotentialRating3.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating3.BackgroundImage = CType(resources.GetObject("imgPotentialRating3.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating3.Location = New System.Drawing.Point(136, 261)
        Me.imgPotentialRating3.Name = "imgPotentialRating3"
        Me.imgPotentialRating3.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating3.TabIndex = 385
        Me.imgPotentialRating3.TabStop = False
        '
        'imgPotentialRating2
        '
        Me.imgPotentialRating2.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating2.BackgroundImage = CType(resources.GetObject("imgPotentialRating2.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating2.Location = New System.Drawing.Point(136, 246)
        Me.imgPotentialRating2.Name = "imgPotentialRating2"
        Me.imgPotentialRating2.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating2.TabIndex = 384
        Me.imgPotentialRating2.TabStop = False
        '
        'imgPotentialRating1
        '
        Me.imgPotentialRating1.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating1.BackgroundImage = CType(resources.GetObject("imgPotentialRating1.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating1.Location = New System.Drawing.Point(136, 232)
        Me.imgPotentialRating1.Name = "imgPotentialRating1"
        Me.imgPotentialRating1.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating1.TabIndex = 383
        Me.imgPotentialRating1.TabStop = False
        '
        'imgPotentialRating0
        '
        Me.imgPotentialRating0.BackColor = System.Drawing.Color.Transparent
        Me.imgPotentialRating0.BackgroundImage = CType(resources.GetObject("imgPotentialRating0.BackgroundImage"), System.Drawing.Image)
        Me.imgPotentialRating0.Location = New System.Drawing.Point(136, 217)
        Me.imgPotentialRating0.Name = "imgPotentialRating0"
        Me.imgPotentialRating0.Size = New System.Drawing.Size(65, 6)
        Me.imgPotentialRating0.TabIndex = 382
        Me.imgPotentialRating0.TabStop = False
        '
        'butClose
        '
        Me.butClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClose.BackgroundImage = CType(resources.GetObject("butClose.BackgroundImage"), System.Drawing.Image)
        Me.butClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClose.FlatAppearance.BorderSize = 0
        Me.butClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butClose.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClose.ForeColor = System.Drawing.Color.White
        Me.butClose.Location = New System.Drawing.Point(976, 14)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(24, 24)
        Me.butClose.TabIndex = 397
        Me.butClose.UseVisualStyleBackColor = False
        '
        'BackImages
        '
        Me.BackImages.ImageStream = CType(resources.GetObject("BackImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BackImages.TransparentColor = System.Drawing.Color.Transparent
        Me.BackImages.Images.SetKeyName(0, "card-player-button1.jpg")
        Me.BackImages.Images.SetKeyName(1, "card-player-button1-active.jpg")
        '
        'LogImages
        '
        Me.LogImages.ImageStream = CType(resources.GetObject("LogImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.LogImages.TransparentColor = System.Drawing.Color.Transparent
        Me.LogImages.Images.SetKeyName(0, "card-player-button4.jpg")
        Me.LogImages.Images.SetKeyName(1, "card-player-button4-active.jpg")
        '
        'NextImages
        '
        Me.NextImages.ImageStream = CType(resources.GetObject("NextImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.NextImages.TransparentColor = System.Drawing.Color.Transparent
        Me.NextImages.Images.SetKeyName(0, "card-player-button2.jpg")
        Me.NextImages.Images.SetKeyName(1, "card-player-button2-active.jpg")
        '
        'butPrevPlayer
        '
        Me.butPrevPlayer.BackColor = System.Drawing.Color.Transparent
        Me.butPrevPlayer.Image = CType(resources.GetObject("butPrevPlayer.Image"), System.Drawing.Image)
        Me.butPrevPlayer.Location = New System.Drawing.Point(236, 18)
        Me.butPrevPlayer.Name = "butPrevPlayer"
        Me.butPrevPlayer.Size = New System.Drawing.Size(19, 15)
        Me.butPrevPlayer.TabIndex = 398
        Me.butPrevPlayer.TabStop = False
        '
        'butNextPlayer
        '
        Me.butNextPlayer.BackColor = System.Drawing.Color.Transparent
        Me.butNextPlayer.Image = CType(resources.GetObject("butNextPlayer.Image"), System.Drawing.Image)
        Me.butNextPlayer.Location = New System.Drawing.Point(263, 18)
        Me.butNextPlayer.Name = "butNextPlayer"
        Me.butNextPlayer.Size = New System.Drawing.Size(18, 15)
        Me.butNextPlayer.TabIndex = 399
        Me.butNextPlayer.TabStop = False
        '
        'butGameLogs
        '
        Me.butGameLogs.BackColor = System.Drawing.Color.Transparent
        Me.butGameLogs.Image = CType(resources.GetObject("butGameLogs.Image"), System.Drawing.Image)
        Me.butGameLogs.Location = New System.Drawing.Point(876, 22)
        Me.butGameLogs.Name = "butGameLogs"
        Me.butGameLogs.Size = New System.Drawing.Size(74, 16)
        Me.butGameLogs.TabIndex = 400
        Me.butGameLogs.TabStop = False
        '
        'butAwards
        '
        Me.butAwards.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.butAwards.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butAwards.FlatAppearance.BorderSize = 0
        Me.butAwards.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butAwards.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butAwards.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butAwards.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAwards.ForeColor = System.Drawing.Color.White
        Me.butAwards.Location = New System.Drawing.Point(30, 447)
        Me.butAwards.Name = "butAwards"
        Me.butAwards.Size = New System.Drawing.Size(61, 22)
        Me.butAwards.TabIndex = 401
        Me.butAwards.Text = "Awards"
        Me.butAwards.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.butAwards.UseVisualStyleBackColor = False
        '
        'butHistory
        '
        Me.butHistory.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.butHistory.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butHistory.FlatAppearance.BorderSize = 0
        Me.butHistory.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butHistory.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butHistory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butHistory.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butHistory.ForeColor = System.Drawing.Color.White
        Me.butHistory.Location = New System.Drawing.Point(91, 447)
        Me.butHistory.Name = "butHistory"
        Me.butHistory.Size = New System.Drawing.Size(60, 22)
        Me.butHistory.TabIndex = 402
        Me.butHistory.Text = "History"
        Me.butHistory.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.butHistory.UseVisualStyleBackColor = False
        '
        'imgFlag
        '
        Me.imgFlag.BackColor = System.Drawing.Color.Transparent
        Me.imgFlag.Location = New System.Drawing.Point(71, 157)
        Me.imgFlag.Name = "imgFlag"
        Me.imgFlag.Size = New System.Drawing.Size(24, 16)
        Me.imgFlag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgFlag.TabIndex = 405
        Me.imgFlag.TabStop = False
        '
        'butFullStats
        '
        Me.butFullStats.BackColor = System.Drawing.Color.Transparent
        Me.butFullStats.Image = CType(resources.GetObject("butFullStats.Image"), System.Drawing.Image)
        Me.butFullStats.Location = New System.Drawing.Point(775, 22)
        Me.butFullStats.Name = "butFullStats"
        Me.butFullStats.Size = New System.Drawing.Size(74, 16)
        Me.butFullStats.TabIndex = 406
        Me.butFullStats.TabStop = False
        '
        'fraStats
        '
        Me.fraStats.BackColor = System.Drawing.Color.Silver
        Me.fraStats.BackgroundImage = CType(resources.GetObject("fraStats.BackgroundImage"), System.Drawing.Image)
        Me.fraStats.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraStats.Controls.Add(Me.butPostSeason)
        Me.fraStats.Controls.Add(Me.butRegSeason)
        Me.fraStats.Controls.Add(Me.StatsGrid)
        Me.fraStats.Controls.Add(Me.butCloseStats)
        Me.fraStats.Location = New System.Drawing.Point(698, 492)
        Me.fraStats.Name = "fraStats"
        Me.fraStats.Size = New System.Drawing.Size(948, 530)
        Me.fraStats.TabIndex = 407
        Me.fraStats.Visible = False
        '
        'butPostSeason
        '
        Me.butPostSeason.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.butPostSeason.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butPostSeason.FlatAppearance.BorderSize = 0
        Me.butPostSeason.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butPostSeason.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butPostSeason.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPostSeason.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPostSeason.ForeColor = System.Drawing.Color.White
        Me.butPostSeason.Location = New System.Drawing.Point(864, 65)
        Me.butPostSeason.Name = "butPostSeason"
        Me.butPostSeason.Size = New System.Drawing.Size(58, 19)
        Me.butPostSeason.TabIndex = 407
        Me.butPostSeason.Text = "Playoffs"
        Me.butPostSeason.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.butPostSeason.UseVisualStyleBackColor = False
        '
        'butRegSeason
        '
        Me.butRegSeason.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.butRegSeason.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butRegSeason.FlatAppearance.BorderSize = 0
        Me.butRegSeason.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butRegSeason.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butRegSeason.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butRegSeason.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRegSeason.ForeColor = System.Drawing.Color.White
        Me.butRegSeason.Location = New System.Drawing.Point(773, 65)
        Me.butRegSeason.Name = "butRegSeason"
        Me.butRegSeason.Size = New System.Drawing.Size(89, 19)
        Me.butRegSeason.TabIndex = 406
        Me.butRegSeason.Text = "Regular Season"
        Me.butRegSeason.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.butRegSeason.UseVisualStyleBackColor = False
        '
        'StatsGrid
        '
        Me.StatsGrid.AllowUserToAddRows = False
        Me.StatsGrid.AllowUserToDeleteRows = False
        Me.StatsGrid.AllowUserToResizeColumns = False
        Me.StatsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.StatsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.StatsGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.StatsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.StatsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.StatsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StatsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.StatsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StatsGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.StatsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.StatsGrid.EnableHeadersVisualStyles = False
        Me.StatsGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.StatsGrid.Location = New System.Drawing.Point(28, 89)
        Me.StatsGrid.MultiSelect = False
        Me.StatsGrid.Name = "StatsGrid"
        Me.StatsGrid.ReadOnly = True
        Me.StatsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StatsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.StatsGrid.RowHeadersVisible = False
        Me.StatsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.StatsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StatsGrid.Size = New System.Drawing.Size(892, 360)
        Me.StatsGrid.TabIndex = 405
        '
        'butCloseStats
        '
        Me.butCloseStats.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCloseStats.BackgroundImage = CType(resources.GetObject("butCloseStats.BackgroundImage"), System.Drawing.Image)
        Me.butCloseStats.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butCloseStats.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCloseStats.FlatAppearance.BorderSize = 0
        Me.butCloseStats.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butCloseStats.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butCloseStats.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCloseStats.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCloseStats.ForeColor = System.Drawing.Color.White
        Me.butCloseStats.Location = New System.Drawing.Point(905, 16)
        Me.butCloseStats.Name = "butCloseStats"
        Me.butCloseStats.Size = New System.Drawing.Size(24, 24)
        Me.butCloseStats.TabIndex = 362
        Me.butCloseStats.UseVisualStyleBackColor = False
        '
        'labASG
        '
        Me.labASG.AutoSize = True
        Me.labASG.BackColor = System.Drawing.Color.Transparent
        Me.labASG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labASG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labASG.Location = New System.Drawing.Point(348, 379)
        Me.labASG.Name = "labASG"
        Me.labASG.Size = New System.Drawing.Size(25, 14)
        Me.labASG.TabIndex = 409
        Me.labASG.Text = "100"
        '
        'labTitles
        '
        Me.labTitles.AutoSize = True
        Me.labTitles.BackColor = System.Drawing.Color.Transparent
        Me.labTitles.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTitles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTitles.Location = New System.Drawing.Point(348, 364)
        Me.labTitles.Name = "labTitles"
        Me.labTitles.Size = New System.Drawing.Size(25, 14)
        Me.labTitles.TabIndex = 408
        Me.labTitles.Text = "100"
        '
        'labRightsHeld
        '
        Me.labRightsHeld.BackColor = System.Drawing.Color.Transparent
        Me.labRightsHeld.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRightsHeld.ForeColor = System.Drawing.Color.Red
        Me.labRightsHeld.Location = New System.Drawing.Point(101, 161)
        Me.labRightsHeld.Name = "labRightsHeld"
        Me.labRightsHeld.Size = New System.Drawing.Size(191, 24)
        Me.labRightsHeld.TabIndex = 410
        Me.labRightsHeld.Text = "Rights Held by Minnesota"
        Me.labRightsHeld.Visible = False
        '
        'frmPlayerCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.labRightsHeld)
        Me.Controls.Add(Me.fraStats)
        Me.Controls.Add(Me.fraGameLogs)
        Me.Controls.Add(Me.labASG)
        Me.Controls.Add(Me.labTitles)
        Me.Controls.Add(Me.butFullStats)
        Me.Controls.Add(Me.imgFlag)
        Me.Controls.Add(Me.butHistory)
        Me.Controls.Add(Me.butAwards)
        Me.Controls.Add(Me.imgNoRatings)
        Me.Controls.Add(Me.butGameLogs)
        Me.Controls.Add(Me.butNextPlayer)
        Me.Controls.Add(Me.butPrevPlayer)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.imgCurrentRating14)
        Me.Controls.Add(Me.imgCurrentRating13)
        Me.Controls.Add(Me.imgCurrentRating12)
        Me.Controls.Add(Me.imgCurrentRating11)
        Me.Controls.Add(Me.imgCurrentRating10)
        Me.Controls.Add(Me.imgCurrentRating9)
        Me.Controls.Add(Me.imgCurrentRating8)
        Me.Controls.Add(Me.imgCurrentRating7)
        Me.Controls.Add(Me.imgCurrentRating6)
        Me.Controls.Add(Me.imgCurrentRating5)
        Me.Controls.Add(Me.imgCurrentRating4)
        Me.Controls.Add(Me.imgCurrentRating3)
        Me.Controls.Add(Me.imgCurrentRating2)
        Me.Controls.Add(Me.imgCurrentRating1)
        Me.Controls.Add(Me.imgCurrentRating0)
        Me.Controls.Add(Me.imgPotentialRating14)
        Me.Controls.Add(Me.imgPotentialRating13)
        Me.Controls.Add(Me.imgPotentialRating12)
        Me.Controls.Add(Me.imgPotentialRating11)
        Me.Controls.Add(Me.imgPotentialRating10)
        Me.Controls.Add(Me.imgPotentialRating9)
        Me.Controls.Add(Me.imgPotentialRating8)
        Me.Controls.Add(Me.imgPotentialRating7)
        Me.Controls.Add(Me.imgPotentialRating6)
        Me.Controls.Add(Me.imgPotentialRating5)
        Me.Controls.Add(Me.imgPotentialRating4)
        Me.Controls.Add(Me.imgPotentialRating3)
        Me.Controls.Add(Me.imgPotentialRating2)
        Me.Controls.Add(Me.imgPotentialRating1)
        Me.Controls.Add(Me.imgPotentialRating0)
        Me.Controls.Add(Me.labOptEligible)
        Me.Controls.Add(Me.labExtEligible)
        Me.Controls.Add(Me.labBirdYears)
        Me.Controls.Add(Me.labContract7)
        Me.Controls.Add(Me.labContract6)
        Me.Controls.Add(Me.labContract5)
        Me.Controls.Add(Me.labContract4)
        Me.Controls.Add(Me.labContract3)
        Me.Controls.Add(Me.labContract2)
        Me.Controls.Add(Me.labContract1)
        Me.Controls.Add(Me.labStrengths)
        Me.Controls.Add(Me.imgShot3)
        Me.Controls.Add(Me.imgShot2)
        Me.Controls.Add(Me.imgShot1)
        Me.Controls.Add(Me.imgShot0)
        Me.Controls.Add(Me.imgProfile10)
        Me.Controls.Add(Me.imgProfile9)
        Me.Controls.Add(Me.imgProfile8)
        Me.Controls.Add(Me.imgProfile7)
        Me.Controls.Add(Me.imgProfile6)
        Me.Controls.Add(Me.imgProfile5)
        Me.Controls.Add(Me.imgProfile4)
        Me.Controls.Add(Me.imgProfile3)
        Me.Controls.Add(Me.imgProfile2)
        Me.Controls.Add(Me.imgProfile1)
        Me.Controls.Add(Me.txtAwards)
        Me.Controls.Add(Me.txtTransactions)
        Me.Controls.Add(Me.labPlayerofMonth)
        Me.Controls.Add(Me.labPlayerofWeek)
        Me.Controls.Add(Me.labPlayerofGame)
        Me.Controls.Add(Me.labTripleDoubles)
        Me.Controls.Add(Me.labDoubleDoubles)
        Me.Controls.Add(Me.labHighStls)
        Me.Controls.Add(Me.labHighBlks)
        Me.Controls.Add(Me.labHighRebs)
        Me.Controls.Add(Me.labHighAsts)
        Me.Controls.Add(Me.labHighPts)
        Me.Controls.Add(Me.labPotentialRating14)
        Me.Controls.Add(Me.labCurrentRating14)
        Me.Controls.Add(Me.labPotentialRating7)
        Me.Controls.Add(Me.labCurrentRating7)
        Me.Controls.Add(Me.labPotentialRating13)
        Me.Controls.Add(Me.labCurrentRating13)
        Me.Controls.Add(Me.labPotentialRating12)
        Me.Controls.Add(Me.labCurrentRating12)
        Me.Controls.Add(Me.labPotentialRating11)
        Me.Controls.Add(Me.labCurrentRating11)
        Me.Controls.Add(Me.labPotentialRating10)
        Me.Controls.Add(Me.labCurrentRating10)
        Me.Controls.Add(Me.labPotentialRating9)
        Me.Controls.Add(Me.labCurrentRating9)
        Me.Controls.Add(Me.labPotentialRating8)
        Me.Controls.Add(Me.labCurrentRating8)
        Me.Controls.Add(Me.labPotentialRating6)
        Me.Controls.Add(Me.labCurrentRating6)
        Me.Controls.Add(Me.labPotentialRating5)
        Me.Controls.Add(Me.labCurrentRating5)
        Me.Controls.Add(Me.labPotentialRating4)
        Me.Controls.Add(Me.labCurrentRating4)
        Me.Controls.Add(Me.labPotentialRating3)
        Me.Controls.Add(Me.labCurrentRating3)
        Me.Controls.Add(Me.labPotentialRating2)
        Me.Controls.Add(Me.labCurrentRating2)
        Me.Controls.Add(Me.labPotentialRating1)
        Me.Controls.Add(Me.labCurrentRating1)
        Me.Controls.Add(Me.labPotentialRating0)
        Me.Controls.Add(Me.labCurrentRating0)
        Me.Controls.Add(Me.labBPG)
        Me.Controls.Add(Me.labSPG)
        Me.Controls.Add(Me.labRPG)
        Me.Controls.Add(Me.labAPG)
        Me.Controls.Add(Me.labPPG)
        Me.Controls.Add(Me.imgPotential)
        Me.Controls.Add(Me.imgCurrent)
        Me.Controls.Add(Me.imgRelationship2)
        Me.Controls.Add(Me.imgRelationship1)
        Me.Controls.Add(Me.imgRelationship0)
        Me.Controls.Add(Me.labStatus)
        Me.Controls.Add(Me.labDraftPick)
        Me.Controls.Add(Me.labDraftRound)
        Me.Controls.Add(Me.labCollege)
        Me.Controls.Add(Me.labExperience)
        Me.Controls.Add(Me.labAge)
        Me.Controls.Add(Me.labWT)
        Me.Controls.Add(Me.labHT)
        Me.Controls.Add(Me.imgLogo0)
        Me.Controls.Add(Me.imgPlayer)
        Me.Controls.Add(Me.labTeamName)
        Me.Controls.Add(Me.labPlayerName)
        Me.Controls.Add(Me.labPosNum)
        Me.Controls.Add(Me.txtPID)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPlayerCard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmPlayerCard"
        CType(Me.imgPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogo0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRelationship0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRelationship1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRelationship2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotential, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentRating8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProfile1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProfile2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProfile3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProfile4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProfile5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProfile10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProfile9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProfile8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProfile7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProfile6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgShot3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgShot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgShot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgShot0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatsGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgNoRatings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraGameLogs.ResumeLayout(False)
        CType(Me.GameLogGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GameLogGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotentialRating0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butPrevPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butNextPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butGameLogs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFlag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butFullStats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraStats.ResumeLayout(False)
        CType(Me.StatsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
