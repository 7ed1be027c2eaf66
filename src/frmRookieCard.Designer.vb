<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRookieCard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRookieCard))
        Me.txtPID = New System.Windows.Forms.TextBox
        Me.labPlayerName = New System.Windows.Forms.Label
        Me.labPos = New System.Windows.Forms.Label
        Me.imgLogo = New System.Windows.Forms.PictureBox
        Me.imgPlayer = New System.Windows.Forms.PictureBox
        Me.labFrom = New System.Windows.Forms.Label
        Me.labAge = New System.Windows.Forms.Label
        Me.labWT = New System.Windows.Forms.Label
        Me.labHT = New System.Windows.Forms.Label
        Me.labBPG = New System.Windows.Forms.Label
        Me.labSPG = New System.Windows.Forms.Label
        Me.labRPG = New System.Windows.Forms.Label
        Me.labAPG = New System.Windows.Forms.Label
        Me.labPPG = New System.Windows.Forms.Label
        Me.imgStars = New System.Windows.Forms.PictureBox
        Me.labScoring = New System.Windows.Forms.Label
        Me.labPassing = New System.Windows.Forms.Label
        Me.labHandling = New System.Windows.Forms.Label
        Me.labRebounding = New System.Windows.Forms.Label
        Me.labDefense = New System.Windows.Forms.Label
        Me.labStealing = New System.Windows.Forms.Label
        Me.labBlocking = New System.Windows.Forms.Label
        Me.imgShot3 = New System.Windows.Forms.PictureBox
        Me.imgShot2 = New System.Windows.Forms.PictureBox
        Me.imgShot1 = New System.Windows.Forms.PictureBox
        Me.labStrengths = New System.Windows.Forms.Label
        Me.labWeaknesses = New System.Windows.Forms.Label
        Me.labWorkEthic = New System.Windows.Forms.Label
        Me.labPersonality = New System.Windows.Forms.Label
        Me.butClose = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.imgShot0 = New System.Windows.Forms.PictureBox
        Me.butNextPlayer = New System.Windows.Forms.PictureBox
        Me.butPrevPlayer = New System.Windows.Forms.PictureBox
        Me.BackImages = New System.Windows.Forms.ImageList(Me.components)
        Me.NextImages = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgStars, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgShot3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgShot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgShot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgShot0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butNextPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butPrevPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPID
        '
        Me.txtPID.Location = New System.Drawing.Point(23, 12)
        Me.txtPID.Name = "txtPID"
        Me.txtPID.Size = New System.Drawing.Size(18, 20)
        Me.txtPID.TabIndex = 1
        Me.txtPID.Visible = False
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
        Me.labPlayerName.TabIndex = 384
        Me.labPlayerName.Text = "Firstname Lastname"
        '
        'labPos
        '
        Me.labPos.AutoSize = True
        Me.labPos.BackColor = System.Drawing.Color.Transparent
        Me.labPos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos.ForeColor = System.Drawing.Color.DarkGray
        Me.labPos.Location = New System.Drawing.Point(31, 51)
        Me.labPos.Name = "labPos"
        Me.labPos.Size = New System.Drawing.Size(43, 14)
        Me.labPos.TabIndex = 383
        Me.labPos.Text = "#00 SG"
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Location = New System.Drawing.Point(522, 68)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(100, 100)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo.TabIndex = 386
        Me.imgLogo.TabStop = False
        '
        'imgPlayer
        '
        Me.imgPlayer.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer.Location = New System.Drawing.Point(20, 78)
        Me.imgPlayer.Name = "imgPlayer"
        Me.imgPlayer.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer.TabIndex = 385
        Me.imgPlayer.TabStop = False
        '
        'labFrom
        '
        Me.labFrom.AutoSize = True
        Me.labFrom.BackColor = System.Drawing.Color.Transparent
        Me.labFrom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFrom.ForeColor = System.Drawing.Color.White
        Me.labFrom.Location = New System.Drawing.Point(139, 143)
        Me.labFrom.Name = "labFrom"
        Me.labFrom.Size = New System.Drawing.Size(49, 14)
        Me.labFrom.TabIndex = 390
        Me.labFrom.Text = "College"
        '
        'labAge
        '
        Me.labAge.AutoSize = True
        Me.labAge.BackColor = System.Drawing.Color.Transparent
        Me.labAge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge.ForeColor = System.Drawing.Color.White
        Me.labAge.Location = New System.Drawing.Point(129, 123)
        Me.labAge.Name = "labAge"
        Me.labAge.Size = New System.Drawing.Size(19, 14)
        Me.labAge.TabIndex = 389
        Me.labAge.Text = "27"
        '
        'labWT
        '
        Me.labWT.AutoSize = True
        Me.labWT.BackColor = System.Drawing.Color.Transparent
        Me.labWT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWT.ForeColor = System.Drawing.Color.White
        Me.labWT.Location = New System.Drawing.Point(147, 104)
        Me.labWT.Name = "labWT"
        Me.labWT.Size = New System.Drawing.Size(45, 14)
        Me.labWT.TabIndex = 388
        Me.labWT.Text = "275 lbs"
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
        Me.labHT.TabIndex = 387
        Me.labHT.Text = "6'11"""
        '
        'labBPG
        '
        Me.labBPG.BackColor = System.Drawing.Color.Transparent
        Me.labBPG.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labBPG.Location = New System.Drawing.Point(953, 117)
        Me.labBPG.Name = "labBPG"
        Me.labBPG.Size = New System.Drawing.Size(52, 24)
        Me.labBPG.TabIndex = 395
        Me.labBPG.Text = "2.0"
        Me.labBPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labSPG
        '
        Me.labSPG.BackColor = System.Drawing.Color.Transparent
        Me.labSPG.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labSPG.Location = New System.Drawing.Point(880, 117)
        Me.labSPG.Name = "labSPG"
        Me.labSPG.Size = New System.Drawing.Size(52, 24)
        Me.labSPG.TabIndex = 394
        Me.labSPG.Text = "25.0"
        Me.labSPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labRPG
        '
        Me.labRPG.BackColor = System.Drawing.Color.Transparent
        Me.labRPG.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRPG.Location = New System.Drawing.Point(805, 117)
        Me.labRPG.Name = "labRPG"
        Me.labRPG.Size = New System.Drawing.Size(52, 24)
        Me.labRPG.TabIndex = 393
        Me.labRPG.Text = "25.0"
        Me.labRPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAPG
        '
        Me.labAPG.BackColor = System.Drawing.Color.Transparent
        Me.labAPG.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAPG.Location = New System.Drawing.Point(732, 117)
        Me.labAPG.Name = "labAPG"
        Me.labAPG.Size = New System.Drawing.Size(52, 24)
        Me.labAPG.TabIndex = 392
        Me.labAPG.Text = "25.0"
        Me.labAPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPPG
        '
        Me.labPPG.BackColor = System.Drawing.Color.Transparent
        Me.labPPG.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPPG.Location = New System.Drawing.Point(657, 117)
        Me.labPPG.Name = "labPPG"
        Me.labPPG.Size = New System.Drawing.Size(52, 24)
        Me.labPPG.TabIndex = 391
        Me.labPPG.Text = "25.0"
        Me.labPPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgStars
        '
        Me.imgStars.BackColor = System.Drawing.Color.Transparent
        Me.imgStars.BackgroundImage = CType(resources.GetObject("imgStars.BackgroundImage"), System.Drawing.Image)
        Me.imgStars.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgStars.Location = New System.Drawing.Point(483, 535)
        Me.imgStars.Name = "imgStars"
        Me.imgStars.Size = New System.Drawing.Size(178, 34)
        Me.imgStars.TabIndex = 398
        Me.imgStars.TabStop = False
        '
        'labScoring
        '
        Me.labScoring.BackColor = System.Drawing.Color.Transparent
        Me.labScoring.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labScoring.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labScoring.Location = New System.Drawing.Point(79, 218)
        Me.labScoring.Name = "labScoring"
        Me.labScoring.Size = New System.Drawing.Size(52, 24)
        Me.labScoring.TabIndex = 399
        Me.labScoring.Text = "A"
        Me.labScoring.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPassing
        '
        Me.labPassing.BackColor = System.Drawing.Color.Transparent
        Me.labPassing.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPassing.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPassing.Location = New System.Drawing.Point(78, 244)
        Me.labPassing.Name = "labPassing"
        Me.labPassing.Size = New System.Drawing.Size(52, 24)
        Me.labPassing.TabIndex = 400
        Me.labPassing.Text = "A"
        Me.labPassing.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labHandling
        '
        Me.labHandling.BackColor = System.Drawing.Color.Transparent
        Me.labHandling.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHandling.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHandling.Location = New System.Drawing.Point(83, 272)
        Me.labHandling.Name = "labHandling"
        Me.labHandling.Size = New System.Drawing.Size(52, 24)
        Me.labHandling.TabIndex = 401
        Me.labHandling.Text = "A"
        Me.labHandling.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labRebounding
        '
        Me.labRebounding.BackColor = System.Drawing.Color.Transparent
        Me.labRebounding.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRebounding.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRebounding.Location = New System.Drawing.Point(104, 299)
        Me.labRebounding.Name = "labRebounding"
        Me.labRebounding.Size = New System.Drawing.Size(52, 24)
        Me.labRebounding.TabIndex = 402
        Me.labRebounding.Text = "A"
        Me.labRebounding.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labDefense
        '
        Me.labDefense.BackColor = System.Drawing.Color.Transparent
        Me.labDefense.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDefense.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labDefense.Location = New System.Drawing.Point(299, 272)
        Me.labDefense.Name = "labDefense"
        Me.labDefense.Size = New System.Drawing.Size(52, 24)
        Me.labDefense.TabIndex = 405
        Me.labDefense.Text = "A"
        Me.labDefense.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labStealing
        '
        Me.labStealing.BackColor = System.Drawing.Color.Transparent
        Me.labStealing.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStealing.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labStealing.Location = New System.Drawing.Point(298, 245)
        Me.labStealing.Name = "labStealing"
        Me.labStealing.Size = New System.Drawing.Size(52, 24)
        Me.labStealing.TabIndex = 404
        Me.labStealing.Text = "A"
        Me.labStealing.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labBlocking
        '
        Me.labBlocking.BackColor = System.Drawing.Color.Transparent
        Me.labBlocking.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlocking.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labBlocking.Location = New System.Drawing.Point(300, 218)
        Me.labBlocking.Name = "labBlocking"
        Me.labBlocking.Size = New System.Drawing.Size(52, 24)
        Me.labBlocking.TabIndex = 403
        Me.labBlocking.Text = "A"
        Me.labBlocking.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgShot3
        '
        Me.imgShot3.BackColor = System.Drawing.Color.Transparent
        Me.imgShot3.BackgroundImage = CType(resources.GetObject("imgShot3.BackgroundImage"), System.Drawing.Image)
        Me.imgShot3.Location = New System.Drawing.Point(852, 305)
        Me.imgShot3.Name = "imgShot3"
        Me.imgShot3.Size = New System.Drawing.Size(75, 7)
        Me.imgShot3.TabIndex = 409
        Me.imgShot3.TabStop = False
        '
        'imgShot2
        '
        Me.imgShot2.BackColor = System.Drawing.Color.Transparent
        Me.imgShot2.BackgroundImage = CType(resources.GetObject("imgShot2.BackgroundImage"), System.Drawing.Image)
        Me.imgShot2.Location = New System.Drawing.Point(852, 277)
        Me.imgShot2.Name = "imgShot2"
        Me.imgShot2.Size = New System.Drawing.Size(75, 7)
        Me.imgShot2.TabIndex = 408
        Me.imgShot2.TabStop = False
        '
        'imgShot1
        '
        Me.imgShot1.BackColor = System.Drawing.Color.Transparent
        Me.imgShot1.BackgroundImage = CType(resources.GetObject("imgShot1.BackgroundImage"), System.Drawing.Image)
        Me.imgShot1.Location = New System.Drawing.Point(852, 250)
        Me.imgShot1.Name = "imgShot1"
        Me.imgShot1.Size = New System.Drawing.Size(75, 7)
        Me.imgShot1.TabIndex = 407
        Me.imgShot1.TabStop = False
        '
        'labStrengths
        '
        Me.labStrengths.BackColor = System.Drawing.Color.Transparent
        Me.labStrengths.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStrengths.ForeColor = System.Drawing.Color.White
        Me.labStrengths.Location = New System.Drawing.Point(31, 364)
        Me.labStrengths.Name = "labStrengths"
        Me.labStrengths.Size = New System.Drawing.Size(955, 111)
        Me.labStrengths.TabIndex = 410
        Me.labStrengths.Text = "Strengths"
        '
        'labWeaknesses
        '
        Me.labWeaknesses.BackColor = System.Drawing.Color.Transparent
        Me.labWeaknesses.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWeaknesses.ForeColor = System.Drawing.Color.White
        Me.labWeaknesses.Location = New System.Drawing.Point(31, 475)
        Me.labWeaknesses.Name = "labWeaknesses"
        Me.labWeaknesses.Size = New System.Drawing.Size(969, 36)
        Me.labWeaknesses.TabIndex = 411
        Me.labWeaknesses.Text = "Weaknesses"
        '
        'labWorkEthic
        '
        Me.labWorkEthic.AutoSize = True
        Me.labWorkEthic.BackColor = System.Drawing.Color.Transparent
        Me.labWorkEthic.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWorkEthic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labWorkEthic.Location = New System.Drawing.Point(585, 265)
        Me.labWorkEthic.Name = "labWorkEthic"
        Me.labWorkEthic.Size = New System.Drawing.Size(28, 14)
        Me.labWorkEthic.TabIndex = 413
        Me.labWorkEthic.Text = "text"
        '
        'labPersonality
        '
        Me.labPersonality.AutoSize = True
        Me.labPersonality.BackColor = System.Drawing.Color.Transparent
        Me.labPersonality.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPersonality.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPersonality.Location = New System.Drawing.Point(585, 240)
        Me.labPersonality.Name = "labPersonality"
        Me.labPersonality.Size = New System.Drawing.Size(28, 14)
        Me.labPersonality.TabIndex = 412
        Me.labPersonality.Text = "text"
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
        Me.butClose.TabIndex = 414
        Me.butClose.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(483, 535)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(178, 34)
        Me.PictureBox1.TabIndex = 415
        Me.PictureBox1.TabStop = False
        '
        'imgShot0
        '
        Me.imgShot0.BackColor = System.Drawing.Color.Transparent
        Me.imgShot0.BackgroundImage = CType(resources.GetObject("imgShot0.BackgroundImage"), System.Drawing.Image)
        Me.imgShot0.Location = New System.Drawing.Point(852, 224)
        Me.imgShot0.Name = "imgShot0"
        Me.imgShot0.Size = New System.Drawing.Size(75, 7)
        Me.imgShot0.TabIndex = 416
        Me.imgShot0.TabStop = False
        '
        'butNextPlayer
        '
        Me.butNextPlayer.BackColor = System.Drawing.Color.Transparent
        Me.butNextPlayer.Image = CType(resources.GetObject("butNextPlayer.Image"), System.Drawing.Image)
        Me.butNextPlayer.Location = New System.Drawing.Point(263, 18)
        Me.butNextPlayer.Name = "butNextPlayer"
        Me.butNextPlayer.Size = New System.Drawing.Size(18, 15)
        Me.butNextPlayer.TabIndex = 418
        Me.butNextPlayer.TabStop = False
        '
        'butPrevPlayer
        '
        Me.butPrevPlayer.BackColor = System.Drawing.Color.Transparent
        Me.butPrevPlayer.Image = CType(resources.GetObject("butPrevPlayer.Image"), System.Drawing.Image)
        Me.butPrevPlayer.Location = New System.Drawing.Point(236, 18)
        Me.butPrevPlayer.Name = "butPrevPlayer"
        Me.butPrevPlayer.Size = New System.Drawing.Size(19, 15)
        Me.butPrevPlayer.TabIndex = 417
        Me.butPrevPlayer.TabStop = False
        '
        'BackImages
        '
        Me.BackImages.ImageStream = CType(resources.GetObject("BackImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BackImages.TransparentColor = System.Drawing.Color.Transparent
        Me.BackImages.Images.SetKeyName(0, "card-player-button1.jpg")
        Me.BackImages.Images.SetKeyName(1, "card-player-button1-active.jpg")
        '
        'NextImages
        '
        Me.NextImages.ImageStream = CType(resources.GetObject("NextImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.NextImages.TransparentColor = System.Drawing.Color.Transparent
        Me.NextImages.Images.SetKeyName(0, "card-player-button2.jpg")
        Me.NextImages.Images.SetKeyName(1, "card-player-button2-active.jpg")
        '
        'frmRookieCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.butNextPlayer)
        Me.Controls.Add(Me.butPrevPlayer)
        Me.Controls.Add(Me.imgShot0)
        Me.Controls.Add(Me.imgStars)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.imgLogo)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.labWorkEthic)
        Me.Controls.Add(Me.labPersonality)
        Me.Controls.Add(Me.imgShot3)
        Me.Controls.Add(Me.imgShot2)
        Me.Controls.Add(Me.imgShot1)
        Me.Controls.Add(Me.labDefense)
        Me.Controls.Add(Me.labStealing)
        Me.Controls.Add(Me.labBlocking)
        Me.Controls.Add(Me.labRebounding)
        Me.Controls.Add(Me.labHandling)
        Me.Controls.Add(Me.labPassing)
        Me.Controls.Add(Me.labScoring)
        Me.Controls.Add(Me.labBPG)
        Me.Controls.Add(Me.labSPG)
        Me.Controls.Add(Me.labRPG)
        Me.Controls.Add(Me.labAPG)
        Me.Controls.Add(Me.labPPG)
        Me.Controls.Add(Me.labFrom)
        Me.Controls.Add(Me.labAge)
        Me.Controls.Add(Me.labWT)
        Me.Controls.Add(Me.labHT)
        Me.Controls.Add(Me.imgPlayer)
        Me.Controls.Add(Me.labPlayerName)
        Me.Controls.Add(Me.labPos)
        Me.Controls.Add(Me.txtPID)
        Me.Controls.Add(Me.labStrengths)
        Me.Controls.Add(Me.labWeaknesses)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRookieCard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgStars, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgShot3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgShot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgShot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgShot0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butNextPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butPrevPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPID As System.Windows.Forms.TextBox
    Friend WithEvents labPlayerName As System.Windows.Forms.Label
    Friend WithEvents labPos As System.Windows.Forms.Label
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents labFrom As System.Windows.Forms.Label
    Friend WithEvents labAge As System.Windows.Forms.Label
    Friend WithEvents labWT As System.Windows.Forms.Label
    Friend WithEvents labHT As System.Windows.Forms.Label
    Friend WithEvents labBPG As System.Windows.Forms.Label
    Friend WithEvents labSPG As System.Windows.Forms.Label
    Friend WithEvents labRPG As System.Windows.Forms.Label
    Friend WithEvents labAPG As System.Windows.Forms.Label
    Friend WithEvents labPPG As System.Windows.Forms.Label
    Friend WithEvents imgStars As System.Windows.Forms.PictureBox
    Friend WithEvents labScoring As System.Windows.Forms.Label
    Friend WithEvents labPassing As System.Windows.Forms.Label
    Friend WithEvents labHandling As System.Windows.Forms.Label
    Friend WithEvents labRebounding As System.Windows.Forms.Label
    Friend WithEvents labDefense As System.Windows.Forms.Label
    Friend WithEvents labStealing As System.Windows.Forms.Label
    Friend WithEvents labBlocking As System.Windows.Forms.Label
    Friend WithEvents imgShot3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgShot2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgShot1 As System.Windows.Forms.PictureBox
    Friend WithEvents labStrengths As System.Windows.Forms.Label
    Friend WithEvents labWeaknesses As System.Windows.Forms.Label
    Friend WithEvents labWorkEthic As System.Windows.Forms.Label
    Friend WithEvents labPersonality As System.Windows.Forms.Label
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgShot0 As System.Windows.Forms.PictureBox
    Friend WithEvents butNextPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents butPrevPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents BackImages As System.Windows.Forms.ImageList
    Friend WithEvents NextImages As System.Windows.Forms.ImageList
End Class
