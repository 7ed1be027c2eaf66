<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLottery
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLottery))
        Me.butAuto = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.butNext = New System.Windows.Forms.Button
        Me.butContinue = New System.Windows.Forms.Button
        Me.butStart = New System.Windows.Forms.Button
        Me.fraStart = New System.Windows.Forms.Panel
        Me.imgLeagueLogo = New System.Windows.Forms.PictureBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.labCurrentPick = New System.Windows.Forms.Label
        Me.labCurrentTeam = New System.Windows.Forms.Label
        Me.imgCurrentTeamLogo = New System.Windows.Forms.PictureBox
        Me.labTeam0 = New System.Windows.Forms.Label
        Me.labTeam1 = New System.Windows.Forms.Label
        Me.labTeam2 = New System.Windows.Forms.Label
        Me.labTeam3 = New System.Windows.Forms.Label
        Me.labTeam7 = New System.Windows.Forms.Label
        Me.labTeam6 = New System.Windows.Forms.Label
        Me.labTeam5 = New System.Windows.Forms.Label
        Me.labTeam4 = New System.Windows.Forms.Label
        Me.labTeam15 = New System.Windows.Forms.Label
        Me.labTeam14 = New System.Windows.Forms.Label
        Me.labTeam13 = New System.Windows.Forms.Label
        Me.labTeam12 = New System.Windows.Forms.Label
        Me.labTeam11 = New System.Windows.Forms.Label
        Me.labTeam10 = New System.Windows.Forms.Label
        Me.labTeam9 = New System.Windows.Forms.Label
        Me.labTeam8 = New System.Windows.Forms.Label
        Me.imgPic15 = New System.Windows.Forms.PictureBox
        Me.imgPic14 = New System.Windows.Forms.PictureBox
        Me.imgPic13 = New System.Windows.Forms.PictureBox
        Me.imgPic12 = New System.Windows.Forms.PictureBox
        Me.imgPic11 = New System.Windows.Forms.PictureBox
        Me.imgPic9 = New System.Windows.Forms.PictureBox
        Me.imgPic8 = New System.Windows.Forms.PictureBox
        Me.imgPic10 = New System.Windows.Forms.PictureBox
        Me.imgPic2 = New System.Windows.Forms.PictureBox
        Me.imgPic0 = New System.Windows.Forms.PictureBox
        Me.imgPic1 = New System.Windows.Forms.PictureBox
        Me.imgPic3 = New System.Windows.Forms.PictureBox
        Me.imgPic4 = New System.Windows.Forms.PictureBox
        Me.imgPic5 = New System.Windows.Forms.PictureBox
        Me.imgPic6 = New System.Windows.Forms.PictureBox
        Me.imgPic7 = New System.Windows.Forms.PictureBox
        Me.fraStart.SuspendLayout()
        CType(Me.imgLeagueLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentTeamLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPic7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butAuto
        '
        Me.butAuto.Enabled = False
        Me.butAuto.FlatAppearance.BorderSize = 0
        Me.butAuto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butAuto.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butAuto.Location = New System.Drawing.Point(713, 27)
        Me.butAuto.Name = "butAuto"
        Me.butAuto.Size = New System.Drawing.Size(101, 21)
        Me.butAuto.TabIndex = 109
        Me.butAuto.Text = "Autorun"
        Me.butAuto.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'butNext
        '
        Me.butNext.Enabled = False
        Me.butNext.FlatAppearance.BorderSize = 0
        Me.butNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNext.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butNext.Location = New System.Drawing.Point(814, 27)
        Me.butNext.Name = "butNext"
        Me.butNext.Size = New System.Drawing.Size(101, 21)
        Me.butNext.TabIndex = 110
        Me.butNext.Text = "Next Pick"
        Me.butNext.UseVisualStyleBackColor = True
        '
        'butContinue
        '
        Me.butContinue.Enabled = False
        Me.butContinue.FlatAppearance.BorderSize = 0
        Me.butContinue.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butContinue.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butContinue.Location = New System.Drawing.Point(913, 27)
        Me.butContinue.Name = "butContinue"
        Me.butContinue.Size = New System.Drawing.Size(101, 21)
        Me.butContinue.TabIndex = 111
        Me.butContinue.Text = "Continue"
        Me.butContinue.UseVisualStyleBackColor = True
        '
        'butStart
        '
        Me.butStart.FlatAppearance.BorderSize = 0
        Me.butStart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butStart.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butStart.Location = New System.Drawing.Point(409, 293)
        Me.butStart.Name = "butStart"
        Me.butStart.Size = New System.Drawing.Size(101, 21)
        Me.butStart.TabIndex = 112
        Me.butStart.Text = "Continue"
        Me.butStart.UseVisualStyleBackColor = True
        '
        'fraStart
        '
        Me.fraStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fraStart.BackgroundImage = CType(resources.GetObject("fraStart.BackgroundImage"), System.Drawing.Image)
        Me.fraStart.Controls.Add(Me.butStart)
        Me.fraStart.Location = New System.Drawing.Point(256, 274)
        Me.fraStart.Name = "fraStart"
        Me.fraStart.Size = New System.Drawing.Size(553, 339)
        Me.fraStart.TabIndex = 229
        '
        'imgLeagueLogo
        '
        Me.imgLeagueLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLeagueLogo.Location = New System.Drawing.Point(56, 67)
        Me.imgLeagueLogo.Name = "imgLeagueLogo"
        Me.imgLeagueLogo.Size = New System.Drawing.Size(125, 125)
        Me.imgLeagueLogo.TabIndex = 230
        Me.imgLeagueLogo.TabStop = False
        '
        'Timer2
        '
        '
        'labCurrentPick
        '
        Me.labCurrentPick.AutoSize = True
        Me.labCurrentPick.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentPick.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentPick.ForeColor = System.Drawing.Color.White
        Me.labCurrentPick.Location = New System.Drawing.Point(116, 591)
        Me.labCurrentPick.Name = "labCurrentPick"
        Me.labCurrentPick.Size = New System.Drawing.Size(134, 22)
        Me.labCurrentPick.TabIndex = 231
        Me.labCurrentPick.Text = "Selection #13"
        Me.labCurrentPick.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labCurrentTeam
        '
        Me.labCurrentTeam.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentTeam.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentTeam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCurrentTeam.Location = New System.Drawing.Point(59, 616)
        Me.labCurrentTeam.Name = "labCurrentTeam"
        Me.labCurrentTeam.Size = New System.Drawing.Size(243, 23)
        Me.labCurrentTeam.TabIndex = 232
        Me.labCurrentTeam.Text = "Team Name"
        Me.labCurrentTeam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgCurrentTeamLogo
        '
        Me.imgCurrentTeamLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentTeamLogo.Location = New System.Drawing.Point(144, 505)
        Me.imgCurrentTeamLogo.Name = "imgCurrentTeamLogo"
        Me.imgCurrentTeamLogo.Size = New System.Drawing.Size(78, 78)
        Me.imgCurrentTeamLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgCurrentTeamLogo.TabIndex = 233
        Me.imgCurrentTeamLogo.TabStop = False
        '
        'labTeam0
        '
        Me.labTeam0.AutoSize = True
        Me.labTeam0.BackColor = System.Drawing.Color.Transparent
        Me.labTeam0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam0.Location = New System.Drawing.Point(379, 202)
        Me.labTeam0.Name = "labTeam0"
        Me.labTeam0.Size = New System.Drawing.Size(0, 14)
        Me.labTeam0.TabIndex = 234
        '
        'labTeam1
        '
        Me.labTeam1.AutoSize = True
        Me.labTeam1.BackColor = System.Drawing.Color.Transparent
        Me.labTeam1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam1.Location = New System.Drawing.Point(379, 216)
        Me.labTeam1.Name = "labTeam1"
        Me.labTeam1.Size = New System.Drawing.Size(0, 14)
        Me.labTeam1.TabIndex = 235
        '
        'labTeam2
        '
        Me.labTeam2.AutoSize = True
        Me.labTeam2.BackColor = System.Drawing.Color.Transparent
        Me.labTeam2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam2.Location = New System.Drawing.Point(379, 230)
        Me.labTeam2.Name = "labTeam2"
        Me.labTeam2.Size = New System.Drawing.Size(0, 14)
        Me.labTeam2.TabIndex = 236
        '
        'labTeam3
        '
        Me.labTeam3.AutoSize = True
        Me.labTeam3.BackColor = System.Drawing.Color.Transparent
        Me.labTeam3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam3.Location = New System.Drawing.Point(379, 244)
        Me.labTeam3.Name = "labTeam3"
        Me.labTeam3.Size = New System.Drawing.Size(0, 14)
        Me.labTeam3.TabIndex = 237
        '
        'labTeam7
        '
        Me.labTeam7.AutoSize = True
        Me.labTeam7.BackColor = System.Drawing.Color.Transparent
        Me.labTeam7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam7.Location = New System.Drawing.Point(518, 244)
        Me.labTeam7.Name = "labTeam7"
        Me.labTeam7.Size = New System.Drawing.Size(0, 14)
        Me.labTeam7.TabIndex = 241
        '
        'labTeam6
        '
        Me.labTeam6.AutoSize = True
        Me.labTeam6.BackColor = System.Drawing.Color.Transparent
        Me.labTeam6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam6.Location = New System.Drawing.Point(518, 230)
        Me.labTeam6.Name = "labTeam6"
        Me.labTeam6.Size = New System.Drawing.Size(0, 14)
        Me.labTeam6.TabIndex = 240
        '
        'labTeam5
        '
        Me.labTeam5.AutoSize = True
        Me.labTeam5.BackColor = System.Drawing.Color.Transparent
        Me.labTeam5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam5.Location = New System.Drawing.Point(518, 216)
        Me.labTeam5.Name = "labTeam5"
        Me.labTeam5.Size = New System.Drawing.Size(0, 14)
        Me.labTeam5.TabIndex = 239
        '
        'labTeam4
        '
        Me.labTeam4.AutoSize = True
        Me.labTeam4.BackColor = System.Drawing.Color.Transparent
        Me.labTeam4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam4.Location = New System.Drawing.Point(518, 202)
        Me.labTeam4.Name = "labTeam4"
        Me.labTeam4.Size = New System.Drawing.Size(0, 14)
        Me.labTeam4.TabIndex = 238
        '
        'labTeam15
        '
        Me.labTeam15.AutoSize = True
        Me.labTeam15.BackColor = System.Drawing.Color.Transparent
        Me.labTeam15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam15.Location = New System.Drawing.Point(795, 244)
        Me.labTeam15.Name = "labTeam15"
        Me.labTeam15.Size = New System.Drawing.Size(0, 14)
        Me.labTeam15.TabIndex = 249
        '
        'labTeam14
        '
        Me.labTeam14.AutoSize = True
        Me.labTeam14.BackColor = System.Drawing.Color.Transparent
        Me.labTeam14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam14.Location = New System.Drawing.Point(795, 230)
        Me.labTeam14.Name = "labTeam14"
        Me.labTeam14.Size = New System.Drawing.Size(0, 14)
        Me.labTeam14.TabIndex = 248
        '
        'labTeam13
        '
        Me.labTeam13.AutoSize = True
        Me.labTeam13.BackColor = System.Drawing.Color.Transparent
        Me.labTeam13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam13.Location = New System.Drawing.Point(795, 216)
        Me.labTeam13.Name = "labTeam13"
        Me.labTeam13.Size = New System.Drawing.Size(0, 14)
        Me.labTeam13.TabIndex = 247
        '
        'labTeam12
        '
        Me.labTeam12.AutoSize = True
        Me.labTeam12.BackColor = System.Drawing.Color.Transparent
        Me.labTeam12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam12.Location = New System.Drawing.Point(795, 202)
        Me.labTeam12.Name = "labTeam12"
        Me.labTeam12.Size = New System.Drawing.Size(0, 14)
        Me.labTeam12.TabIndex = 246
        '
        'labTeam11
        '
        Me.labTeam11.AutoSize = True
        Me.labTeam11.BackColor = System.Drawing.Color.Transparent
        Me.labTeam11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam11.Location = New System.Drawing.Point(658, 244)
        Me.labTeam11.Name = "labTeam11"
        Me.labTeam11.Size = New System.Drawing.Size(0, 14)
        Me.labTeam11.TabIndex = 245
        '
        'labTeam10
        '
        Me.labTeam10.AutoSize = True
        Me.labTeam10.BackColor = System.Drawing.Color.Transparent
        Me.labTeam10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam10.Location = New System.Drawing.Point(658, 230)
        Me.labTeam10.Name = "labTeam10"
        Me.labTeam10.Size = New System.Drawing.Size(0, 14)
        Me.labTeam10.TabIndex = 244
        '
        'labTeam9
        '
        Me.labTeam9.AutoSize = True
        Me.labTeam9.BackColor = System.Drawing.Color.Transparent
        Me.labTeam9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam9.Location = New System.Drawing.Point(658, 216)
        Me.labTeam9.Name = "labTeam9"
        Me.labTeam9.Size = New System.Drawing.Size(0, 14)
        Me.labTeam9.TabIndex = 243
        '
        'labTeam8
        '
        Me.labTeam8.AutoSize = True
        Me.labTeam8.BackColor = System.Drawing.Color.Transparent
        Me.labTeam8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam8.Location = New System.Drawing.Point(658, 202)
        Me.labTeam8.Name = "labTeam8"
        Me.labTeam8.Size = New System.Drawing.Size(0, 14)
        Me.labTeam8.TabIndex = 242
        '
        'imgPic15
        '
        Me.imgPic15.BackColor = System.Drawing.Color.Transparent
        Me.imgPic15.Location = New System.Drawing.Point(417, 329)
        Me.imgPic15.Name = "imgPic15"
        Me.imgPic15.Size = New System.Drawing.Size(40, 40)
        Me.imgPic15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic15.TabIndex = 250
        Me.imgPic15.TabStop = False
        Me.imgPic15.Visible = False
        '
        'imgPic14
        '
        Me.imgPic14.BackColor = System.Drawing.Color.Transparent
        Me.imgPic14.Location = New System.Drawing.Point(540, 329)
        Me.imgPic14.Name = "imgPic14"
        Me.imgPic14.Size = New System.Drawing.Size(40, 40)
        Me.imgPic14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic14.TabIndex = 251
        Me.imgPic14.TabStop = False
        Me.imgPic14.Visible = False
        '
        'imgPic13
        '
        Me.imgPic13.BackColor = System.Drawing.Color.Transparent
        Me.imgPic13.Location = New System.Drawing.Point(663, 329)
        Me.imgPic13.Name = "imgPic13"
        Me.imgPic13.Size = New System.Drawing.Size(40, 40)
        Me.imgPic13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic13.TabIndex = 252
        Me.imgPic13.TabStop = False
        Me.imgPic13.Visible = False
        '
        'imgPic12
        '
        Me.imgPic12.BackColor = System.Drawing.Color.Transparent
        Me.imgPic12.Location = New System.Drawing.Point(785, 329)
        Me.imgPic12.Name = "imgPic12"
        Me.imgPic12.Size = New System.Drawing.Size(40, 40)
        Me.imgPic12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic12.TabIndex = 253
        Me.imgPic12.TabStop = False
        Me.imgPic12.Visible = False
        '
        'imgPic11
        '
        Me.imgPic11.BackColor = System.Drawing.Color.Transparent
        Me.imgPic11.Location = New System.Drawing.Point(908, 329)
        Me.imgPic11.Name = "imgPic11"
        Me.imgPic11.Size = New System.Drawing.Size(40, 40)
        Me.imgPic11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic11.TabIndex = 254
        Me.imgPic11.TabStop = False
        Me.imgPic11.Visible = False
        '
        'imgPic9
        '
        Me.imgPic9.BackColor = System.Drawing.Color.Transparent
        Me.imgPic9.Location = New System.Drawing.Point(540, 389)
        Me.imgPic9.Name = "imgPic9"
        Me.imgPic9.Size = New System.Drawing.Size(40, 40)
        Me.imgPic9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic9.TabIndex = 255
        Me.imgPic9.TabStop = False
        Me.imgPic9.Visible = False
        '
        'imgPic8
        '
        Me.imgPic8.BackColor = System.Drawing.Color.Transparent
        Me.imgPic8.Location = New System.Drawing.Point(663, 389)
        Me.imgPic8.Name = "imgPic8"
        Me.imgPic8.Size = New System.Drawing.Size(40, 40)
        Me.imgPic8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic8.TabIndex = 256
        Me.imgPic8.TabStop = False
        Me.imgPic8.Visible = False
        '
        'imgPic10
        '
        Me.imgPic10.BackColor = System.Drawing.Color.Transparent
        Me.imgPic10.Location = New System.Drawing.Point(417, 389)
        Me.imgPic10.Name = "imgPic10"
        Me.imgPic10.Size = New System.Drawing.Size(40, 40)
        Me.imgPic10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic10.TabIndex = 257
        Me.imgPic10.TabStop = False
        Me.imgPic10.Visible = False
        '
        'imgPic2
        '
        Me.imgPic2.BackColor = System.Drawing.Color.Transparent
        Me.imgPic2.Location = New System.Drawing.Point(478, 544)
        Me.imgPic2.Name = "imgPic2"
        Me.imgPic2.Size = New System.Drawing.Size(80, 80)
        Me.imgPic2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic2.TabIndex = 265
        Me.imgPic2.TabStop = False
        Me.imgPic2.Visible = False
        '
        'imgPic0
        '
        Me.imgPic0.BackColor = System.Drawing.Color.Transparent
        Me.imgPic0.Location = New System.Drawing.Point(844, 544)
        Me.imgPic0.Name = "imgPic0"
        Me.imgPic0.Size = New System.Drawing.Size(80, 80)
        Me.imgPic0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic0.TabIndex = 264
        Me.imgPic0.TabStop = False
        Me.imgPic0.Visible = False
        '
        'imgPic1
        '
        Me.imgPic1.BackColor = System.Drawing.Color.Transparent
        Me.imgPic1.Location = New System.Drawing.Point(661, 544)
        Me.imgPic1.Name = "imgPic1"
        Me.imgPic1.Size = New System.Drawing.Size(80, 80)
        Me.imgPic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic1.TabIndex = 263
        Me.imgPic1.TabStop = False
        Me.imgPic1.Visible = False
        '
        'imgPic3
        '
        Me.imgPic3.BackColor = System.Drawing.Color.Transparent
        Me.imgPic3.Location = New System.Drawing.Point(663, 448)
        Me.imgPic3.Name = "imgPic3"
        Me.imgPic3.Size = New System.Drawing.Size(40, 40)
        Me.imgPic3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic3.TabIndex = 262
        Me.imgPic3.TabStop = False
        Me.imgPic3.Visible = False
        '
        'imgPic4
        '
        Me.imgPic4.BackColor = System.Drawing.Color.Transparent
        Me.imgPic4.Location = New System.Drawing.Point(540, 448)
        Me.imgPic4.Name = "imgPic4"
        Me.imgPic4.Size = New System.Drawing.Size(40, 40)
        Me.imgPic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic4.TabIndex = 261
        Me.imgPic4.TabStop = False
        Me.imgPic4.Visible = False
        '
        'imgPic5
        '
        Me.imgPic5.BackColor = System.Drawing.Color.Transparent
        Me.imgPic5.Location = New System.Drawing.Point(417, 448)
        Me.imgPic5.Name = "imgPic5"
        Me.imgPic5.Size = New System.Drawing.Size(40, 40)
        Me.imgPic5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic5.TabIndex = 260
        Me.imgPic5.TabStop = False
        Me.imgPic5.Visible = False
        '
        'imgPic6
        '
        Me.imgPic6.BackColor = System.Drawing.Color.Transparent
        Me.imgPic6.Location = New System.Drawing.Point(908, 389)
        Me.imgPic6.Name = "imgPic6"
        Me.imgPic6.Size = New System.Drawing.Size(40, 40)
        Me.imgPic6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic6.TabIndex = 259
        Me.imgPic6.TabStop = False
        Me.imgPic6.Visible = False
        '
        'imgPic7
        '
        Me.imgPic7.BackColor = System.Drawing.Color.Transparent
        Me.imgPic7.Location = New System.Drawing.Point(785, 389)
        Me.imgPic7.Name = "imgPic7"
        Me.imgPic7.Size = New System.Drawing.Size(40, 40)
        Me.imgPic7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPic7.TabIndex = 258
        Me.imgPic7.TabStop = False
        Me.imgPic7.Visible = False
        '
        'frmLottery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 698)
        Me.Controls.Add(Me.fraStart)
        Me.Controls.Add(Me.imgPic2)
        Me.Controls.Add(Me.imgPic0)
        Me.Controls.Add(Me.imgPic1)
        Me.Controls.Add(Me.imgPic3)
        Me.Controls.Add(Me.imgPic4)
        Me.Controls.Add(Me.imgPic5)
        Me.Controls.Add(Me.imgPic6)
        Me.Controls.Add(Me.imgPic7)
        Me.Controls.Add(Me.imgPic10)
        Me.Controls.Add(Me.imgPic8)
        Me.Controls.Add(Me.imgPic9)
        Me.Controls.Add(Me.imgPic11)
        Me.Controls.Add(Me.imgPic12)
        Me.Controls.Add(Me.imgPic13)
        Me.Controls.Add(Me.imgPic14)
        Me.Controls.Add(Me.imgPic15)
        Me.Controls.Add(Me.labTeam8)
        Me.Controls.Add(Me.labTeam15)
        Me.Controls.Add(Me.labTeam14)
        Me.Controls.Add(Me.labTeam13)
        Me.Controls.Add(Me.labTeam12)
        Me.Controls.Add(Me.labTeam11)
        Me.Controls.Add(Me.labTeam10)
        Me.Controls.Add(Me.labTeam9)
        Me.Controls.Add(Me.labTeam7)
        Me.Controls.Add(Me.labTeam6)
        Me.Controls.Add(Me.labTeam5)
        Me.Controls.Add(Me.labTeam4)
        Me.Controls.Add(Me.labTeam3)
        Me.Controls.Add(Me.labTeam2)
        Me.Controls.Add(Me.labTeam1)
        Me.Controls.Add(Me.labTeam0)
        Me.Controls.Add(Me.imgCurrentTeamLogo)
        Me.Controls.Add(Me.labCurrentTeam)
        Me.Controls.Add(Me.labCurrentPick)
        Me.Controls.Add(Me.imgLeagueLogo)
        Me.Controls.Add(Me.butContinue)
        Me.Controls.Add(Me.butNext)
        Me.Controls.Add(Me.butAuto)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLottery"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.fraStart.ResumeLayout(False)
        CType(Me.imgLeagueLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentTeamLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPic7, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butAuto As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents butNext As System.Windows.Forms.Button
    Friend WithEvents butContinue As System.Windows.Forms.Button
    Friend WithEvents butStart As System.Windows.Forms.Button
    Friend WithEvents fraStart As System.Windows.Forms.Panel
    Friend WithEvents imgLeagueLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents labCurrentPick As System.Windows.Forms.Label
    Friend WithEvents labCurrentTeam As System.Windows.Forms.Label
    Friend WithEvents imgCurrentTeamLogo As System.Windows.Forms.PictureBox
    Friend WithEvents labTeam0 As System.Windows.Forms.Label
    Friend WithEvents labTeam1 As System.Windows.Forms.Label
    Friend WithEvents labTeam2 As System.Windows.Forms.Label
    Friend WithEvents labTeam3 As System.Windows.Forms.Label
    Friend WithEvents labTeam7 As System.Windows.Forms.Label
    Friend WithEvents labTeam6 As System.Windows.Forms.Label
    Friend WithEvents labTeam5 As System.Windows.Forms.Label
    Friend WithEvents labTeam4 As System.Windows.Forms.Label
    Friend WithEvents labTeam15 As System.Windows.Forms.Label
    Friend WithEvents labTeam14 As System.Windows.Forms.Label
    Friend WithEvents labTeam13 As System.Windows.Forms.Label
    Friend WithEvents labTeam12 As System.Windows.Forms.Label
    Friend WithEvents labTeam11 As System.Windows.Forms.Label
    Friend WithEvents labTeam10 As System.Windows.Forms.Label
    Friend WithEvents labTeam9 As System.Windows.Forms.Label
    Friend WithEvents labTeam8 As System.Windows.Forms.Label
    Friend WithEvents imgPic15 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic0 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPic7 As System.Windows.Forms.PictureBox
#End Region
End Class
