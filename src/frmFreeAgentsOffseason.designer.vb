Partial Class frmFreeAgentsOffseason
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFreeAgentsOffseason))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.chkSimAll = New System.Windows.Forms.CheckBox()
        Me.butExport = New System.Windows.Forms.Button()
        Me.butOffer = New System.Windows.Forms.Button()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.butClearAll = New System.Windows.Forms.Button()
        Me.labSession = New System.Windows.Forms.Label()
        Me.chkShowTargets = New System.Windows.Forms.CheckBox()
        Me.butAddTarget = New System.Windows.Forms.Button()
        Me.butRemoveTarget = New System.Windows.Forms.Button()
        Me.PlayersGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RosterGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.imgLogo = New System.Windows.Forms.PictureBox()
        Me.cmbTeams = New System.Windows.Forms.ComboBox()
        Me.cmbLeagues = New System.Windows.Forms.ComboBox()
        Me.labCap0 = New System.Windows.Forms.Label()
        Me.txtTeamOffers = New System.Windows.Forms.TextBox()
        Me.chkItem32 = New System.Windows.Forms.CheckBox()
        Me.chkItem26 = New System.Windows.Forms.CheckBox()
        Me.chkItem20 = New System.Windows.Forms.CheckBox()
        Me.chkItem14 = New System.Windows.Forms.CheckBox()
        Me.chkItem8 = New System.Windows.Forms.CheckBox()
        Me.chkItem31 = New System.Windows.Forms.CheckBox()
        Me.chkItem25 = New System.Windows.Forms.CheckBox()
        Me.chkItem19 = New System.Windows.Forms.CheckBox()
        Me.chkItem13 = New System.Windows.Forms.CheckBox()
        Me.chkItem7 = New System.Windows.Forms.CheckBox()
        Me.chkItem30 = New System.Windows.Forms.CheckBox()
        Me.chkItem24 = New System.Windows.Forms.CheckBox()
        Me.chkItem18 = New System.Windows.Forms.CheckBox()
        Me.chkItem12 = New System.Windows.Forms.CheckBox()
        Me.chkItem6 = New System.Windows.Forms.CheckBox()
        Me.chkItem29 = New System.Windows.Forms.CheckBox()
        Me.chkItem23 = New System.Windows.Forms.CheckBox()
        Me.chkItem17 = New System.Windows.Forms.CheckBox()
        Me.chkItem11 = New System.Windows.Forms.CheckBox()
        Me.chkItem5 = New System.Windows.Forms.CheckBox()
        Me.chkItem28 = New System.Windows.Forms.CheckBox()
        Me.chkItem22 = New System.Windows.Forms.CheckBox()
        Me.chkItem16 = New System.Windows.Forms.CheckBox()
        Me.chkItem10 = New System.Windows.Forms.CheckBox()
        Me.chkItem4 = New System.Windows.Forms.CheckBox()
        Me.chkItem27 = New System.Windows.Forms.CheckBox()
        Me.chkItem21 = New System.Windows.Forms.CheckBox()
        Me.chkItem15 = New System.Windows.Forms.CheckBox()
        Me.chkItem9 = New System.Windows.Forms.CheckBox()
        Me.chkItem3 = New System.Windows.Forms.CheckBox()
        Me.chkPosition5 = New System.Windows.Forms.CheckBox()
        Me.chkPosition4 = New System.Windows.Forms.CheckBox()
        Me.chkPosition3 = New System.Windows.Forms.CheckBox()
        Me.chkPosition2 = New System.Windows.Forms.CheckBox()
        Me.chkPosition1 = New System.Windows.Forms.CheckBox()
        Me.fraOffer = New System.Windows.Forms.Panel()
        Me.cmbOption = New System.Windows.Forms.ComboBox()
        Me.labHigh6 = New System.Windows.Forms.Label()
        Me.labLow6 = New System.Windows.Forms.Label()
        Me.labHigh5 = New System.Windows.Forms.Label()
        Me.labLow5 = New System.Windows.Forms.Label()
        Me.labHigh4 = New System.Windows.Forms.Label()
        Me.labLow4 = New System.Windows.Forms.Label()
        Me.labHigh3 = New System.Windows.Forms.Label()
        Me.labLow3 = New System.Windows.Forms.Label()
        Me.labHigh2 = New System.Windows.Forms.Label()
        Me.labLow2 = New System.Windows.Forms.Label()
        Me.labHigh1 = New System.Windows.Forms.Label()
        Me.labLow1 = New System.Windows.Forms.Label()
        Me.butMakeOffer = New System.Windows.Forms.Button()
        Me.butClear = New System.Windows.Forms.Button()
        Me.butMax = New System.Windows.Forms.Button()
        Me.butMin = New System.Windows.Forms.Button()
        Me.butLow = New System.Windows.Forms.Button()
        Me.butMid = New System.Windows.Forms.Button()
        Me.txtContract6 = New System.Windows.Forms.TextBox()
        Me.txtContract5 = New System.Windows.Forms.TextBox()
        Me.txtContract4 = New System.Windows.Forms.TextBox()
        Me.txtContract3 = New System.Windows.Forms.TextBox()
        Me.txtContract2 = New System.Windows.Forms.TextBox()
        Me.txtContract1 = New System.Windows.Forms.TextBox()
        Me.butGenerate = New System.Windows.Forms.Button()
        Me.txtRaise = New System.Windows.Forms.TextBox()
        Me.txtYears = New System.Windows.Forms.TextBox()
        Me.txtContract0 = New System.Windows.Forms.TextBox()
        Me.imgInterest = New System.Windows.Forms.PictureBox()
        Me.imgPlayingTime = New System.Windows.Forms.PictureBox()
        Me.imgPlayForWinner = New System.Windows.Forms.PictureBox()
        Me.imgLoyalty = New System.Windows.Forms.PictureBox()
        Me.imgGreed = New System.Windows.Forms.PictureBox()
        Me.labBestTeam = New System.Windows.Forms.Label()
        Me.labDemand = New System.Windows.Forms.Label()
        Me.labInfo2 = New System.Windows.Forms.Label()
        Me.labInfo1 = New System.Windows.Forms.Label()
        Me.labInfo0 = New System.Windows.Forms.Label()
        Me.imgPhoto = New System.Windows.Forms.PictureBox()
        Me.labPosition = New System.Windows.Forms.Label()
        Me.labCap1 = New System.Windows.Forms.Label()
        Me.labPlayer = New System.Windows.Forms.Label()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.PlayersGrid = New System.Windows.Forms.DataGridView()
        Me.RosterGrid = New System.Windows.Forms.DataGridView()
        Me.labRightsHeld = New System.Windows.Forms.Label()
        CType(Me.PlayersGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RosterGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraOffer.SuspendLayout()
        CType(Me.imgInterest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayingTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayForWinner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLoyalty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgGreed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayersGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RosterGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkSimAll
        '
        Me.chkSimAll.AutoSize = True
        Me.chkSimAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkSimAll.Location = New System.Drawing.Point(40, 80)
        Me.chkSimAll.Name = "chkSimAll"
        Me.chkSimAll.Size = New System.Drawing.Size(15, 14)
        Me.chkSimAll.TabIndex = 75
        Me.chkSimAll.UseVisualStyleBackColor = False
        '
        'butExport
        '
        Me.butExport.FlatAppearance.BorderSize = 0
        Me.butExport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butExport.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butExport.Location = New System.Drawing.Point(937, 76)
        Me.butExport.Name = "butExport"
        Me.butExport.Size = New System.Drawing.Size(39, 22)
        Me.butExport.TabIndex = 80
        Me.butExport.Text = "Export"
        Me.butExport.UseVisualStyleBackColor = True
        '
        'butOffer
        '
        Me.butOffer.FlatAppearance.BorderSize = 0
        Me.butOffer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butOffer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butOffer.Location = New System.Drawing.Point(321, 76)
        Me.butOffer.Name = "butOffer"
        Me.butOffer.Size = New System.Drawing.Size(104, 22)
        Me.butOffer.TabIndex = 79
        Me.butOffer.Text = "Make Offer"
        Me.butOffer.UseVisualStyleBackColor = True
        '
        'butSelectAll
        '
        Me.butSelectAll.FlatAppearance.BorderSize = 0
        Me.butSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSelectAll.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSelectAll.Location = New System.Drawing.Point(730, 76)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(100, 22)
        Me.butSelectAll.TabIndex = 81
        Me.butSelectAll.Text = "Select All Filters"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'butClearAll
        '
        Me.butClearAll.FlatAppearance.BorderSize = 0
        Me.butClearAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butClearAll.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butClearAll.Location = New System.Drawing.Point(831, 76)
        Me.butClearAll.Name = "butClearAll"
        Me.butClearAll.Size = New System.Drawing.Size(100, 22)
        Me.butClearAll.TabIndex = 82
        Me.butClearAll.Text = "Clear All Filters"
        Me.butClearAll.UseVisualStyleBackColor = True
        '
        'labSession
        '
        Me.labSession.AutoSize = True
        Me.labSession.BackColor = System.Drawing.Color.Transparent
        Me.labSession.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSession.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labSession.Location = New System.Drawing.Point(444, 78)
        Me.labSession.Name = "labSession"
        Me.labSession.Size = New System.Drawing.Size(125, 19)
        Me.labSession.TabIndex = 83
        Me.labSession.Text = "Session ends..."
        '
        'chkShowTargets
        '
        Me.chkShowTargets.AutoSize = True
        Me.chkShowTargets.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkShowTargets.Location = New System.Drawing.Point(414, 523)
        Me.chkShowTargets.Name = "chkShowTargets"
        Me.chkShowTargets.Size = New System.Drawing.Size(15, 14)
        Me.chkShowTargets.TabIndex = 84
        Me.chkShowTargets.UseVisualStyleBackColor = False
        '
        'butAddTarget
        '
        Me.butAddTarget.FlatAppearance.BorderSize = 0
        Me.butAddTarget.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butAddTarget.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butAddTarget.Location = New System.Drawing.Point(156, 521)
        Me.butAddTarget.Name = "butAddTarget"
        Me.butAddTarget.Size = New System.Drawing.Size(35, 17)
        Me.butAddTarget.TabIndex = 85
        Me.butAddTarget.Text = "+"
        Me.butAddTarget.UseVisualStyleBackColor = True
        '
        'butRemoveTarget
        '
        Me.butRemoveTarget.FlatAppearance.BorderSize = 0
        Me.butRemoveTarget.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butRemoveTarget.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butRemoveTarget.Location = New System.Drawing.Point(193, 521)
        Me.butRemoveTarget.Name = "butRemoveTarget"
        Me.butRemoveTarget.Size = New System.Drawing.Size(35, 17)
        Me.butRemoveTarget.TabIndex = 86
        Me.butRemoveTarget.Text = "-"
        Me.butRemoveTarget.UseVisualStyleBackColor = True
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Location = New System.Drawing.Point(768, 342)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(92, 92)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo.TabIndex = 275
        Me.imgLogo.TabStop = False
        '
        'cmbTeams
        '
        Me.cmbTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTeams.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTeams.FormattingEnabled = True
        Me.cmbTeams.Location = New System.Drawing.Point(865, 371)
        Me.cmbTeams.Name = "cmbTeams"
        Me.cmbTeams.Size = New System.Drawing.Size(116, 22)
        Me.cmbTeams.TabIndex = 276
        '
        'cmbLeagues
        '
        Me.cmbLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeagues.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLeagues.FormattingEnabled = True
        Me.cmbLeagues.Location = New System.Drawing.Point(865, 345)
        Me.cmbLeagues.Name = "cmbLeagues"
        Me.cmbLeagues.Size = New System.Drawing.Size(116, 22)
        Me.cmbLeagues.TabIndex = 277
        '
        'labCap0
        '
        Me.labCap0.AutoSize = True
        Me.labCap0.BackColor = System.Drawing.Color.Transparent
        Me.labCap0.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCap0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labCap0.Location = New System.Drawing.Point(878, 414)
        Me.labCap0.Name = "labCap0"
        Me.labCap0.Size = New System.Drawing.Size(80, 18)
        Me.labCap0.TabIndex = 278
        Me.labCap0.Text = "$0,000,000"
        '
        'txtTeamOffers
        '
        Me.txtTeamOffers.BackColor = System.Drawing.Color.Black
        Me.txtTeamOffers.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTeamOffers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeamOffers.ForeColor = System.Drawing.Color.White
        Me.txtTeamOffers.Location = New System.Drawing.Point(768, 439)
        Me.txtTeamOffers.Multiline = True
        Me.txtTeamOffers.Name = "txtTeamOffers"
        Me.txtTeamOffers.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTeamOffers.Size = New System.Drawing.Size(209, 64)
        Me.txtTeamOffers.TabIndex = 345
        '
        'chkItem32
        '
        Me.chkItem32.AutoSize = True
        Me.chkItem32.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem32.Checked = True
        Me.chkItem32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem32.Location = New System.Drawing.Point(936, 287)
        Me.chkItem32.Name = "chkItem32"
        Me.chkItem32.Size = New System.Drawing.Size(15, 14)
        Me.chkItem32.TabIndex = 454
        Me.chkItem32.UseVisualStyleBackColor = False
        '
        'chkItem26
        '
        Me.chkItem26.AutoSize = True
        Me.chkItem26.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem26.Checked = True
        Me.chkItem26.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem26.Location = New System.Drawing.Point(894, 287)
        Me.chkItem26.Name = "chkItem26"
        Me.chkItem26.Size = New System.Drawing.Size(15, 14)
        Me.chkItem26.TabIndex = 453
        Me.chkItem26.UseVisualStyleBackColor = False
        '
        'chkItem20
        '
        Me.chkItem20.AutoSize = True
        Me.chkItem20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem20.Checked = True
        Me.chkItem20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem20.Location = New System.Drawing.Point(848, 287)
        Me.chkItem20.Name = "chkItem20"
        Me.chkItem20.Size = New System.Drawing.Size(15, 14)
        Me.chkItem20.TabIndex = 452
        Me.chkItem20.UseVisualStyleBackColor = False
        '
        'chkItem14
        '
        Me.chkItem14.AutoSize = True
        Me.chkItem14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem14.Checked = True
        Me.chkItem14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem14.Location = New System.Drawing.Point(805, 287)
        Me.chkItem14.Name = "chkItem14"
        Me.chkItem14.Size = New System.Drawing.Size(15, 14)
        Me.chkItem14.TabIndex = 451
        Me.chkItem14.UseVisualStyleBackColor = False
        '
        'chkItem8
        '
        Me.chkItem8.AutoSize = True
        Me.chkItem8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem8.Checked = True
        Me.chkItem8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem8.Location = New System.Drawing.Point(762, 287)
        Me.chkItem8.Name = "chkItem8"
        Me.chkItem8.Size = New System.Drawing.Size(15, 14)
        Me.chkItem8.TabIndex = 450
        Me.chkItem8.UseVisualStyleBackColor = False
        '
        'chkItem31
        '
        Me.chkItem31.AutoSize = True
        Me.chkItem31.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem31.Checked = True
        Me.chkItem31.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem31.Location = New System.Drawing.Point(936, 266)
        Me.chkItem31.Name = "chkItem31"
        Me.chkItem31.Size = New System.Drawing.Size(15, 14)
        Me.chkItem31.TabIndex = 449
        Me.chkItem31.UseVisualStyleBackColor = False
        '
        'chkItem25
        '
        Me.chkItem25.AutoSize = True
        Me.chkItem25.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem25.Checked = True
        Me.chkItem25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem25.Location = New System.Drawing.Point(894, 266)
        Me.chkItem25.Name = "chkItem25"
        Me.chkItem25.Size = New System.Drawing.Size(15, 14)
        Me.chkItem25.TabIndex = 448
        Me.chkItem25.UseVisualStyleBackColor = False
        '
        'chkItem19
        '
        Me.chkItem19.AutoSize = True
        Me.chkItem19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem19.Checked = True
        Me.chkItem19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem19.Location = New System.Drawing.Point(848, 266)
        Me.chkItem19.Name = "chkItem19"
        Me.chkItem19.Size = New System.Drawing.Size(15, 14)
        Me.chkItem19.TabIndex = 447
        Me.chkItem19.UseVisualStyleBackColor = False
        '
        'chkItem13
        '
        Me.chkItem13.AutoSize = True
        Me.chkItem13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem13.Checked = True
        Me.chkItem13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem13.Location = New System.Drawing.Point(805, 266)
        Me.chkItem13.Name = "chkItem13"
        Me.chkItem13.Size = New System.Drawing.Size(15, 14)
        Me.chkItem13.TabIndex = 446
        Me.chkItem13.UseVisualStyleBackColor = False
        '
        'chkItem7
        '
        Me.chkItem7.AutoSize = True
        Me.chkItem7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem7.Checked = True
        Me.chkItem7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem7.Location = New System.Drawing.Point(762, 266)
        Me.chkItem7.Name = "chkItem7"
        Me.chkItem7.Size = New System.Drawing.Size(15, 14)
        Me.chkItem7.TabIndex = 445
        Me.chkItem7.UseVisualStyleBackColor = False
        '
        'chkItem30
        '
        Me.chkItem30.AutoSize = True
        Me.chkItem30.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem30.Checked = True
        Me.chkItem30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem30.Location = New System.Drawing.Point(936, 245)
        Me.chkItem30.Name = "chkItem30"
        Me.chkItem30.Size = New System.Drawing.Size(15, 14)
        Me.chkItem30.TabIndex = 444
        Me.chkItem30.UseVisualStyleBackColor = False
        '
        'chkItem24
        '
        Me.chkItem24.AutoSize = True
        Me.chkItem24.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem24.Checked = True
        Me.chkItem24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem24.Location = New System.Drawing.Point(894, 245)
        Me.chkItem24.Name = "chkItem24"
        Me.chkItem24.Size = New System.Drawing.Size(15, 14)
        Me.chkItem24.TabIndex = 443
        Me.chkItem24.UseVisualStyleBackColor = False
        '
        'chkItem18
        '
        Me.chkItem18.AutoSize = True
        Me.chkItem18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem18.Checked = True
        Me.chkItem18.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem18.Location = New System.Drawing.Point(848, 245)
        Me.chkItem18.Name = "chkItem18"
        Me.chkItem18.Size = New System.Drawing.Size(15, 14)
        Me.chkItem18.TabIndex = 442
        Me.chkItem18.UseVisualStyleBackColor = False
        '
        'chkItem12
        '
        Me.chkItem12.AutoSize = True
        Me.chkItem12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem12.Checked = True
        Me.chkItem12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem12.Location = New System.Drawing.Point(805, 245)
        Me.chkItem12.Name = "chkItem12"
        Me.chkItem12.Size = New System.Drawing.Size(15, 14)
        Me.chkItem12.TabIndex = 441
        Me.chkItem12.UseVisualStyleBackColor = False
        '
        'chkItem6
        '
        Me.chkItem6.AutoSize = True
        Me.chkItem6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem6.Checked = True
        Me.chkItem6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem6.Location = New System.Drawing.Point(762, 245)
        Me.chkItem6.Name = "chkItem6"
        Me.chkItem6.Size = New System.Drawing.Size(15, 14)
        Me.chkItem6.TabIndex = 440
        Me.chkItem6.UseVisualStyleBackColor = False
        '
        'chkItem29
        '
        Me.chkItem29.AutoSize = True
        Me.chkItem29.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem29.Checked = True
        Me.chkItem29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem29.Location = New System.Drawing.Point(936, 225)
        Me.chkItem29.Name = "chkItem29"
        Me.chkItem29.Size = New System.Drawing.Size(15, 14)
        Me.chkItem29.TabIndex = 439
        Me.chkItem29.UseVisualStyleBackColor = False
        '
        'chkItem23
        '
        Me.chkItem23.AutoSize = True
        Me.chkItem23.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem23.Checked = True
        Me.chkItem23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem23.Location = New System.Drawing.Point(894, 225)
        Me.chkItem23.Name = "chkItem23"
        Me.chkItem23.Size = New System.Drawing.Size(15, 14)
        Me.chkItem23.TabIndex = 438
        Me.chkItem23.UseVisualStyleBackColor = False
        '
        'chkItem17
        '
        Me.chkItem17.AutoSize = True
        Me.chkItem17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem17.Checked = True
        Me.chkItem17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem17.Location = New System.Drawing.Point(848, 225)
        Me.chkItem17.Name = "chkItem17"
        Me.chkItem17.Size = New System.Drawing.Size(15, 14)
        Me.chkItem17.TabIndex = 437
        Me.chkItem17.UseVisualStyleBackColor = False
        '
        'chkItem11
        '
        Me.chkItem11.AutoSize = True
        Me.chkItem11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem11.Checked = True
        Me.chkItem11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem11.Location = New System.Drawing.Point(805, 225)
        Me.chkItem11.Name = "chkItem11"
        Me.chkItem11.Size = New System.Drawing.Size(15, 14)
        Me.chkItem11.TabIndex = 436
        Me.chkItem11.UseVisualStyleBackColor = False
        '
        'chkItem5
        '
        Me.chkItem5.AutoSize = True
        Me.chkItem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem5.Checked = True
        Me.chkItem5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem5.Location = New System.Drawing.Point(762, 225)
        Me.chkItem5.Name = "chkItem5"
        Me.chkItem5.Size = New System.Drawing.Size(15, 14)
        Me.chkItem5.TabIndex = 435
        Me.chkItem5.UseVisualStyleBackColor = False
        '
        'chkItem28
        '
        Me.chkItem28.AutoSize = True
        Me.chkItem28.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem28.Checked = True
        Me.chkItem28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem28.Location = New System.Drawing.Point(936, 205)
        Me.chkItem28.Name = "chkItem28"
        Me.chkItem28.Size = New System.Drawing.Size(15, 14)
        Me.chkItem28.TabIndex = 434
        Me.chkItem28.UseVisualStyleBackColor = False
        '
        'chkItem22
        '
        Me.chkItem22.AutoSize = True
        Me.chkItem22.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem22.Checked = True
        Me.chkItem22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem22.Location = New System.Drawing.Point(894, 205)
        Me.chkItem22.Name = "chkItem22"
        Me.chkItem22.Size = New System.Drawing.Size(15, 14)
        Me.chkItem22.TabIndex = 433
        Me.chkItem22.UseVisualStyleBackColor = False
        '
        'chkItem16
        '
        Me.chkItem16.AutoSize = True
        Me.chkItem16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem16.Checked = True
        Me.chkItem16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem16.Location = New System.Drawing.Point(848, 205)
        Me.chkItem16.Name = "chkItem16"
        Me.chkItem16.Size = New System.Drawing.Size(15, 14)
        Me.chkItem16.TabIndex = 432
        Me.chkItem16.UseVisualStyleBackColor = False
        '
        'chkItem10
        '
        Me.chkItem10.AutoSize = True
        Me.chkItem10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem10.Checked = True
        Me.chkItem10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem10.Location = New System.Drawing.Point(805, 205)
        Me.chkItem10.Name = "chkItem10"
        Me.chkItem10.Size = New System.Drawing.Size(15, 14)
        Me.chkItem10.TabIndex = 431
        Me.chkItem10.UseVisualStyleBackColor = False
        '
        'chkItem4
        '
        Me.chkItem4.AutoSize = True
        Me.chkItem4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem4.Checked = True
        Me.chkItem4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem4.Location = New System.Drawing.Point(762, 205)
        Me.chkItem4.Name = "chkItem4"
        Me.chkItem4.Size = New System.Drawing.Size(15, 14)
        Me.chkItem4.TabIndex = 430
        Me.chkItem4.UseVisualStyleBackColor = False
        '
        'chkItem27
        '
        Me.chkItem27.AutoSize = True
        Me.chkItem27.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem27.Checked = True
        Me.chkItem27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem27.Location = New System.Drawing.Point(936, 185)
        Me.chkItem27.Name = "chkItem27"
        Me.chkItem27.Size = New System.Drawing.Size(15, 14)
        Me.chkItem27.TabIndex = 429
        Me.chkItem27.UseVisualStyleBackColor = False
        '
        'chkItem21
        '
        Me.chkItem21.AutoSize = True
        Me.chkItem21.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem21.Checked = True
        Me.chkItem21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem21.Location = New System.Drawing.Point(894, 185)
        Me.chkItem21.Name = "chkItem21"
        Me.chkItem21.Size = New System.Drawing.Size(15, 14)
        Me.chkItem21.TabIndex = 428
        Me.chkItem21.UseVisualStyleBackColor = False
        '
        'chkItem15
        '
        Me.chkItem15.AutoSize = True
        Me.chkItem15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem15.Checked = True
        Me.chkItem15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem15.Location = New System.Drawing.Point(848, 185)
        Me.chkItem15.Name = "chkItem15"
        Me.chkItem15.Size = New System.Drawing.Size(15, 14)
        Me.chkItem15.TabIndex = 427
        Me.chkItem15.UseVisualStyleBackColor = False
        '
        'chkItem9
        '
        Me.chkItem9.AutoSize = True
        Me.chkItem9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem9.Checked = True
        Me.chkItem9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem9.Location = New System.Drawing.Point(805, 185)
        Me.chkItem9.Name = "chkItem9"
        Me.chkItem9.Size = New System.Drawing.Size(15, 14)
        Me.chkItem9.TabIndex = 426
        Me.chkItem9.UseVisualStyleBackColor = False
        '
        'chkItem3
        '
        Me.chkItem3.AutoSize = True
        Me.chkItem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem3.Checked = True
        Me.chkItem3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem3.Location = New System.Drawing.Point(762, 185)
        Me.chkItem3.Name = "chkItem3"
        Me.chkItem3.Size = New System.Drawing.Size(15, 14)
        Me.chkItem3.TabIndex = 425
        Me.chkItem3.UseVisualStyleBackColor = False
        '
        'chkPosition5
        '
        Me.chkPosition5.AutoSize = True
        Me.chkPosition5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition5.Checked = True
        Me.chkPosition5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition5.Location = New System.Drawing.Point(936, 156)
        Me.chkPosition5.Name = "chkPosition5"
        Me.chkPosition5.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition5.TabIndex = 424
        Me.chkPosition5.UseVisualStyleBackColor = False
        '
        'chkPosition4
        '
        Me.chkPosition4.AutoSize = True
        Me.chkPosition4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition4.Checked = True
        Me.chkPosition4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition4.Location = New System.Drawing.Point(894, 156)
        Me.chkPosition4.Name = "chkPosition4"
        Me.chkPosition4.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition4.TabIndex = 423
        Me.chkPosition4.UseVisualStyleBackColor = False
        '
        'chkPosition3
        '
        Me.chkPosition3.AutoSize = True
        Me.chkPosition3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition3.Checked = True
        Me.chkPosition3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition3.Location = New System.Drawing.Point(848, 156)
        Me.chkPosition3.Name = "chkPosition3"
        Me.chkPosition3.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition3.TabIndex = 422
        Me.chkPosition3.UseVisualStyleBackColor = False
        '
        'chkPosition2
        '
        Me.chkPosition2.AutoSize = True
        Me.chkPosition2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition2.Checked = True
        Me.chkPosition2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition2.Location = New System.Drawing.Point(805, 156)
        Me.chkPosition2.Name = "chkPosition2"
        Me.chkPosition2.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition2.TabIndex = 421
        Me.chkPosition2.UseVisualStyleBackColor = False
        '
        'chkPosition1
        '
        Me.chkPosition1.AutoSize = True
        Me.chkPosition1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition1.Checked = True
        Me.chkPosition1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition1.Location = New System.Drawing.Point(762, 156)
        Me.chkPosition1.Name = "chkPosition1"
        Me.chkPosition1.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition1.TabIndex = 420
        Me.chkPosition1.UseVisualStyleBackColor = False
        '
        'fraOffer
        '
        Me.fraOffer.BackColor = System.Drawing.Color.Silver
        Me.fraOffer.BackgroundImage = CType(resources.GetObject("fraOffer.BackgroundImage"), System.Drawing.Image)
        Me.fraOffer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraOffer.Controls.Add(Me.labRightsHeld)
        Me.fraOffer.Controls.Add(Me.cmbOption)
        Me.fraOffer.Controls.Add(Me.labHigh6)
        Me.fraOffer.Controls.Add(Me.labLow6)
        Me.fraOffer.Controls.Add(Me.labHigh5)
        Me.fraOffer.Controls.Add(Me.labLow5)
        Me.fraOffer.Controls.Add(Me.labHigh4)
        Me.fraOffer.Controls.Add(Me.labLow4)
        Me.fraOffer.Controls.Add(Me.labHigh3)
        Me.fraOffer.Controls.Add(Me.labLow3)
        Me.fraOffer.Controls.Add(Me.labHigh2)
        Me.fraOffer.Controls.Add(Me.labLow2)
        Me.fraOffer.Controls.Add(Me.labHigh1)
        Me.fraOffer.Controls.Add(Me.labLow1)
        Me.fraOffer.Controls.Add(Me.butMakeOffer)
        Me.fraOffer.Controls.Add(Me.butClear)
        Me.fraOffer.Controls.Add(Me.butMax)
        Me.fraOffer.Controls.Add(Me.butMin)
        Me.fraOffer.Controls.Add(Me.butLow)
        Me.fraOffer.Controls.Add(Me.butMid)
        Me.fraOffer.Controls.Add(Me.txtContract6)
        Me.fraOffer.Controls.Add(Me.txtContract5)
        Me.fraOffer.Controls.Add(Me.txtContract4)
        Me.fraOffer.Controls.Add(Me.txtContract3)
        Me.fraOffer.Controls.Add(Me.txtContract2)
        Me.fraOffer.Controls.Add(Me.txtContract1)
        Me.fraOffer.Controls.Add(Me.butGenerate)
        Me.fraOffer.Controls.Add(Me.txtRaise)
        Me.fraOffer.Controls.Add(Me.txtYears)
        Me.fraOffer.Controls.Add(Me.txtContract0)
        Me.fraOffer.Controls.Add(Me.imgInterest)
        Me.fraOffer.Controls.Add(Me.imgPlayingTime)
        Me.fraOffer.Controls.Add(Me.imgPlayForWinner)
        Me.fraOffer.Controls.Add(Me.imgLoyalty)
        Me.fraOffer.Controls.Add(Me.imgGreed)
        Me.fraOffer.Controls.Add(Me.labBestTeam)
        Me.fraOffer.Controls.Add(Me.labDemand)
        Me.fraOffer.Controls.Add(Me.labInfo2)
        Me.fraOffer.Controls.Add(Me.labInfo1)
        Me.fraOffer.Controls.Add(Me.labInfo0)
        Me.fraOffer.Controls.Add(Me.imgPhoto)
        Me.fraOffer.Controls.Add(Me.labPosition)
        Me.fraOffer.Controls.Add(Me.labCap1)
        Me.fraOffer.Controls.Add(Me.labPlayer)
        Me.fraOffer.Controls.Add(Me.butCancel)
        Me.fraOffer.Location = New System.Drawing.Point(181, 69)
        Me.fraOffer.Name = "fraOffer"
        Me.fraOffer.Size = New System.Drawing.Size(650, 450)
        Me.fraOffer.TabIndex = 455
        Me.fraOffer.Visible = False
        '
        'cmbOption
        '
        Me.cmbOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOption.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbOption.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOption.FormattingEnabled = True
        Me.cmbOption.Location = New System.Drawing.Point(378, 353)
        Me.cmbOption.Name = "cmbOption"
        Me.cmbOption.Size = New System.Drawing.Size(98, 22)
        Me.cmbOption.TabIndex = 321
        '
        'labHigh6
        '
        Me.labHigh6.AutoSize = True
        Me.labHigh6.BackColor = System.Drawing.Color.Transparent
        Me.labHigh6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHigh6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHigh6.Location = New System.Drawing.Point(553, 329)
        Me.labHigh6.Name = "labHigh6"
        Me.labHigh6.Size = New System.Drawing.Size(67, 14)
        Me.labHigh6.TabIndex = 320
        Me.labHigh6.Text = "$10,000,000"
        '
        'labLow6
        '
        Me.labLow6.AutoSize = True
        Me.labLow6.BackColor = System.Drawing.Color.Transparent
        Me.labLow6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLow6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLow6.Location = New System.Drawing.Point(476, 329)
        Me.labLow6.Name = "labLow6"
        Me.labLow6.Size = New System.Drawing.Size(61, 14)
        Me.labLow6.TabIndex = 319
        Me.labLow6.Text = "$1,000,000"
        '
        'labHigh5
        '
        Me.labHigh5.AutoSize = True
        Me.labHigh5.BackColor = System.Drawing.Color.Transparent
        Me.labHigh5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHigh5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHigh5.Location = New System.Drawing.Point(553, 307)
        Me.labHigh5.Name = "labHigh5"
        Me.labHigh5.Size = New System.Drawing.Size(67, 14)
        Me.labHigh5.TabIndex = 318
        Me.labHigh5.Text = "$10,000,000"
        '
        'labLow5
        '
        Me.labLow5.AutoSize = True
        Me.labLow5.BackColor = System.Drawing.Color.Transparent
        Me.labLow5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLow5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLow5.Location = New System.Drawing.Point(476, 307)
        Me.labLow5.Name = "labLow5"
        Me.labLow5.Size = New System.Drawing.Size(61, 14)
        Me.labLow5.TabIndex = 317
        Me.labLow5.Text = "$1,000,000"
        '
        'labHigh4
        '
        Me.labHigh4.AutoSize = True
        Me.labHigh4.BackColor = System.Drawing.Color.Transparent
        Me.labHigh4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHigh4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHigh4.Location = New System.Drawing.Point(553, 285)
        Me.labHigh4.Name = "labHigh4"
        Me.labHigh4.Size = New System.Drawing.Size(67, 14)
        Me.labHigh4.TabIndex = 316
        Me.labHigh4.Text = "$10,000,000"
        '
        'labLow4
        '
        Me.labLow4.AutoSize = True
        Me.labLow4.BackColor = System.Drawing.Color.Transparent
        Me.labLow4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLow4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLow4.Location = New System.Drawing.Point(476, 285)
        Me.labLow4.Name = "labLow4"
        Me.labLow4.Size = New System.Drawing.Size(61, 14)
        Me.labLow4.TabIndex = 315
        Me.labLow4.Text = "$1,000,000"
        '
        'labHigh3
        '
        Me.labHigh3.AutoSize = True
        Me.labHigh3.BackColor = System.Drawing.Color.Transparent
        Me.labHigh3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHigh3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHigh3.Location = New System.Drawing.Point(553, 263)
        Me.labHigh3.Name = "labHigh3"
        Me.labHigh3.Size = New System.Drawing.Size(67, 14)
        Me.labHigh3.TabIndex = 314
        Me.labHigh3.Text = "$10,000,000"
        '
        'labLow3
        '
        Me.labLow3.AutoSize = True
        Me.labLow3.BackColor = System.Drawing.Color.Transparent
        Me.labLow3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLow3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLow3.Location = New System.Drawing.Point(476, 263)
        Me.labLow3.Name = "labLow3"
        Me.labLow3.Size = New System.Drawing.Size(61, 14)
        Me.labLow3.TabIndex = 313
        Me.labLow3.Text = "$1,000,000"
        '
        'labHigh2
        '
        Me.labHigh2.AutoSize = True
        Me.labHigh2.BackColor = System.Drawing.Color.Transparent
        Me.labHigh2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHigh2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHigh2.Location = New System.Drawing.Point(553, 241)
        Me.labHigh2.Name = "labHigh2"
        Me.labHigh2.Size = New System.Drawing.Size(67, 14)
        Me.labHigh2.TabIndex = 312
        Me.labHigh2.Text = "$10,000,000"
        '
        'labLow2
        '
        Me.labLow2.AutoSize = True
        Me.labLow2.BackColor = System.Drawing.Color.Transparent
        Me.labLow2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLow2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLow2.Location = New System.Drawing.Point(476, 241)
        Me.labLow2.Name = "labLow2"
        Me.labLow2.Size = New System.Drawing.Size(61, 14)
        Me.labLow2.TabIndex = 311
        Me.labLow2.Text = "$1,000,000"
        '
        'labHigh1
        '
        Me.labHigh1.AutoSize = True
        Me.labHigh1.BackColor = System.Drawing.Color.Transparent
        Me.labHigh1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHigh1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHigh1.Location = New System.Drawing.Point(553, 218)
        Me.labHigh1.Name = "labHigh1"
        Me.labHigh1.Size = New System.Drawing.Size(67, 14)
        Me.labHigh1.TabIndex = 310
        Me.labHigh1.Text = "$10,000,000"
        '
        'labLow1
        '
        Me.labLow1.AutoSize = True
        Me.labLow1.BackColor = System.Drawing.Color.Transparent
        Me.labLow1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLow1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLow1.Location = New System.Drawing.Point(476, 218)
        Me.labLow1.Name = "labLow1"
        Me.labLow1.Size = New System.Drawing.Size(61, 14)
        Me.labLow1.TabIndex = 309
        Me.labLow1.Text = "$1,000,000"
        '
        'butMakeOffer
        '
        Me.butMakeOffer.FlatAppearance.BorderSize = 0
        Me.butMakeOffer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butMakeOffer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butMakeOffer.Location = New System.Drawing.Point(527, 413)
        Me.butMakeOffer.Name = "butMakeOffer"
        Me.butMakeOffer.Size = New System.Drawing.Size(100, 22)
        Me.butMakeOffer.TabIndex = 308
        Me.butMakeOffer.Text = "Make Offer"
        Me.butMakeOffer.UseVisualStyleBackColor = True
        '
        'butClear
        '
        Me.butClear.FlatAppearance.BorderSize = 0
        Me.butClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butClear.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butClear.Location = New System.Drawing.Point(277, 325)
        Me.butClear.Name = "butClear"
        Me.butClear.Size = New System.Drawing.Size(100, 22)
        Me.butClear.TabIndex = 307
        Me.butClear.Text = "Clear"
        Me.butClear.UseVisualStyleBackColor = True
        '
        'butMax
        '
        Me.butMax.FlatAppearance.BorderSize = 0
        Me.butMax.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butMax.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butMax.Location = New System.Drawing.Point(277, 298)
        Me.butMax.Name = "butMax"
        Me.butMax.Size = New System.Drawing.Size(100, 22)
        Me.butMax.TabIndex = 306
        Me.butMax.Text = "Max Contract"
        Me.butMax.UseVisualStyleBackColor = True
        '
        'butMin
        '
        Me.butMin.FlatAppearance.BorderSize = 0
        Me.butMin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butMin.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butMin.Location = New System.Drawing.Point(277, 271)
        Me.butMin.Name = "butMin"
        Me.butMin.Size = New System.Drawing.Size(100, 22)
        Me.butMin.TabIndex = 305
        Me.butMin.Text = "Min Contract"
        Me.butMin.UseVisualStyleBackColor = True
        '
        'butLow
        '
        Me.butLow.FlatAppearance.BorderSize = 0
        Me.butLow.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butLow.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butLow.Location = New System.Drawing.Point(277, 243)
        Me.butLow.Name = "butLow"
        Me.butLow.Size = New System.Drawing.Size(100, 22)
        Me.butLow.TabIndex = 304
        Me.butLow.Text = "Low Exception"
        Me.butLow.UseVisualStyleBackColor = True
        '
        'butMid
        '
        Me.butMid.FlatAppearance.BorderSize = 0
        Me.butMid.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butMid.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butMid.Location = New System.Drawing.Point(277, 216)
        Me.butMid.Name = "butMid"
        Me.butMid.Size = New System.Drawing.Size(100, 22)
        Me.butMid.TabIndex = 303
        Me.butMid.Text = "Mid Exception"
        Me.butMid.UseVisualStyleBackColor = True
        '
        'txtContract6
        '
        Me.txtContract6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtContract6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContract6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContract6.Location = New System.Drawing.Point(380, 327)
        Me.txtContract6.Name = "txtContract6"
        Me.txtContract6.Size = New System.Drawing.Size(92, 20)
        Me.txtContract6.TabIndex = 302
        '
        'txtContract5
        '
        Me.txtContract5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtContract5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContract5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContract5.Location = New System.Drawing.Point(380, 305)
        Me.txtContract5.Name = "txtContract5"
        Me.txtContract5.Size = New System.Drawing.Size(92, 20)
        Me.txtContract5.TabIndex = 301
        '
        'txtContract4
        '
        Me.txtContract4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtContract4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContract4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContract4.Location = New System.Drawing.Point(380, 283)
        Me.txtContract4.Name = "txtContract4"
        Me.txtContract4.Size = New System.Drawing.Size(92, 20)
        Me.txtContract4.TabIndex = 300
        '
        'txtContract3
        '
        Me.txtContract3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtContract3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContract3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContract3.Location = New System.Drawing.Point(380, 261)
        Me.txtContract3.Name = "txtContract3"
        Me.txtContract3.Size = New System.Drawing.Size(92, 20)
        Me.txtContract3.TabIndex = 299
        '
        'txtContract2
        '
        Me.txtContract2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtContract2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContract2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContract2.Location = New System.Drawing.Point(380, 239)
        Me.txtContract2.Name = "txtContract2"
        Me.txtContract2.Size = New System.Drawing.Size(92, 20)
        Me.txtContract2.TabIndex = 298
        '
        'txtContract1
        '
        Me.txtContract1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtContract1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContract1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContract1.Location = New System.Drawing.Point(380, 217)
        Me.txtContract1.Name = "txtContract1"
        Me.txtContract1.Size = New System.Drawing.Size(92, 20)
        Me.txtContract1.TabIndex = 297
        '
        'butGenerate
        '
        Me.butGenerate.FlatAppearance.BorderSize = 0
        Me.butGenerate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butGenerate.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butGenerate.Location = New System.Drawing.Point(36, 342)
        Me.butGenerate.Name = "butGenerate"
        Me.butGenerate.Size = New System.Drawing.Size(100, 22)
        Me.butGenerate.TabIndex = 296
        Me.butGenerate.Text = "Generate Contract"
        Me.butGenerate.UseVisualStyleBackColor = True
        '
        'txtRaise
        '
        Me.txtRaise.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRaise.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRaise.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRaise.Location = New System.Drawing.Point(106, 311)
        Me.txtRaise.Name = "txtRaise"
        Me.txtRaise.Size = New System.Drawing.Size(30, 20)
        Me.txtRaise.TabIndex = 295
        '
        'txtYears
        '
        Me.txtYears.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtYears.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtYears.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYears.Location = New System.Drawing.Point(106, 285)
        Me.txtYears.Name = "txtYears"
        Me.txtYears.Size = New System.Drawing.Size(30, 20)
        Me.txtYears.TabIndex = 294
        '
        'txtContract0
        '
        Me.txtContract0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtContract0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContract0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContract0.Location = New System.Drawing.Point(106, 257)
        Me.txtContract0.Name = "txtContract0"
        Me.txtContract0.Size = New System.Drawing.Size(124, 20)
        Me.txtContract0.TabIndex = 293
        '
        'imgInterest
        '
        Me.imgInterest.BackColor = System.Drawing.Color.Transparent
        Me.imgInterest.BackgroundImage = CType(resources.GetObject("imgInterest.BackgroundImage"), System.Drawing.Image)
        Me.imgInterest.Location = New System.Drawing.Point(356, 168)
        Me.imgInterest.Name = "imgInterest"
        Me.imgInterest.Size = New System.Drawing.Size(75, 7)
        Me.imgInterest.TabIndex = 292
        Me.imgInterest.TabStop = False
        '
        'imgPlayingTime
        '
        Me.imgPlayingTime.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayingTime.BackgroundImage = CType(resources.GetObject("imgPlayingTime.BackgroundImage"), System.Drawing.Image)
        Me.imgPlayingTime.Location = New System.Drawing.Point(356, 152)
        Me.imgPlayingTime.Name = "imgPlayingTime"
        Me.imgPlayingTime.Size = New System.Drawing.Size(75, 7)
        Me.imgPlayingTime.TabIndex = 291
        Me.imgPlayingTime.TabStop = False
        '
        'imgPlayForWinner
        '
        Me.imgPlayForWinner.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayForWinner.BackgroundImage = CType(resources.GetObject("imgPlayForWinner.BackgroundImage"), System.Drawing.Image)
        Me.imgPlayForWinner.Location = New System.Drawing.Point(356, 136)
        Me.imgPlayForWinner.Name = "imgPlayForWinner"
        Me.imgPlayForWinner.Size = New System.Drawing.Size(75, 7)
        Me.imgPlayForWinner.TabIndex = 290
        Me.imgPlayForWinner.TabStop = False
        '
        'imgLoyalty
        '
        Me.imgLoyalty.BackColor = System.Drawing.Color.Transparent
        Me.imgLoyalty.BackgroundImage = CType(resources.GetObject("imgLoyalty.BackgroundImage"), System.Drawing.Image)
        Me.imgLoyalty.Location = New System.Drawing.Point(356, 119)
        Me.imgLoyalty.Name = "imgLoyalty"
        Me.imgLoyalty.Size = New System.Drawing.Size(75, 7)
        Me.imgLoyalty.TabIndex = 289
        Me.imgLoyalty.TabStop = False
        '
        'imgGreed
        '
        Me.imgGreed.BackColor = System.Drawing.Color.Transparent
        Me.imgGreed.BackgroundImage = CType(resources.GetObject("imgGreed.BackgroundImage"), System.Drawing.Image)
        Me.imgGreed.Location = New System.Drawing.Point(356, 102)
        Me.imgGreed.Name = "imgGreed"
        Me.imgGreed.Size = New System.Drawing.Size(75, 7)
        Me.imgGreed.TabIndex = 288
        Me.imgGreed.TabStop = False
        '
        'labBestTeam
        '
        Me.labBestTeam.AutoSize = True
        Me.labBestTeam.BackColor = System.Drawing.Color.Transparent
        Me.labBestTeam.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBestTeam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labBestTeam.Location = New System.Drawing.Point(161, 164)
        Me.labBestTeam.Name = "labBestTeam"
        Me.labBestTeam.Size = New System.Drawing.Size(28, 14)
        Me.labBestTeam.TabIndex = 287
        Me.labBestTeam.Text = "Info"
        '
        'labDemand
        '
        Me.labDemand.AutoSize = True
        Me.labDemand.BackColor = System.Drawing.Color.Transparent
        Me.labDemand.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDemand.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labDemand.Location = New System.Drawing.Point(161, 147)
        Me.labDemand.Name = "labDemand"
        Me.labDemand.Size = New System.Drawing.Size(28, 14)
        Me.labDemand.TabIndex = 286
        Me.labDemand.Text = "Info"
        '
        'labInfo2
        '
        Me.labInfo2.AutoSize = True
        Me.labInfo2.BackColor = System.Drawing.Color.Transparent
        Me.labInfo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labInfo2.Location = New System.Drawing.Point(161, 130)
        Me.labInfo2.Name = "labInfo2"
        Me.labInfo2.Size = New System.Drawing.Size(28, 14)
        Me.labInfo2.TabIndex = 285
        Me.labInfo2.Text = "Info"
        '
        'labInfo1
        '
        Me.labInfo1.AutoSize = True
        Me.labInfo1.BackColor = System.Drawing.Color.Transparent
        Me.labInfo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labInfo1.Location = New System.Drawing.Point(161, 114)
        Me.labInfo1.Name = "labInfo1"
        Me.labInfo1.Size = New System.Drawing.Size(28, 14)
        Me.labInfo1.TabIndex = 284
        Me.labInfo1.Text = "Info"
        '
        'labInfo0
        '
        Me.labInfo0.AutoSize = True
        Me.labInfo0.BackColor = System.Drawing.Color.Transparent
        Me.labInfo0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labInfo0.Location = New System.Drawing.Point(161, 97)
        Me.labInfo0.Name = "labInfo0"
        Me.labInfo0.Size = New System.Drawing.Size(28, 14)
        Me.labInfo0.TabIndex = 283
        Me.labInfo0.Text = "Info"
        '
        'imgPhoto
        '
        Me.imgPhoto.BackColor = System.Drawing.Color.Transparent
        Me.imgPhoto.Location = New System.Drawing.Point(25, 85)
        Me.imgPhoto.Name = "imgPhoto"
        Me.imgPhoto.Size = New System.Drawing.Size(65, 90)
        Me.imgPhoto.TabIndex = 282
        Me.imgPhoto.TabStop = False
        '
        'labPosition
        '
        Me.labPosition.BackColor = System.Drawing.Color.Transparent
        Me.labPosition.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPosition.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labPosition.Location = New System.Drawing.Point(416, 70)
        Me.labPosition.Name = "labPosition"
        Me.labPosition.Size = New System.Drawing.Size(27, 18)
        Me.labPosition.TabIndex = 281
        Me.labPosition.Text = "PG"
        Me.labPosition.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labCap1
        '
        Me.labCap1.AutoSize = True
        Me.labCap1.BackColor = System.Drawing.Color.Transparent
        Me.labCap1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCap1.ForeColor = System.Drawing.Color.White
        Me.labCap1.Location = New System.Drawing.Point(367, 24)
        Me.labCap1.Name = "labCap1"
        Me.labCap1.Size = New System.Drawing.Size(80, 18)
        Me.labCap1.TabIndex = 280
        Me.labCap1.Text = "$0,000,000"
        '
        'labPlayer
        '
        Me.labPlayer.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labPlayer.Location = New System.Drawing.Point(134, 65)
        Me.labPlayer.Name = "labPlayer"
        Me.labPlayer.Size = New System.Drawing.Size(231, 18)
        Me.labPlayer.TabIndex = 279
        Me.labPlayer.Text = "Player"
        Me.labPlayer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'butCancel
        '
        Me.butCancel.FlatAppearance.BorderSize = 0
        Me.butCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCancel.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCancel.Location = New System.Drawing.Point(530, 20)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(100, 22)
        Me.butCancel.TabIndex = 108
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'PlayersGrid
        '
        Me.PlayersGrid.AllowUserToAddRows = False
        Me.PlayersGrid.AllowUserToDeleteRows = False
        Me.PlayersGrid.AllowUserToResizeColumns = False
        Me.PlayersGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.PlayersGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.PlayersGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.PlayersGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PlayersGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.PlayersGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PlayersGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.PlayersGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PlayersGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.PlayersGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.PlayersGrid.EnableHeadersVisualStyles = False
        Me.PlayersGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.PlayersGrid.Location = New System.Drawing.Point(35, 147)
        Me.PlayersGrid.MultiSelect = False
        Me.PlayersGrid.Name = "PlayersGrid"
        Me.PlayersGrid.ReadOnly = True
        Me.PlayersGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PlayersGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.PlayersGrid.RowHeadersVisible = False
        Me.PlayersGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.PlayersGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PlayersGrid.Size = New System.Drawing.Size(714, 204)
        Me.PlayersGrid.TabIndex = 456
        '
        'RosterGrid
        '
        Me.RosterGrid.AllowUserToAddRows = False
        Me.RosterGrid.AllowUserToDeleteRows = False
        Me.RosterGrid.AllowUserToResizeColumns = False
        Me.RosterGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.RosterGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.RosterGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.RosterGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RosterGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.RosterGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RosterGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.RosterGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RosterGrid.DefaultCellStyle = DataGridViewCellStyle7
        Me.RosterGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.RosterGrid.EnableHeadersVisualStyles = False
        Me.RosterGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.RosterGrid.Location = New System.Drawing.Point(35, 382)
        Me.RosterGrid.MultiSelect = False
        Me.RosterGrid.Name = "RosterGrid"
        Me.RosterGrid.ReadOnly = True
        Me.RosterGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RosterGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.RosterGrid.RowHeadersVisible = False
        Me.RosterGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.RosterGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RosterGrid.Size = New System.Drawing.Size(714, 123)
        Me.RosterGrid.TabIndex = 457
        '
        'labRightsHeld
        '
        Me.labRightsHeld.BackColor = System.Drawing.Color.Transparent
        Me.labRightsHeld.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRightsHeld.ForeColor = System.Drawing.Color.Red
        Me.labRightsHeld.Location = New System.Drawing.Point(448, 51)
        Me.labRightsHeld.Name = "labRightsHeld"
        Me.labRightsHeld.Size = New System.Drawing.Size(191, 24)
        Me.labRightsHeld.TabIndex = 322
        Me.labRightsHeld.Text = "Rights Held by Minnesota"
        Me.labRightsHeld.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labRightsHeld.Visible = False
        '
        'frmFreeAgentsOffseason
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraOffer)
        Me.Controls.Add(Me.chkItem32)
        Me.Controls.Add(Me.chkItem26)
        Me.Controls.Add(Me.chkItem20)
        Me.Controls.Add(Me.chkItem14)
        Me.Controls.Add(Me.chkItem8)
        Me.Controls.Add(Me.chkItem31)
        Me.Controls.Add(Me.chkItem25)
        Me.Controls.Add(Me.chkItem19)
        Me.Controls.Add(Me.chkItem13)
        Me.Controls.Add(Me.chkItem7)
        Me.Controls.Add(Me.chkItem30)
        Me.Controls.Add(Me.chkItem24)
        Me.Controls.Add(Me.chkItem18)
        Me.Controls.Add(Me.chkItem12)
        Me.Controls.Add(Me.chkItem6)
        Me.Controls.Add(Me.chkItem29)
        Me.Controls.Add(Me.chkItem23)
        Me.Controls.Add(Me.chkItem17)
        Me.Controls.Add(Me.chkItem11)
        Me.Controls.Add(Me.chkItem5)
        Me.Controls.Add(Me.chkItem28)
        Me.Controls.Add(Me.chkItem22)
        Me.Controls.Add(Me.chkItem16)
        Me.Controls.Add(Me.chkItem10)
        Me.Controls.Add(Me.chkItem4)
        Me.Controls.Add(Me.chkItem27)
        Me.Controls.Add(Me.chkItem21)
        Me.Controls.Add(Me.chkItem15)
        Me.Controls.Add(Me.chkItem9)
        Me.Controls.Add(Me.chkItem3)
        Me.Controls.Add(Me.chkPosition5)
        Me.Controls.Add(Me.chkPosition4)
        Me.Controls.Add(Me.chkPosition3)
        Me.Controls.Add(Me.chkPosition2)
        Me.Controls.Add(Me.chkPosition1)
        Me.Controls.Add(Me.txtTeamOffers)
        Me.Controls.Add(Me.labCap0)
        Me.Controls.Add(Me.cmbLeagues)
        Me.Controls.Add(Me.cmbTeams)
        Me.Controls.Add(Me.imgLogo)
        Me.Controls.Add(Me.butRemoveTarget)
        Me.Controls.Add(Me.butAddTarget)
        Me.Controls.Add(Me.chkShowTargets)
        Me.Controls.Add(Me.labSession)
        Me.Controls.Add(Me.butClearAll)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.butExport)
        Me.Controls.Add(Me.butOffer)
        Me.Controls.Add(Me.chkSimAll)
        Me.Controls.Add(Me.RosterGrid)
        Me.Controls.Add(Me.PlayersGrid)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFreeAgentsOffseason"
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.PlayersGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RosterGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraOffer.ResumeLayout(False)
        Me.fraOffer.PerformLayout()
        CType(Me.imgInterest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayingTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayForWinner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLoyalty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgGreed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayersGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RosterGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
