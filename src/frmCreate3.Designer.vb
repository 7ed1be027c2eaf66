Partial Class frmCreate3
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreate3))
        Me.imgUser = New System.Windows.Forms.PictureBox()
        Me.butBrowse = New System.Windows.Forms.Button()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.cmbAmbition = New System.Windows.Forms.ComboBox()
        Me.cmbGreed = New System.Windows.Forms.ComboBox()
        Me.cmbDiscipline = New System.Windows.Forms.ComboBox()
        Me.cmbIntegrity = New System.Windows.Forms.ComboBox()
        Me.cmbPersonality = New System.Windows.Forms.ComboBox()
        Me.chkRandom = New System.Windows.Forms.CheckBox()
        Me.imgStrategy_POT = New System.Windows.Forms.PictureBox()
        Me.imgDevPlayers_POT = New System.Windows.Forms.PictureBox()
        Me.imgEvalPot_POT = New System.Windows.Forms.PictureBox()
        Me.imgEvalDef_POT = New System.Windows.Forms.PictureBox()
        Me.imgEvalOff_POT = New System.Windows.Forms.PictureBox()
        Me.txtEvalOff = New System.Windows.Forms.TextBox()
        Me.imgStrategy = New System.Windows.Forms.PictureBox()
        Me.imgDevPlayers = New System.Windows.Forms.PictureBox()
        Me.imgEvalPot = New System.Windows.Forms.PictureBox()
        Me.imgEvalDef = New System.Windows.Forms.PictureBox()
        Me.imgEvalOff = New System.Windows.Forms.PictureBox()
        Me.txtStrategy_POT = New System.Windows.Forms.TextBox()
        Me.txtDevPlayers_POT = New System.Windows.Forms.TextBox()
        Me.txtEvalPot_POT = New System.Windows.Forms.TextBox()
        Me.txtEvalDef_POT = New System.Windows.Forms.TextBox()
        Me.txtEvalOff_POT = New System.Windows.Forms.TextBox()
        Me.txtStrategy = New System.Windows.Forms.TextBox()
        Me.txtDevPlayers = New System.Windows.Forms.TextBox()
        Me.txtEvalPot = New System.Windows.Forms.TextBox()
        Me.txtEvalDef = New System.Windows.Forms.TextBox()
        Me.butSave = New System.Windows.Forms.Button()
        Me.butAddNew = New System.Windows.Forms.Button()
        Me.imgRotation = New System.Windows.Forms.PictureBox()
        Me.imgPlayerPref = New System.Windows.Forms.PictureBox()
        Me.imgDefIntensity = New System.Windows.Forms.PictureBox()
        Me.imgOffPace = New System.Windows.Forms.PictureBox()
        Me.imgOffCrash = New System.Windows.Forms.PictureBox()
        Me.imgDefCrash = New System.Windows.Forms.PictureBox()
        Me.imgZoneD = New System.Windows.Forms.PictureBox()
        Me.imgFullCtD = New System.Windows.Forms.PictureBox()
        Me.txtRotation = New System.Windows.Forms.TextBox()
        Me.txtPlayerPref = New System.Windows.Forms.TextBox()
        Me.txtOffCrash = New System.Windows.Forms.TextBox()
        Me.txtOffPace = New System.Windows.Forms.TextBox()
        Me.txtDefIntensity = New System.Windows.Forms.TextBox()
        Me.txtDefCrash = New System.Windows.Forms.TextBox()
        Me.txtFullCtD = New System.Windows.Forms.TextBox()
        Me.txtZoneD = New System.Windows.Forms.TextBox()
        Me.cmbDifficulty = New System.Windows.Forms.ComboBox()
        Me.cmbCountry = New System.Windows.Forms.ComboBox()
        Me.imgFlag = New System.Windows.Forms.PictureBox()
        Me.fraTeams = New System.Windows.Forms.Panel()
        Me.chkCoach = New System.Windows.Forms.CheckBox()
        Me.chkGM = New System.Windows.Forms.CheckBox()
        Me.cmbLeagues = New System.Windows.Forms.ComboBox()
        Me.imgLogo = New System.Windows.Forms.PictureBox()
        Me.cmbTeams = New System.Windows.Forms.ComboBox()
        Me.butAccept = New System.Windows.Forms.Button()
        Me.butReset = New System.Windows.Forms.PictureBox()
        Me.butCancel = New System.Windows.Forms.PictureBox()
        Me.butNext = New System.Windows.Forms.PictureBox()
        Me.butBack = New System.Windows.Forms.PictureBox()
        Me.NextImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ResetImages = New System.Windows.Forms.ImageList(Me.components)
        Me.CancelImages = New System.Windows.Forms.ImageList(Me.components)
        Me.BackImages = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.imgUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgStrategy_POT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgDevPlayers_POT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgEvalPot_POT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgEvalDef_POT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgEvalOff_POT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgDevPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgEvalPot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgEvalDef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgEvalOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRotation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayerPref, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgDefIntensity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgOffPace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgOffCrash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgDefCrash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgZoneD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFullCtD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFlag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTeams.SuspendLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butReset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgUser
        '
        Me.imgUser.BackColor = System.Drawing.Color.Transparent
        Me.imgUser.Location = New System.Drawing.Point(54, 152)
        Me.imgUser.Name = "imgUser"
        Me.imgUser.Size = New System.Drawing.Size(65, 90)
        Me.imgUser.TabIndex = 61
        Me.imgUser.TabStop = False
        '
        'butBrowse
        '
        Me.butBrowse.FlatAppearance.BorderSize = 0
        Me.butBrowse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butBrowse.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butBrowse.Location = New System.Drawing.Point(34, 318)
        Me.butBrowse.Name = "butBrowse"
        Me.butBrowse.Size = New System.Drawing.Size(105, 22)
        Me.butBrowse.TabIndex = 69
        Me.butBrowse.Text = "Browse"
        Me.butBrowse.UseVisualStyleBackColor = True
        '
        'txtAge
        '
        Me.txtAge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAge.Location = New System.Drawing.Point(233, 168)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(36, 20)
        Me.txtAge.TabIndex = 73
        Me.txtAge.Text = "35" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtPassword
        '
        Me.txtPassword.Enabled = False
        Me.txtPassword.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(342, 168)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(70, 20)
        Me.txtPassword.TabIndex = 72
        Me.txtPassword.Text = "password"
        '
        'txtLastName
        '
        Me.txtLastName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.Location = New System.Drawing.Point(233, 143)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(178, 20)
        Me.txtLastName.TabIndex = 71
        Me.txtLastName.Text = "Lastname"
        '
        'txtFirstName
        '
        Me.txtFirstName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.Location = New System.Drawing.Point(233, 118)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(178, 20)
        Me.txtFirstName.TabIndex = 70
        Me.txtFirstName.Text = "Firstname"
        '
        'cmbAmbition
        '
        Me.cmbAmbition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAmbition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAmbition.FormattingEnabled = True
        Me.cmbAmbition.Location = New System.Drawing.Point(233, 217)
        Me.cmbAmbition.Name = "cmbAmbition"
        Me.cmbAmbition.Size = New System.Drawing.Size(178, 22)
        Me.cmbAmbition.TabIndex = 74
        '
        'cmbGreed
        '
        Me.cmbGreed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGreed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGreed.FormattingEnabled = True
        Me.cmbGreed.Location = New System.Drawing.Point(233, 242)
        Me.cmbGreed.Name = "cmbGreed"
        Me.cmbGreed.Size = New System.Drawing.Size(178, 22)
        Me.cmbGreed.TabIndex = 75
        '
        'cmbDiscipline
        '
        Me.cmbDiscipline.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDiscipline.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDiscipline.FormattingEnabled = True
        Me.cmbDiscipline.Location = New System.Drawing.Point(233, 267)
        Me.cmbDiscipline.Name = "cmbDiscipline"
        Me.cmbDiscipline.Size = New System.Drawing.Size(178, 22)
        Me.cmbDiscipline.TabIndex = 76
        '
        'cmbIntegrity
        '
        Me.cmbIntegrity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntegrity.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIntegrity.FormattingEnabled = True
        Me.cmbIntegrity.Location = New System.Drawing.Point(233, 292)
        Me.cmbIntegrity.Name = "cmbIntegrity"
        Me.cmbIntegrity.Size = New System.Drawing.Size(178, 22)
        Me.cmbIntegrity.TabIndex = 77
        '
        'cmbPersonality
        '
        Me.cmbPersonality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPersonality.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPersonality.FormattingEnabled = True
        Me.cmbPersonality.Location = New System.Drawing.Point(233, 318)
        Me.cmbPersonality.Name = "cmbPersonality"
        Me.cmbPersonality.Size = New System.Drawing.Size(178, 22)
        Me.cmbPersonality.TabIndex = 78
        '
        'chkRandom
        '
        Me.chkRandom.AutoSize = True
        Me.chkRandom.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkRandom.Location = New System.Drawing.Point(811, 207)
        Me.chkRandom.Name = "chkRandom"
        Me.chkRandom.Size = New System.Drawing.Size(15, 14)
        Me.chkRandom.TabIndex = 79
        Me.chkRandom.UseVisualStyleBackColor = False
        '
        'imgStrategy_POT
        '
        Me.imgStrategy_POT.Image = CType(resources.GetObject("imgStrategy_POT.Image"), System.Drawing.Image)
        Me.imgStrategy_POT.Location = New System.Drawing.Point(818, 332)
        Me.imgStrategy_POT.Name = "imgStrategy_POT"
        Me.imgStrategy_POT.Size = New System.Drawing.Size(55, 6)
        Me.imgStrategy_POT.TabIndex = 100
        Me.imgStrategy_POT.TabStop = False
        '
        'imgDevPlayers_POT
        '
        Me.imgDevPlayers_POT.Image = CType(resources.GetObject("imgDevPlayers_POT.Image"), System.Drawing.Image)
        Me.imgDevPlayers_POT.Location = New System.Drawing.Point(818, 310)
        Me.imgDevPlayers_POT.Name = "imgDevPlayers_POT"
        Me.imgDevPlayers_POT.Size = New System.Drawing.Size(55, 6)
        Me.imgDevPlayers_POT.TabIndex = 99
        Me.imgDevPlayers_POT.TabStop = False
        '
        'imgEvalPot_POT
        '
        Me.imgEvalPot_POT.Image = CType(resources.GetObject("imgEvalPot_POT.Image"), System.Drawing.Image)
        Me.imgEvalPot_POT.Location = New System.Drawing.Point(818, 288)
        Me.imgEvalPot_POT.Name = "imgEvalPot_POT"
        Me.imgEvalPot_POT.Size = New System.Drawing.Size(55, 6)
        Me.imgEvalPot_POT.TabIndex = 98
        Me.imgEvalPot_POT.TabStop = False
        '
        'imgEvalDef_POT
        '
        Me.imgEvalDef_POT.Image = CType(resources.GetObject("imgEvalDef_POT.Image"), System.Drawing.Image)
        Me.imgEvalDef_POT.Location = New System.Drawing.Point(818, 266)
        Me.imgEvalDef_POT.Name = "imgEvalDef_POT"
        Me.imgEvalDef_POT.Size = New System.Drawing.Size(55, 6)
        Me.imgEvalDef_POT.TabIndex = 97
        Me.imgEvalDef_POT.TabStop = False
        '
        'imgEvalOff_POT
        '
        Me.imgEvalOff_POT.Image = CType(resources.GetObject("imgEvalOff_POT.Image"), System.Drawing.Image)
        Me.imgEvalOff_POT.Location = New System.Drawing.Point(818, 244)
        Me.imgEvalOff_POT.Name = "imgEvalOff_POT"
        Me.imgEvalOff_POT.Size = New System.Drawing.Size(55, 6)
        Me.imgEvalOff_POT.TabIndex = 96
        Me.imgEvalOff_POT.TabStop = False
        '
        'txtEvalOff
        '
        Me.txtEvalOff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvalOff.Location = New System.Drawing.Point(755, 238)
        Me.txtEvalOff.Name = "txtEvalOff"
        Me.txtEvalOff.Size = New System.Drawing.Size(29, 20)
        Me.txtEvalOff.TabIndex = 95
        Me.txtEvalOff.Text = "0"
        '
        'imgStrategy
        '
        Me.imgStrategy.Image = CType(resources.GetObject("imgStrategy.Image"), System.Drawing.Image)
        Me.imgStrategy.Location = New System.Drawing.Point(627, 332)
        Me.imgStrategy.Name = "imgStrategy"
        Me.imgStrategy.Size = New System.Drawing.Size(55, 6)
        Me.imgStrategy.TabIndex = 94
        Me.imgStrategy.TabStop = False
        '
        'imgDevPlayers
        '
        Me.imgDevPlayers.Image = CType(resources.GetObject("imgDevPlayers.Image"), System.Drawing.Image)
        Me.imgDevPlayers.Location = New System.Drawing.Point(627, 310)
        Me.imgDevPlayers.Name = "imgDevPlayers"
        Me.imgDevPlayers.Size = New System.Drawing.Size(55, 6)
        Me.imgDevPlayers.TabIndex = 93
        Me.imgDevPlayers.TabStop = False
        '
        'imgEvalPot
        '
        Me.imgEvalPot.Image = CType(resources.GetObject("imgEvalPot.Image"), System.Drawing.Image)
        Me.imgEvalPot.Location = New System.Drawing.Point(627, 289)
        Me.imgEvalPot.Name = "imgEvalPot"
        Me.imgEvalPot.Size = New System.Drawing.Size(55, 6)
        Me.imgEvalPot.TabIndex = 92
        Me.imgEvalPot.TabStop = False
        '
        'imgEvalDef
        '
        Me.imgEvalDef.Image = CType(resources.GetObject("imgEvalDef.Image"), System.Drawing.Image)
        Me.imgEvalDef.Location = New System.Drawing.Point(627, 267)
        Me.imgEvalDef.Name = "imgEvalDef"
        Me.imgEvalDef.Size = New System.Drawing.Size(55, 6)
        Me.imgEvalDef.TabIndex = 91
        Me.imgEvalDef.TabStop = False
        '
        'imgEvalOff
        '
        Me.imgEvalOff.Image = CType(resources.GetObject("imgEvalOff.Image"), System.Drawing.Image)
        Me.imgEvalOff.Location = New System.Drawing.Point(627, 245)
        Me.imgEvalOff.Name = "imgEvalOff"
        Me.imgEvalOff.Size = New System.Drawing.Size(55, 6)
        Me.imgEvalOff.TabIndex = 90
        Me.imgEvalOff.TabStop = False
        '
        'txtStrategy_POT
        '
        Me.txtStrategy_POT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrategy_POT.Location = New System.Drawing.Point(946, 326)
        Me.txtStrategy_POT.Name = "txtStrategy_POT"
        Me.txtStrategy_POT.Size = New System.Drawing.Size(29, 20)
        Me.txtStrategy_POT.TabIndex = 89
        Me.txtStrategy_POT.Text = "100"
        '
        'txtDevPlayers_POT
        '
        Me.txtDevPlayers_POT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDevPlayers_POT.Location = New System.Drawing.Point(946, 302)
        Me.txtDevPlayers_POT.Name = "txtDevPlayers_POT"
        Me.txtDevPlayers_POT.Size = New System.Drawing.Size(29, 20)
        Me.txtDevPlayers_POT.TabIndex = 88
        Me.txtDevPlayers_POT.Text = "100"
        '
        'txtEvalPot_POT
        '
        Me.txtEvalPot_POT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvalPot_POT.Location = New System.Drawing.Point(946, 281)
        Me.txtEvalPot_POT.Name = "txtEvalPot_POT"
        Me.txtEvalPot_POT.Size = New System.Drawing.Size(29, 20)
        Me.txtEvalPot_POT.TabIndex = 87
        Me.txtEvalPot_POT.Text = "100"
        '
        'txtEvalDef_POT
        '
        Me.txtEvalDef_POT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvalDef_POT.Location = New System.Drawing.Point(946, 260)
        Me.txtEvalDef_POT.Name = "txtEvalDef_POT"
        Me.txtEvalDef_POT.Size = New System.Drawing.Size(29, 20)
        Me.txtEvalDef_POT.TabIndex = 86
        Me.txtEvalDef_POT.Text = "100"
        '
        'txtEvalOff_POT
        '
        Me.txtEvalOff_POT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvalOff_POT.Location = New System.Drawing.Point(946, 236)
        Me.txtEvalOff_POT.Name = "txtEvalOff_POT"
        Me.txtEvalOff_POT.Size = New System.Drawing.Size(29, 20)
        Me.txtEvalOff_POT.TabIndex = 85
        Me.txtEvalOff_POT.Text = "100"
        '
        'txtStrategy
        '
        Me.txtStrategy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrategy.Location = New System.Drawing.Point(755, 324)
        Me.txtStrategy.Name = "txtStrategy"
        Me.txtStrategy.Size = New System.Drawing.Size(29, 20)
        Me.txtStrategy.TabIndex = 84
        Me.txtStrategy.Text = "0"
        '
        'txtDevPlayers
        '
        Me.txtDevPlayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDevPlayers.Location = New System.Drawing.Point(755, 302)
        Me.txtDevPlayers.Name = "txtDevPlayers"
        Me.txtDevPlayers.Size = New System.Drawing.Size(29, 20)
        Me.txtDevPlayers.TabIndex = 83
        Me.txtDevPlayers.Text = "0"
        '
        'txtEvalPot
        '
        Me.txtEvalPot.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvalPot.Location = New System.Drawing.Point(755, 281)
        Me.txtEvalPot.Name = "txtEvalPot"
        Me.txtEvalPot.Size = New System.Drawing.Size(29, 20)
        Me.txtEvalPot.TabIndex = 82
        Me.txtEvalPot.Text = "0"
        '
        'txtEvalDef
        '
        Me.txtEvalDef.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvalDef.Location = New System.Drawing.Point(755, 260)
        Me.txtEvalDef.Name = "txtEvalDef"
        Me.txtEvalDef.Size = New System.Drawing.Size(29, 20)
        Me.txtEvalDef.TabIndex = 81
        Me.txtEvalDef.Text = "0"
        '
        'butSave
        '
        Me.butSave.FlatAppearance.BorderSize = 0
        Me.butSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSave.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSave.Location = New System.Drawing.Point(788, 28)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(105, 22)
        Me.butSave.TabIndex = 101
        Me.butSave.Text = "Save Player"
        Me.butSave.UseVisualStyleBackColor = True
        '
        'butAddNew
        '
        Me.butAddNew.Enabled = False
        Me.butAddNew.FlatAppearance.BorderSize = 0
        Me.butAddNew.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butAddNew.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butAddNew.Location = New System.Drawing.Point(895, 28)
        Me.butAddNew.Name = "butAddNew"
        Me.butAddNew.Size = New System.Drawing.Size(105, 22)
        Me.butAddNew.TabIndex = 102
        Me.butAddNew.Text = "Add New Player"
        Me.butAddNew.UseVisualStyleBackColor = True
        '
        'imgRotation
        '
        Me.imgRotation.Image = CType(resources.GetObject("imgRotation.Image"), System.Drawing.Image)
        Me.imgRotation.Location = New System.Drawing.Point(89, 419)
        Me.imgRotation.Name = "imgRotation"
        Me.imgRotation.Size = New System.Drawing.Size(55, 6)
        Me.imgRotation.TabIndex = 103
        Me.imgRotation.TabStop = False
        '
        'imgPlayerPref
        '
        Me.imgPlayerPref.Image = CType(resources.GetObject("imgPlayerPref.Image"), System.Drawing.Image)
        Me.imgPlayerPref.Location = New System.Drawing.Point(331, 419)
        Me.imgPlayerPref.Name = "imgPlayerPref"
        Me.imgPlayerPref.Size = New System.Drawing.Size(55, 6)
        Me.imgPlayerPref.TabIndex = 104
        Me.imgPlayerPref.TabStop = False
        '
        'imgDefIntensity
        '
        Me.imgDefIntensity.Image = CType(resources.GetObject("imgDefIntensity.Image"), System.Drawing.Image)
        Me.imgDefIntensity.Location = New System.Drawing.Point(572, 419)
        Me.imgDefIntensity.Name = "imgDefIntensity"
        Me.imgDefIntensity.Size = New System.Drawing.Size(55, 6)
        Me.imgDefIntensity.TabIndex = 105
        Me.imgDefIntensity.TabStop = False
        '
        'imgOffPace
        '
        Me.imgOffPace.Image = CType(resources.GetObject("imgOffPace.Image"), System.Drawing.Image)
        Me.imgOffPace.Location = New System.Drawing.Point(819, 419)
        Me.imgOffPace.Name = "imgOffPace"
        Me.imgOffPace.Size = New System.Drawing.Size(55, 6)
        Me.imgOffPace.TabIndex = 106
        Me.imgOffPace.TabStop = False
        '
        'imgOffCrash
        '
        Me.imgOffCrash.Image = CType(resources.GetObject("imgOffCrash.Image"), System.Drawing.Image)
        Me.imgOffCrash.Location = New System.Drawing.Point(89, 515)
        Me.imgOffCrash.Name = "imgOffCrash"
        Me.imgOffCrash.Size = New System.Drawing.Size(55, 6)
        Me.imgOffCrash.TabIndex = 107
        Me.imgOffCrash.TabStop = False
        '
        'imgDefCrash
        '
        Me.imgDefCrash.Image = CType(resources.GetObject("imgDefCrash.Image"), System.Drawing.Image)
        Me.imgDefCrash.Location = New System.Drawing.Point(331, 515)
        Me.imgDefCrash.Name = "imgDefCrash"
        Me.imgDefCrash.Size = New System.Drawing.Size(55, 6)
        Me.imgDefCrash.TabIndex = 108
        Me.imgDefCrash.TabStop = False
        '
        'imgZoneD
        '
        Me.imgZoneD.Image = CType(resources.GetObject("imgZoneD.Image"), System.Drawing.Image)
        Me.imgZoneD.Location = New System.Drawing.Point(572, 515)
        Me.imgZoneD.Name = "imgZoneD"
        Me.imgZoneD.Size = New System.Drawing.Size(55, 6)
        Me.imgZoneD.TabIndex = 109
        Me.imgZoneD.TabStop = False
        '
        'imgFullCtD
        '
        Me.imgFullCtD.Image = CType(resources.GetObject("imgFullCtD.Image"), System.Drawing.Image)
        Me.imgFullCtD.Location = New System.Drawing.Point(819, 515)
        Me.imgFullCtD.Name = "imgFullCtD"
        Me.imgFullCtD.Size = New System.Drawing.Size(55, 6)
        Me.imgFullCtD.TabIndex = 110
        Me.imgFullCtD.TabStop = False
        '
        'txtRotation
        '
        Me.txtRotation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRotation.Location = New System.Drawing.Point(228, 411)
        Me.txtRotation.Name = "txtRotation"
        Me.txtRotation.Size = New System.Drawing.Size(29, 20)
        Me.txtRotation.TabIndex = 111
        Me.txtRotation.Text = "0"
        '
        'txtPlayerPref
        '
        Me.txtPlayerPref.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlayerPref.Location = New System.Drawing.Point(470, 411)
        Me.txtPlayerPref.Name = "txtPlayerPref"
        Me.txtPlayerPref.Size = New System.Drawing.Size(29, 20)
        Me.txtPlayerPref.TabIndex = 112
        Me.txtPlayerPref.Text = "0"
        '
        'txtOffCrash
        '
        Me.txtOffCrash.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOffCrash.Location = New System.Drawing.Point(711, 411)
        Me.txtOffCrash.Name = "txtOffCrash"
        Me.txtOffCrash.Size = New System.Drawing.Size(29, 20)
        Me.txtOffCrash.TabIndex = 113
        Me.txtOffCrash.Text = "0"
        '
        'txtOffPace
        '
        Me.txtOffPace.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOffPace.Location = New System.Drawing.Point(953, 411)
        Me.txtOffPace.Name = "txtOffPace"
        Me.txtOffPace.Size = New System.Drawing.Size(29, 20)
        Me.txtOffPace.TabIndex = 114
        Me.txtOffPace.Text = "0"
        '
        'txtDefIntensity
        '
        Me.txtDefIntensity.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDefIntensity.Location = New System.Drawing.Point(228, 508)
        Me.txtDefIntensity.Name = "txtDefIntensity"
        Me.txtDefIntensity.Size = New System.Drawing.Size(29, 20)
        Me.txtDefIntensity.TabIndex = 115
        Me.txtDefIntensity.Text = "0"
        '
        'txtDefCrash
        '
        Me.txtDefCrash.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDefCrash.Location = New System.Drawing.Point(470, 508)
        Me.txtDefCrash.Name = "txtDefCrash"
        Me.txtDefCrash.Size = New System.Drawing.Size(29, 20)
        Me.txtDefCrash.TabIndex = 116
        Me.txtDefCrash.Text = "0"
        '
        'txtFullCtD
        '
        Me.txtFullCtD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFullCtD.Location = New System.Drawing.Point(711, 508)
        Me.txtFullCtD.Name = "txtFullCtD"
        Me.txtFullCtD.Size = New System.Drawing.Size(29, 20)
        Me.txtFullCtD.TabIndex = 117
        Me.txtFullCtD.Text = "0"
        '
        'txtZoneD
        '
        Me.txtZoneD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZoneD.Location = New System.Drawing.Point(953, 508)
        Me.txtZoneD.Name = "txtZoneD"
        Me.txtZoneD.Size = New System.Drawing.Size(29, 20)
        Me.txtZoneD.TabIndex = 118
        Me.txtZoneD.Text = "0"
        '
        'cmbDifficulty
        '
        Me.cmbDifficulty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDifficulty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDifficulty.FormattingEnabled = True
        Me.cmbDifficulty.Location = New System.Drawing.Point(627, 204)
        Me.cmbDifficulty.Name = "cmbDifficulty"
        Me.cmbDifficulty.Size = New System.Drawing.Size(137, 22)
        Me.cmbDifficulty.TabIndex = 119
        '
        'cmbCountry
        '
        Me.cmbCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCountry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCountry.FormattingEnabled = True
        Me.cmbCountry.Location = New System.Drawing.Point(233, 191)
        Me.cmbCountry.Name = "cmbCountry"
        Me.cmbCountry.Size = New System.Drawing.Size(116, 22)
        Me.cmbCountry.TabIndex = 120
        '
        'imgFlag
        '
        Me.imgFlag.BackColor = System.Drawing.Color.Transparent
        Me.imgFlag.Location = New System.Drawing.Point(355, 193)
        Me.imgFlag.Name = "imgFlag"
        Me.imgFlag.Size = New System.Drawing.Size(31, 22)
        Me.imgFlag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgFlag.TabIndex = 121
        Me.imgFlag.TabStop = False
        '
        'fraTeams
        '
        Me.fraTeams.BackColor = System.Drawing.Color.Silver
        Me.fraTeams.BackgroundImage = CType(resources.GetObject("fraTeams.BackgroundImage"), System.Drawing.Image)
        Me.fraTeams.Controls.Add(Me.chkCoach)
        Me.fraTeams.Controls.Add(Me.chkGM)
        Me.fraTeams.Controls.Add(Me.cmbLeagues)
        Me.fraTeams.Controls.Add(Me.imgLogo)
        Me.fraTeams.Controls.Add(Me.cmbTeams)
        Me.fraTeams.Controls.Add(Me.butAccept)
        Me.fraTeams.Location = New System.Drawing.Point(465, 47)
        Me.fraTeams.Name = "fraTeams"
        Me.fraTeams.Size = New System.Drawing.Size(368, 378)
        Me.fraTeams.TabIndex = 122
        Me.fraTeams.Visible = False
        '
        'chkCoach
        '
        Me.chkCoach.AutoSize = True
        Me.chkCoach.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkCoach.Location = New System.Drawing.Point(261, 291)
        Me.chkCoach.Name = "chkCoach"
        Me.chkCoach.Size = New System.Drawing.Size(15, 14)
        Me.chkCoach.TabIndex = 113
        Me.chkCoach.UseVisualStyleBackColor = False
        '
        'chkGM
        '
        Me.chkGM.AutoSize = True
        Me.chkGM.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGM.Checked = True
        Me.chkGM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGM.Location = New System.Drawing.Point(89, 291)
        Me.chkGM.Name = "chkGM"
        Me.chkGM.Size = New System.Drawing.Size(15, 14)
        Me.chkGM.TabIndex = 112
        Me.chkGM.UseVisualStyleBackColor = False
        '
        'cmbLeagues
        '
        Me.cmbLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLeagues.FormattingEnabled = True
        Me.cmbLeagues.Location = New System.Drawing.Point(150, 62)
        Me.cmbLeagues.Name = "cmbLeagues"
        Me.cmbLeagues.Size = New System.Drawing.Size(162, 22)
        Me.cmbLeagues.TabIndex = 111
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Location = New System.Drawing.Point(159, 314)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(50, 50)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo.TabIndex = 110
        Me.imgLogo.TabStop = False
        '
        'cmbTeams
        '
        Me.cmbTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTeams.FormattingEnabled = True
        Me.cmbTeams.Location = New System.Drawing.Point(150, 93)
        Me.cmbTeams.Name = "cmbTeams"
        Me.cmbTeams.Size = New System.Drawing.Size(162, 22)
        Me.cmbTeams.TabIndex = 109
        '
        'butAccept
        '
        Me.butAccept.FlatAppearance.BorderSize = 0
        Me.butAccept.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butAccept.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butAccept.Location = New System.Drawing.Point(226, 328)
        Me.butAccept.Name = "butAccept"
        Me.butAccept.Size = New System.Drawing.Size(101, 21)
        Me.butAccept.TabIndex = 108
        Me.butAccept.Text = "Accept"
        Me.butAccept.UseVisualStyleBackColor = True
        '
        'butReset
        '
        Me.butReset.BackColor = System.Drawing.Color.Transparent
        Me.butReset.Enabled = False
        Me.butReset.Image = CType(resources.GetObject("butReset.Image"), System.Drawing.Image)
        Me.butReset.Location = New System.Drawing.Point(498, 5)
        Me.butReset.Name = "butReset"
        Me.butReset.Size = New System.Drawing.Size(26, 26)
        Me.butReset.TabIndex = 126
        Me.butReset.TabStop = False
        '
        'butCancel
        '
        Me.butCancel.BackColor = System.Drawing.Color.Transparent
        Me.butCancel.Image = CType(resources.GetObject("butCancel.Image"), System.Drawing.Image)
        Me.butCancel.Location = New System.Drawing.Point(644, 5)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(24, 26)
        Me.butCancel.TabIndex = 125
        Me.butCancel.TabStop = False
        '
        'butNext
        '
        Me.butNext.BackColor = System.Drawing.Color.Transparent
        Me.butNext.Enabled = False
        Me.butNext.Image = CType(resources.GetObject("butNext.Image"), System.Drawing.Image)
        Me.butNext.Location = New System.Drawing.Point(594, 5)
        Me.butNext.Name = "butNext"
        Me.butNext.Size = New System.Drawing.Size(26, 26)
        Me.butNext.TabIndex = 124
        Me.butNext.TabStop = False
        '
        'butBack
        '
        Me.butBack.BackColor = System.Drawing.Color.Transparent
        Me.butBack.Image = CType(resources.GetObject("butBack.Image"), System.Drawing.Image)
        Me.butBack.Location = New System.Drawing.Point(544, 5)
        Me.butBack.Name = "butBack"
        Me.butBack.Size = New System.Drawing.Size(26, 26)
        Me.butBack.TabIndex = 123
        Me.butBack.TabStop = False
        '
        'NextImages
        '
        Me.NextImages.ImageStream = CType(resources.GetObject("NextImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.NextImages.TransparentColor = System.Drawing.Color.Transparent
        Me.NextImages.Images.SetKeyName(0, "button-next-normal.jpg")
        Me.NextImages.Images.SetKeyName(1, "button-next-over.jpg")
        Me.NextImages.Images.SetKeyName(2, "button-next-greyed.jpg")
        '
        'ResetImages
        '
        Me.ResetImages.ImageStream = CType(resources.GetObject("ResetImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ResetImages.TransparentColor = System.Drawing.Color.Transparent
        Me.ResetImages.Images.SetKeyName(0, "button-reset-normal.jpg")
        Me.ResetImages.Images.SetKeyName(1, "button-reset-over.jpg")
        Me.ResetImages.Images.SetKeyName(2, "button-reset-greyed.jpg")
        '
        'CancelImages
        '
        Me.CancelImages.ImageStream = CType(resources.GetObject("CancelImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CancelImages.TransparentColor = System.Drawing.Color.Transparent
        Me.CancelImages.Images.SetKeyName(0, "button-cancel-normal.jpg")
        Me.CancelImages.Images.SetKeyName(1, "button-cancel-over_07.jpg")
        Me.CancelImages.Images.SetKeyName(2, "button-cancel-greyed.jpg")
        '
        'BackImages
        '
        Me.BackImages.ImageStream = CType(resources.GetObject("BackImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BackImages.TransparentColor = System.Drawing.Color.Transparent
        Me.BackImages.Images.SetKeyName(0, "button-back-normal.jpg")
        Me.BackImages.Images.SetKeyName(1, "button-back-over.jpg")
        Me.BackImages.Images.SetKeyName(2, "button-back-greyed.jpg")
        '
        'frmCreate3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 625)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraTeams)
        Me.Controls.Add(Me.butReset)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butNext)
        Me.Controls.Add(Me.butBack)
        Me.Controls.Add(Me.imgFlag)
        Me.Controls.Add(Me.cmbCountry)
        Me.Controls.Add(Me.cmbDifficulty)
        Me.Controls.Add(Me.txtZoneD)
        Me.Controls.Add(Me.txtFullCtD)
        Me.Controls.Add(Me.txtDefCrash)
        Me.Controls.Add(Me.txtDefIntensity)
        Me.Controls.Add(Me.txtOffPace)
        Me.Controls.Add(Me.txtOffCrash)
        Me.Controls.Add(Me.txtPlayerPref)
        Me.Controls.Add(Me.txtRotation)
        Me.Controls.Add(Me.imgFullCtD)
        Me.Controls.Add(Me.imgZoneD)
        Me.Controls.Add(Me.imgDefCrash)
        Me.Controls.Add(Me.imgOffCrash)
        Me.Controls.Add(Me.imgOffPace)
        Me.Controls.Add(Me.imgDefIntensity)
        Me.Controls.Add(Me.imgPlayerPref)
        Me.Controls.Add(Me.imgRotation)
        Me.Controls.Add(Me.butAddNew)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.imgStrategy_POT)
        Me.Controls.Add(Me.imgDevPlayers_POT)
        Me.Controls.Add(Me.imgEvalPot_POT)
        Me.Controls.Add(Me.imgEvalDef_POT)
        Me.Controls.Add(Me.imgEvalOff_POT)
        Me.Controls.Add(Me.txtEvalOff)
        Me.Controls.Add(Me.imgStrategy)
        Me.Controls.Add(Me.imgDevPlayers)
        Me.Controls.Add(Me.imgEvalPot)
        Me.Controls.Add(Me.imgEvalDef)
        Me.Controls.Add(Me.imgEvalOff)
        Me.Controls.Add(Me.txtStrategy_POT)
        Me.Controls.Add(Me.txtDevPlayers_POT)
        Me.Controls.Add(Me.txtEvalPot_POT)
        Me.Controls.Add(Me.txtEvalDef_POT)
        Me.Controls.Add(Me.txtEvalOff_POT)
        Me.Controls.Add(Me.txtStrategy)
        Me.Controls.Add(Me.txtDevPlayers)
        Me.Controls.Add(Me.txtEvalPot)
        Me.Controls.Add(Me.txtEvalDef)
        Me.Controls.Add(Me.chkRandom)
        Me.Controls.Add(Me.cmbPersonality)
        Me.Controls.Add(Me.cmbIntegrity)
        Me.Controls.Add(Me.cmbDiscipline)
        Me.Controls.Add(Me.cmbGreed)
        Me.Controls.Add(Me.cmbAmbition)
        Me.Controls.Add(Me.txtAge)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.butBrowse)
        Me.Controls.Add(Me.imgUser)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.Name = "frmCreate3"
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgStrategy_POT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgDevPlayers_POT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgEvalPot_POT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgEvalDef_POT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgEvalOff_POT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgDevPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgEvalPot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgEvalDef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgEvalOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRotation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayerPref, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgDefIntensity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgOffPace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgOffCrash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgDefCrash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgZoneD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFullCtD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFlag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraTeams.ResumeLayout(False)
        Me.fraTeams.PerformLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butReset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
