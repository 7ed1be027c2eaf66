<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRookieGuide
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRookieGuide))
        Me.butClose = New System.Windows.Forms.Button()
        Me.labStrengths1 = New System.Windows.Forms.Label()
        Me.labStrengths2 = New System.Windows.Forms.Label()
        Me.labStrengths3 = New System.Windows.Forms.Label()
        Me.labStrengths4 = New System.Windows.Forms.Label()
        Me.labStrengths5 = New System.Windows.Forms.Label()
        Me.labPlayerName1 = New System.Windows.Forms.Label()
        Me.labAge1 = New System.Windows.Forms.Label()
        Me.labHT1 = New System.Windows.Forms.Label()
        Me.labWT1 = New System.Windows.Forms.Label()
        Me.labPos1 = New System.Windows.Forms.Label()
        Me.labFrom1 = New System.Windows.Forms.Label()
        Me.imgTeam1 = New System.Windows.Forms.PictureBox()
        Me.imgPlayer1 = New System.Windows.Forms.PictureBox()
        Me.imgTeam2 = New System.Windows.Forms.PictureBox()
        Me.imgPlayer2 = New System.Windows.Forms.PictureBox()
        Me.labFrom2 = New System.Windows.Forms.Label()
        Me.labPos2 = New System.Windows.Forms.Label()
        Me.labWT2 = New System.Windows.Forms.Label()
        Me.labHT2 = New System.Windows.Forms.Label()
        Me.labAge2 = New System.Windows.Forms.Label()
        Me.labPlayerName2 = New System.Windows.Forms.Label()
        Me.imgTeam3 = New System.Windows.Forms.PictureBox()
        Me.imgPlayer3 = New System.Windows.Forms.PictureBox()
        Me.labFrom3 = New System.Windows.Forms.Label()
        Me.labPos3 = New System.Windows.Forms.Label()
        Me.labWT3 = New System.Windows.Forms.Label()
        Me.labHT3 = New System.Windows.Forms.Label()
        Me.labAge3 = New System.Windows.Forms.Label()
        Me.labPlayerName3 = New System.Windows.Forms.Label()
        Me.imgTeam4 = New System.Windows.Forms.PictureBox()
        Me.imgPlayer4 = New System.Windows.Forms.PictureBox()
        Me.labFrom4 = New System.Windows.Forms.Label()
        Me.labPos4 = New System.Windows.Forms.Label()
        Me.labWT4 = New System.Windows.Forms.Label()
        Me.labHT4 = New System.Windows.Forms.Label()
        Me.labAge4 = New System.Windows.Forms.Label()
        Me.labPlayerName4 = New System.Windows.Forms.Label()
        Me.imgTeam5 = New System.Windows.Forms.PictureBox()
        Me.imgPlayer5 = New System.Windows.Forms.PictureBox()
        Me.labFrom5 = New System.Windows.Forms.Label()
        Me.labPos5 = New System.Windows.Forms.Label()
        Me.labWT5 = New System.Windows.Forms.Label()
        Me.labHT5 = New System.Windows.Forms.Label()
        Me.labAge5 = New System.Windows.Forms.Label()
        Me.labPlayerName5 = New System.Windows.Forms.Label()
        Me.butNextPlayer = New System.Windows.Forms.Button()
        Me.butPrevPlayer = New System.Windows.Forms.Button()
        Me.butMock = New System.Windows.Forms.Button()
        Me.butC = New System.Windows.Forms.Button()
        Me.butPF = New System.Windows.Forms.Button()
        Me.butSF = New System.Windows.Forms.Button()
        Me.butPG = New System.Windows.Forms.Button()
        Me.butSG = New System.Windows.Forms.Button()
        CType(Me.imgTeam1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeam2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeam3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeam4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeam5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.butClose.TabIndex = 339
        Me.butClose.UseVisualStyleBackColor = False
        '
        'labStrengths1
        '
        Me.labStrengths1.BackColor = System.Drawing.Color.Transparent
        Me.labStrengths1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStrengths1.ForeColor = System.Drawing.Color.White
        Me.labStrengths1.Location = New System.Drawing.Point(213, 34)
        Me.labStrengths1.Name = "labStrengths1"
        Me.labStrengths1.Size = New System.Drawing.Size(727, 110)
        Me.labStrengths1.TabIndex = 340
        Me.labStrengths1.Text = vbCrLf & "l"
        '
        'labStrengths2
        '
        Me.labStrengths2.BackColor = System.Drawing.Color.Transparent
        Me.labStrengths2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStrengths2.ForeColor = System.Drawing.Color.White
        Me.labStrengths2.Location = New System.Drawing.Point(213, 164)
        Me.labStrengths2.Name = "labStrengths2"
        Me.labStrengths2.Size = New System.Drawing.Size(727, 110)
        Me.labStrengths2.TabIndex = 341
        Me.labStrengths2.Text = vbCrLf & "l"
        '
        'labStrengths3
        '
        Me.labStrengths3.BackColor = System.Drawing.Color.Transparent
        Me.labStrengths3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStrengths3.ForeColor = System.Drawing.Color.White
        Me.labStrengths3.Location = New System.Drawing.Point(213, 295)
        Me.labStrengths3.Name = "labStrengths3"
        Me.labStrengths3.Size = New System.Drawing.Size(727, 110)
        Me.labStrengths3.TabIndex = 342
        Me.labStrengths3.Text = vbCrLf & "l"
        '
        'labStrengths4
        '
        Me.labStrengths4.BackColor = System.Drawing.Color.Transparent
        Me.labStrengths4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStrengths4.ForeColor = System.Drawing.Color.White
        Me.labStrengths4.Location = New System.Drawing.Point(213, 428)
        Me.labStrengths4.Name = "labStrengths4"
        Me.labStrengths4.Size = New System.Drawing.Size(727, 110)
        Me.labStrengths4.TabIndex = 343
        Me.labStrengths4.Text = vbCrLf & "l"
        '
        'labStrengths5
        '
        Me.labStrengths5.BackColor = System.Drawing.Color.Transparent
        Me.labStrengths5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStrengths5.ForeColor = System.Drawing.Color.White
        Me.labStrengths5.Location = New System.Drawing.Point(213, 558)
        Me.labStrengths5.Name = "labStrengths5"
        Me.labStrengths5.Size = New System.Drawing.Size(727, 110)
        Me.labStrengths5.TabIndex = 344
        Me.labStrengths5.Text = vbCrLf & "l"
        '
        'labPlayerName1
        '
        Me.labPlayerName1.AutoSize = True
        Me.labPlayerName1.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName1.ForeColor = System.Drawing.Color.White
        Me.labPlayerName1.Location = New System.Drawing.Point(74, 36)
        Me.labPlayerName1.Name = "labPlayerName1"
        Me.labPlayerName1.Size = New System.Drawing.Size(75, 14)
        Me.labPlayerName1.TabIndex = 345
        Me.labPlayerName1.Text = "Player Name"
        '
        'labAge1
        '
        Me.labAge1.AutoSize = True
        Me.labAge1.BackColor = System.Drawing.Color.Transparent
        Me.labAge1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge1.ForeColor = System.Drawing.Color.White
        Me.labAge1.Location = New System.Drawing.Point(123, 61)
        Me.labAge1.Name = "labAge1"
        Me.labAge1.Size = New System.Drawing.Size(19, 14)
        Me.labAge1.TabIndex = 346
        Me.labAge1.Text = "22"
        '
        'labHT1
        '
        Me.labHT1.AutoSize = True
        Me.labHT1.BackColor = System.Drawing.Color.Transparent
        Me.labHT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHT1.ForeColor = System.Drawing.Color.White
        Me.labHT1.Location = New System.Drawing.Point(123, 75)
        Me.labHT1.Name = "labHT1"
        Me.labHT1.Size = New System.Drawing.Size(29, 14)
        Me.labHT1.TabIndex = 347
        Me.labHT1.Text = "6-10"
        '
        'labWT1
        '
        Me.labWT1.AutoSize = True
        Me.labWT1.BackColor = System.Drawing.Color.Transparent
        Me.labWT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWT1.ForeColor = System.Drawing.Color.White
        Me.labWT1.Location = New System.Drawing.Point(123, 89)
        Me.labWT1.Name = "labWT1"
        Me.labWT1.Size = New System.Drawing.Size(45, 14)
        Me.labWT1.TabIndex = 348
        Me.labWT1.Text = "225 lbs"
        '
        'labPos1
        '
        Me.labPos1.AutoSize = True
        Me.labPos1.BackColor = System.Drawing.Color.Transparent
        Me.labPos1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos1.ForeColor = System.Drawing.Color.White
        Me.labPos1.Location = New System.Drawing.Point(123, 103)
        Me.labPos1.Name = "labPos1"
        Me.labPos1.Size = New System.Drawing.Size(29, 14)
        Me.labPos1.TabIndex = 349
        Me.labPos1.Text = "POS"
        '
        'labFrom1
        '
        Me.labFrom1.AutoSize = True
        Me.labFrom1.BackColor = System.Drawing.Color.Transparent
        Me.labFrom1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFrom1.ForeColor = System.Drawing.Color.White
        Me.labFrom1.Location = New System.Drawing.Point(123, 117)
        Me.labFrom1.Name = "labFrom1"
        Me.labFrom1.Size = New System.Drawing.Size(36, 14)
        Me.labFrom1.TabIndex = 350
        Me.labFrom1.Text = "From"
        '
        'imgTeam1
        '
        Me.imgTeam1.BackColor = System.Drawing.Color.Transparent
        Me.imgTeam1.Location = New System.Drawing.Point(40, 39)
        Me.imgTeam1.Name = "imgTeam1"
        Me.imgTeam1.Size = New System.Drawing.Size(31, 31)
        Me.imgTeam1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeam1.TabIndex = 352
        Me.imgTeam1.TabStop = False
        '
        'imgPlayer1
        '
        Me.imgPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer1.Location = New System.Drawing.Point(52, 54)
        Me.imgPlayer1.Name = "imgPlayer1"
        Me.imgPlayer1.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer1.TabIndex = 351
        Me.imgPlayer1.TabStop = False
        '
        'imgTeam2
        '
        Me.imgTeam2.BackColor = System.Drawing.Color.Transparent
        Me.imgTeam2.Location = New System.Drawing.Point(40, 169)
        Me.imgTeam2.Name = "imgTeam2"
        Me.imgTeam2.Size = New System.Drawing.Size(31, 31)
        Me.imgTeam2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeam2.TabIndex = 360
        Me.imgTeam2.TabStop = False
        '
        'imgPlayer2
        '
        Me.imgPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer2.Location = New System.Drawing.Point(52, 184)
        Me.imgPlayer2.Name = "imgPlayer2"
        Me.imgPlayer2.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer2.TabIndex = 359
        Me.imgPlayer2.TabStop = False
        '
        'labFrom2
        '
        Me.labFrom2.AutoSize = True
        Me.labFrom2.BackColor = System.Drawing.Color.Transparent
        Me.labFrom2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFrom2.ForeColor = System.Drawing.Color.White
        Me.labFrom2.Location = New System.Drawing.Point(123, 247)
        Me.labFrom2.Name = "labFrom2"
        Me.labFrom2.Size = New System.Drawing.Size(36, 14)
        Me.labFrom2.TabIndex = 358
        Me.labFrom2.Text = "From"
        '
        'labPos2
        '
        Me.labPos2.AutoSize = True
        Me.labPos2.BackColor = System.Drawing.Color.Transparent
        Me.labPos2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos2.ForeColor = System.Drawing.Color.White
        Me.labPos2.Location = New System.Drawing.Point(123, 233)
        Me.labPos2.Name = "labPos2"
        Me.labPos2.Size = New System.Drawing.Size(29, 14)
        Me.labPos2.TabIndex = 357
        Me.labPos2.Text = "POS"
        '
        'labWT2
        '
        Me.labWT2.AutoSize = True
        Me.labWT2.BackColor = System.Drawing.Color.Transparent
        Me.labWT2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWT2.ForeColor = System.Drawing.Color.White
        Me.labWT2.Location = New System.Drawing.Point(123, 219)
        Me.labWT2.Name = "labWT2"
        Me.labWT2.Size = New System.Drawing.Size(45, 14)
        Me.labWT2.TabIndex = 356
        Me.labWT2.Text = "225 lbs"
        '
        'labHT2
        '
        Me.labHT2.AutoSize = True
        Me.labHT2.BackColor = System.Drawing.Color.Transparent
        Me.labHT2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHT2.ForeColor = System.Drawing.Color.White
        Me.labHT2.Location = New System.Drawing.Point(123, 205)
        Me.labHT2.Name = "labHT2"
        Me.labHT2.Size = New System.Drawing.Size(29, 14)
        Me.labHT2.TabIndex = 355
        Me.labHT2.Text = "6-10"
        '
        'labAge2
        '
        Me.labAge2.AutoSize = True
        Me.labAge2.BackColor = System.Drawing.Color.Transparent
        Me.labAge2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge2.ForeColor = System.Drawing.Color.White
        Me.labAge2.Location = New System.Drawing.Point(123, 191)
        Me.labAge2.Name = "labAge2"
        Me.labAge2.Size = New System.Drawing.Size(19, 14)
        Me.labAge2.TabIndex = 354
        Me.labAge2.Text = "22"
        '
        'labPlayerName2
        '
        Me.labPlayerName2.AutoSize = True
        Me.labPlayerName2.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName2.ForeColor = System.Drawing.Color.White
        Me.labPlayerName2.Location = New System.Drawing.Point(74, 166)
        Me.labPlayerName2.Name = "labPlayerName2"
        Me.labPlayerName2.Size = New System.Drawing.Size(75, 14)
        Me.labPlayerName2.TabIndex = 353
        Me.labPlayerName2.Text = "Player Name"
        '
        'imgTeam3
        '
        Me.imgTeam3.BackColor = System.Drawing.Color.Transparent
        Me.imgTeam3.Location = New System.Drawing.Point(40, 300)
        Me.imgTeam3.Name = "imgTeam3"
        Me.imgTeam3.Size = New System.Drawing.Size(31, 31)
        Me.imgTeam3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeam3.TabIndex = 368
        Me.imgTeam3.TabStop = False
        '
        'imgPlayer3
        '
        Me.imgPlayer3.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer3.Location = New System.Drawing.Point(52, 315)
        Me.imgPlayer3.Name = "imgPlayer3"
        Me.imgPlayer3.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer3.TabIndex = 367
        Me.imgPlayer3.TabStop = False
        '
        'labFrom3
        '
        Me.labFrom3.AutoSize = True
        Me.labFrom3.BackColor = System.Drawing.Color.Transparent
        Me.labFrom3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFrom3.ForeColor = System.Drawing.Color.White
        Me.labFrom3.Location = New System.Drawing.Point(123, 378)
        Me.labFrom3.Name = "labFrom3"
        Me.labFrom3.Size = New System.Drawing.Size(36, 14)
        Me.labFrom3.TabIndex = 366
        Me.labFrom3.Text = "From"
        '
        'labPos3
        '
        Me.labPos3.AutoSize = True
        Me.labPos3.BackColor = System.Drawing.Color.Transparent
        Me.labPos3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos3.ForeColor = System.Drawing.Color.White
        Me.labPos3.Location = New System.Drawing.Point(123, 364)
        Me.labPos3.Name = "labPos3"
        Me.labPos3.Size = New System.Drawing.Size(29, 14)
        Me.labPos3.TabIndex = 365
        Me.labPos3.Text = "POS"
        '
        'labWT3
        '
        Me.labWT3.AutoSize = True
        Me.labWT3.BackColor = System.Drawing.Color.Transparent
        Me.labWT3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWT3.ForeColor = System.Drawing.Color.White
        Me.labWT3.Location = New System.Drawing.Point(123, 350)
        Me.labWT3.Name = "labWT3"
        Me.labWT3.Size = New System.Drawing.Size(45, 14)
        Me.labWT3.TabIndex = 364
        Me.labWT3.Text = "225 lbs"
        '
        'labHT3
        '
        Me.labHT3.AutoSize = True
        Me.labHT3.BackColor = System.Drawing.Color.Transparent
        Me.labHT3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHT3.ForeColor = System.Drawing.Color.White
        Me.labHT3.Location = New System.Drawing.Point(123, 336)
        Me.labHT3.Name = "labHT3"
        Me.labHT3.Size = New System.Drawing.Size(29, 14)
        Me.labHT3.TabIndex = 363
        Me.labHT3.Text = "6-10"
        '
        'labAge3
        '
        Me.labAge3.AutoSize = True
        Me.labAge3.BackColor = System.Drawing.Color.Transparent
        Me.labAge3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge3.ForeColor = System.Drawing.Color.White
        Me.labAge3.Location = New System.Drawing.Point(123, 322)
        Me.labAge3.Name = "labAge3"
        Me.labAge3.Size = New System.Drawing.Size(19, 14)
        Me.labAge3.TabIndex = 362
        Me.labAge3.Text = "22"
        '
        'labPlayerName3
        '
        Me.labPlayerName3.AutoSize = True
        Me.labPlayerName3.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerName3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName3.ForeColor = System.Drawing.Color.White
        Me.labPlayerName3.Location = New System.Drawing.Point(74, 297)
        Me.labPlayerName3.Name = "labPlayerName3"
        Me.labPlayerName3.Size = New System.Drawing.Size(75, 14)
        Me.labPlayerName3.TabIndex = 361
        Me.labPlayerName3.Text = "Player Name"
        '
        'imgTeam4
        '
        Me.imgTeam4.BackColor = System.Drawing.Color.Transparent
        Me.imgTeam4.Location = New System.Drawing.Point(40, 430)
        Me.imgTeam4.Name = "imgTeam4"
        Me.imgTeam4.Size = New System.Drawing.Size(31, 31)
        Me.imgTeam4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeam4.TabIndex = 376
        Me.imgTeam4.TabStop = False
        '
        'imgPlayer4
        '
        Me.imgPlayer4.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer4.Location = New System.Drawing.Point(52, 445)
        Me.imgPlayer4.Name = "imgPlayer4"
        Me.imgPlayer4.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer4.TabIndex = 375
        Me.imgPlayer4.TabStop = False
        '
        'labFrom4
        '
        Me.labFrom4.AutoSize = True
        Me.labFrom4.BackColor = System.Drawing.Color.Transparent
        Me.labFrom4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFrom4.ForeColor = System.Drawing.Color.White
        Me.labFrom4.Location = New System.Drawing.Point(123, 508)
        Me.labFrom4.Name = "labFrom4"
        Me.labFrom4.Size = New System.Drawing.Size(36, 14)
        Me.labFrom4.TabIndex = 374
        Me.labFrom4.Text = "From"
        '
        'labPos4
        '
        Me.labPos4.AutoSize = True
        Me.labPos4.BackColor = System.Drawing.Color.Transparent
        Me.labPos4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos4.ForeColor = System.Drawing.Color.White
        Me.labPos4.Location = New System.Drawing.Point(123, 494)
        Me.labPos4.Name = "labPos4"
        Me.labPos4.Size = New System.Drawing.Size(29, 14)
        Me.labPos4.TabIndex = 373
        Me.labPos4.Text = "POS"
        '
        'labWT4
        '
        Me.labWT4.AutoSize = True
        Me.labWT4.BackColor = System.Drawing.Color.Transparent
        Me.labWT4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWT4.ForeColor = System.Drawing.Color.White
        Me.labWT4.Location = New System.Drawing.Point(123, 480)
        Me.labWT4.Name = "labWT4"
        Me.labWT4.Size = New System.Drawing.Size(45, 14)
        Me.labWT4.TabIndex = 372
        Me.labWT4.Text = "225 lbs"
        '
        'labHT4
        '
        Me.labHT4.AutoSize = True
        Me.labHT4.BackColor = System.Drawing.Color.Transparent
        Me.labHT4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHT4.ForeColor = System.Drawing.Color.White
        Me.labHT4.Location = New System.Drawing.Point(123, 466)
        Me.labHT4.Name = "labHT4"
        Me.labHT4.Size = New System.Drawing.Size(29, 14)
        Me.labHT4.TabIndex = 371
        Me.labHT4.Text = "6-10"
        '
        'labAge4
        '
        Me.labAge4.AutoSize = True
        Me.labAge4.BackColor = System.Drawing.Color.Transparent
        Me.labAge4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge4.ForeColor = System.Drawing.Color.White
        Me.labAge4.Location = New System.Drawing.Point(123, 452)
        Me.labAge4.Name = "labAge4"
        Me.labAge4.Size = New System.Drawing.Size(19, 14)
        Me.labAge4.TabIndex = 370
        Me.labAge4.Text = "22"
        '
        'labPlayerName4
        '
        Me.labPlayerName4.AutoSize = True
        Me.labPlayerName4.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerName4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName4.ForeColor = System.Drawing.Color.White
        Me.labPlayerName4.Location = New System.Drawing.Point(74, 427)
        Me.labPlayerName4.Name = "labPlayerName4"
        Me.labPlayerName4.Size = New System.Drawing.Size(75, 14)
        Me.labPlayerName4.TabIndex = 369
        Me.labPlayerName4.Text = "Player Name"
        '
        'imgTeam5
        '
        Me.imgTeam5.BackColor = System.Drawing.Color.Transparent
        Me.imgTeam5.Location = New System.Drawing.Point(40, 563)
        Me.imgTeam5.Name = "imgTeam5"
        Me.imgTeam5.Size = New System.Drawing.Size(31, 31)
        Me.imgTeam5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeam5.TabIndex = 384
        Me.imgTeam5.TabStop = False
        '
        'imgPlayer5
        '
        Me.imgPlayer5.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer5.Location = New System.Drawing.Point(52, 578)
        Me.imgPlayer5.Name = "imgPlayer5"
        Me.imgPlayer5.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer5.TabIndex = 383
        Me.imgPlayer5.TabStop = False
        '
        'labFrom5
        '
        Me.labFrom5.AutoSize = True
        Me.labFrom5.BackColor = System.Drawing.Color.Transparent
        Me.labFrom5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFrom5.ForeColor = System.Drawing.Color.White
        Me.labFrom5.Location = New System.Drawing.Point(123, 641)
        Me.labFrom5.Name = "labFrom5"
        Me.labFrom5.Size = New System.Drawing.Size(36, 14)
        Me.labFrom5.TabIndex = 382
        Me.labFrom5.Text = "From"
        '
        'labPos5
        '
        Me.labPos5.AutoSize = True
        Me.labPos5.BackColor = System.Drawing.Color.Transparent
        Me.labPos5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos5.ForeColor = System.Drawing.Color.White
        Me.labPos5.Location = New System.Drawing.Point(123, 627)
        Me.labPos5.Name = "labPos5"
        Me.labPos5.Size = New System.Drawing.Size(29, 14)
        Me.labPos5.TabIndex = 381
        Me.labPos5.Text = "POS"
        '
        'labWT5
        '
        Me.labWT5.AutoSize = True
        Me.labWT5.BackColor = System.Drawing.Color.Transparent
        Me.labWT5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWT5.ForeColor = System.Drawing.Color.White
        Me.labWT5.Location = New System.Drawing.Point(123, 613)
        Me.labWT5.Name = "labWT5"
        Me.labWT5.Size = New System.Drawing.Size(45, 14)
        Me.labWT5.TabIndex = 380
        Me.labWT5.Text = "225 lbs"
        '
        'labHT5
        '
        Me.labHT5.AutoSize = True
        Me.labHT5.BackColor = System.Drawing.Color.Transparent
        Me.labHT5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHT5.ForeColor = System.Drawing.Color.White
        Me.labHT5.Location = New System.Drawing.Point(123, 599)
        Me.labHT5.Name = "labHT5"
        Me.labHT5.Size = New System.Drawing.Size(29, 14)
        Me.labHT5.TabIndex = 379
        Me.labHT5.Text = "6-10"
        '
        'labAge5
        '
        Me.labAge5.AutoSize = True
        Me.labAge5.BackColor = System.Drawing.Color.Transparent
        Me.labAge5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge5.ForeColor = System.Drawing.Color.White
        Me.labAge5.Location = New System.Drawing.Point(123, 585)
        Me.labAge5.Name = "labAge5"
        Me.labAge5.Size = New System.Drawing.Size(19, 14)
        Me.labAge5.TabIndex = 378
        Me.labAge5.Text = "22"
        '
        'labPlayerName5
        '
        Me.labPlayerName5.AutoSize = True
        Me.labPlayerName5.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerName5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName5.ForeColor = System.Drawing.Color.White
        Me.labPlayerName5.Location = New System.Drawing.Point(74, 560)
        Me.labPlayerName5.Name = "labPlayerName5"
        Me.labPlayerName5.Size = New System.Drawing.Size(75, 14)
        Me.labPlayerName5.TabIndex = 377
        Me.labPlayerName5.Text = "Player Name"
        '
        'butNextPlayer
        '
        Me.butNextPlayer.FlatAppearance.BorderSize = 0
        Me.butNextPlayer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNextPlayer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butNextPlayer.Location = New System.Drawing.Point(768, 685)
        Me.butNextPlayer.Name = "butNextPlayer"
        Me.butNextPlayer.Size = New System.Drawing.Size(35, 17)
        Me.butNextPlayer.TabIndex = 386
        Me.butNextPlayer.Text = ">"
        Me.butNextPlayer.UseVisualStyleBackColor = True
        '
        'butPrevPlayer
        '
        Me.butPrevPlayer.Enabled = False
        Me.butPrevPlayer.FlatAppearance.BorderSize = 0
        Me.butPrevPlayer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butPrevPlayer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butPrevPlayer.Location = New System.Drawing.Point(726, 685)
        Me.butPrevPlayer.Name = "butPrevPlayer"
        Me.butPrevPlayer.Size = New System.Drawing.Size(35, 17)
        Me.butPrevPlayer.TabIndex = 385
        Me.butPrevPlayer.Text = "<"
        Me.butPrevPlayer.UseVisualStyleBackColor = True
        '
        'butMock
        '
        Me.butMock.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butMock.BackgroundImage = CType(resources.GetObject("butMock.BackgroundImage"), System.Drawing.Image)
        Me.butMock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butMock.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butMock.FlatAppearance.BorderSize = 0
        Me.butMock.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butMock.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butMock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butMock.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMock.ForeColor = System.Drawing.Color.White
        Me.butMock.Location = New System.Drawing.Point(977, 389)
        Me.butMock.Name = "butMock"
        Me.butMock.Size = New System.Drawing.Size(38, 122)
        Me.butMock.TabIndex = 392
        Me.butMock.UseVisualStyleBackColor = False
        '
        'butC
        '
        Me.butC.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butC.BackgroundImage = CType(resources.GetObject("butC.BackgroundImage"), System.Drawing.Image)
        Me.butC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butC.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butC.FlatAppearance.BorderSize = 0
        Me.butC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butC.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butC.ForeColor = System.Drawing.Color.White
        Me.butC.Location = New System.Drawing.Point(977, 338)
        Me.butC.Name = "butC"
        Me.butC.Size = New System.Drawing.Size(38, 33)
        Me.butC.TabIndex = 391
        Me.butC.UseVisualStyleBackColor = False
        '
        'butPF
        '
        Me.butPF.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butPF.BackgroundImage = CType(resources.GetObject("butPF.BackgroundImage"), System.Drawing.Image)
        Me.butPF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butPF.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butPF.FlatAppearance.BorderSize = 0
        Me.butPF.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butPF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butPF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPF.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPF.ForeColor = System.Drawing.Color.White
        Me.butPF.Location = New System.Drawing.Point(977, 303)
        Me.butPF.Name = "butPF"
        Me.butPF.Size = New System.Drawing.Size(38, 33)
        Me.butPF.TabIndex = 390
        Me.butPF.UseVisualStyleBackColor = False
        '
        'butSF
        '
        Me.butSF.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSF.BackgroundImage = CType(resources.GetObject("butSF.BackgroundImage"), System.Drawing.Image)
        Me.butSF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butSF.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSF.FlatAppearance.BorderSize = 0
        Me.butSF.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butSF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butSF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butSF.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSF.ForeColor = System.Drawing.Color.White
        Me.butSF.Location = New System.Drawing.Point(977, 267)
        Me.butSF.Name = "butSF"
        Me.butSF.Size = New System.Drawing.Size(38, 33)
        Me.butSF.TabIndex = 389
        Me.butSF.UseVisualStyleBackColor = False
        '
        'butPG
        '
        Me.butPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butPG.BackgroundImage = CType(resources.GetObject("butPG.BackgroundImage"), System.Drawing.Image)
        Me.butPG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butPG.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butPG.FlatAppearance.BorderSize = 0
        Me.butPG.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butPG.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butPG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPG.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPG.ForeColor = System.Drawing.Color.White
        Me.butPG.Location = New System.Drawing.Point(977, 195)
        Me.butPG.Name = "butPG"
        Me.butPG.Size = New System.Drawing.Size(38, 33)
        Me.butPG.TabIndex = 388
        Me.butPG.UseVisualStyleBackColor = False
        '
        'butSG
        '
        Me.butSG.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSG.BackgroundImage = CType(resources.GetObject("butSG.BackgroundImage"), System.Drawing.Image)
        Me.butSG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butSG.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSG.FlatAppearance.BorderSize = 0
        Me.butSG.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butSG.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butSG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butSG.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSG.ForeColor = System.Drawing.Color.White
        Me.butSG.Location = New System.Drawing.Point(977, 231)
        Me.butSG.Name = "butSG"
        Me.butSG.Size = New System.Drawing.Size(38, 33)
        Me.butSG.TabIndex = 387
        Me.butSG.UseVisualStyleBackColor = False
        '
        'frmRookieGuide
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 735)
        Me.ControlBox = False
        Me.Controls.Add(Me.butMock)
        Me.Controls.Add(Me.butC)
        Me.Controls.Add(Me.butPF)
        Me.Controls.Add(Me.butSF)
        Me.Controls.Add(Me.butPG)
        Me.Controls.Add(Me.butSG)
        Me.Controls.Add(Me.butNextPlayer)
        Me.Controls.Add(Me.butPrevPlayer)
        Me.Controls.Add(Me.imgTeam5)
        Me.Controls.Add(Me.imgPlayer5)
        Me.Controls.Add(Me.labFrom5)
        Me.Controls.Add(Me.labPos5)
        Me.Controls.Add(Me.labWT5)
        Me.Controls.Add(Me.labHT5)
        Me.Controls.Add(Me.labAge5)
        Me.Controls.Add(Me.labPlayerName5)
        Me.Controls.Add(Me.imgTeam4)
        Me.Controls.Add(Me.imgPlayer4)
        Me.Controls.Add(Me.labFrom4)
        Me.Controls.Add(Me.labPos4)
        Me.Controls.Add(Me.labWT4)
        Me.Controls.Add(Me.labHT4)
        Me.Controls.Add(Me.labAge4)
        Me.Controls.Add(Me.labPlayerName4)
        Me.Controls.Add(Me.imgTeam3)
        Me.Controls.Add(Me.imgPlayer3)
        Me.Controls.Add(Me.labFrom3)
        Me.Controls.Add(Me.labPos3)
        Me.Controls.Add(Me.labWT3)
        Me.Controls.Add(Me.labHT3)
        Me.Controls.Add(Me.labAge3)
        Me.Controls.Add(Me.labPlayerName3)
        Me.Controls.Add(Me.imgTeam2)
        Me.Controls.Add(Me.imgPlayer2)
        Me.Controls.Add(Me.labFrom2)
        Me.Controls.Add(Me.labPos2)
        Me.Controls.Add(Me.labWT2)
        Me.Controls.Add(Me.labHT2)
        Me.Controls.Add(Me.labAge2)
        Me.Controls.Add(Me.labPlayerName2)
        Me.Controls.Add(Me.imgTeam1)
        Me.Controls.Add(Me.imgPlayer1)
        Me.Controls.Add(Me.labFrom1)
        Me.Controls.Add(Me.labPos1)
        Me.Controls.Add(Me.labWT1)
        Me.Controls.Add(Me.labHT1)
        Me.Controls.Add(Me.labAge1)
        Me.Controls.Add(Me.labPlayerName1)
        Me.Controls.Add(Me.labStrengths5)
        Me.Controls.Add(Me.labStrengths4)
        Me.Controls.Add(Me.labStrengths3)
        Me.Controls.Add(Me.labStrengths2)
        Me.Controls.Add(Me.labStrengths1)
        Me.Controls.Add(Me.butClose)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRookieGuide"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rookie Guide"
        CType(Me.imgTeam1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeam2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeam3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeam4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeam5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents labStrengths1 As System.Windows.Forms.Label
    Friend WithEvents labStrengths2 As System.Windows.Forms.Label
    Friend WithEvents labStrengths3 As System.Windows.Forms.Label
    Friend WithEvents labStrengths4 As System.Windows.Forms.Label
    Friend WithEvents labStrengths5 As System.Windows.Forms.Label
    Friend WithEvents labPlayerName1 As System.Windows.Forms.Label
    Friend WithEvents labAge1 As System.Windows.Forms.Label
    Friend WithEvents labHT1 As System.Windows.Forms.Label
    Friend WithEvents labWT1 As System.Windows.Forms.Label
    Friend WithEvents labPos1 As System.Windows.Forms.Label
    Friend WithEvents labFrom1 As System.Windows.Forms.Label
    Friend WithEvents imgTeam1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlayer1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTeam2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlayer2 As System.Windows.Forms.PictureBox
    Friend WithEvents labFrom2 As System.Windows.Forms.Label
    Friend WithEvents labPos2 As System.Windows.Forms.Label
    Friend WithEvents labWT2 As System.Windows.Forms.Label
    Friend WithEvents labHT2 As System.Windows.Forms.Label
    Friend WithEvents labAge2 As System.Windows.Forms.Label
    Friend WithEvents labPlayerName2 As System.Windows.Forms.Label
    Friend WithEvents imgTeam3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlayer3 As System.Windows.Forms.PictureBox
    Friend WithEvents labFrom3 As System.Windows.Forms.Label
    Friend WithEvents labPos3 As System.Windows.Forms.Label
    Friend WithEvents labWT3 As System.Windows.Forms.Label
    Friend WithEvents labHT3 As System.Windows.Forms.Label
    Friend WithEvents labAge3 As System.Windows.Forms.Label
    Friend WithEvents labPlayerName3 As System.Windows.Forms.Label
    Friend WithEvents imgTeam4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlayer4 As System.Windows.Forms.PictureBox
    Friend WithEvents labFrom4 As System.Windows.Forms.Label
    Friend WithEvents labPos4 As System.Windows.Forms.Label
    Friend WithEvents labWT4 As System.Windows.Forms.Label
    Friend WithEvents labHT4 As System.Windows.Forms.Label
    Friend WithEvents labAge4 As System.Windows.Forms.Label
    Friend WithEvents labPlayerName4 As System.Windows.Forms.Label
    Friend WithEvents imgTeam5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlayer5 As System.Windows.Forms.PictureBox
    Friend WithEvents labFrom5 As System.Windows.Forms.Label
    Friend WithEvents labPos5 As System.Windows.Forms.Label
    Friend WithEvents labWT5 As System.Windows.Forms.Label
    Friend WithEvents labHT5 As System.Windows.Forms.Label
    Friend WithEvents labAge5 As System.Windows.Forms.Label
    Friend WithEvents labPlayerName5 As System.Windows.Forms.Label
    Friend WithEvents butNextPlayer As System.Windows.Forms.Button
    Friend WithEvents butPrevPlayer As System.Windows.Forms.Button
    Friend WithEvents butMock As System.Windows.Forms.Button
    Friend WithEvents butC As System.Windows.Forms.Button
    Friend WithEvents butPF As System.Windows.Forms.Button
    Friend WithEvents butSF As System.Windows.Forms.Button
    Friend WithEvents butPG As System.Windows.Forms.Button
    Friend WithEvents butSG As System.Windows.Forms.Button
End Class
