Partial Class frmStaff
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStaff))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.butViewCoaches = New System.Windows.Forms.Button
        Me.cmbLeague = New System.Windows.Forms.ComboBox
        Me.cmbTeams = New System.Windows.Forms.ComboBox
        Me.labName0 = New System.Windows.Forms.Label
        Me.imgStaff0 = New System.Windows.Forms.PictureBox
        Me.labAge0 = New System.Windows.Forms.Label
        Me.labGMWinSeasons = New System.Windows.Forms.Label
        Me.labGMPlayoffs = New System.Windows.Forms.Label
        Me.labGMChampionships = New System.Windows.Forms.Label
        Me.labCoachPlayoffs = New System.Windows.Forms.Label
        Me.labCoachRecord = New System.Windows.Forms.Label
        Me.labCoachExp = New System.Windows.Forms.Label
        Me.labAge1 = New System.Windows.Forms.Label
        Me.labName1 = New System.Windows.Forms.Label
        Me.imgStaff1 = New System.Windows.Forms.PictureBox
        Me.labContractYears1 = New System.Windows.Forms.Label
        Me.labContract1 = New System.Windows.Forms.Label
        Me.labCoachChampionships = New System.Windows.Forms.Label
        Me.labContract2 = New System.Windows.Forms.Label
        Me.labContractYears2 = New System.Windows.Forms.Label
        Me.labAge2 = New System.Windows.Forms.Label
        Me.labName2 = New System.Windows.Forms.Label
        Me.imgStaff2 = New System.Windows.Forms.PictureBox
        Me.labContract3 = New System.Windows.Forms.Label
        Me.labContractYears3 = New System.Windows.Forms.Label
        Me.labAge3 = New System.Windows.Forms.Label
        Me.labName3 = New System.Windows.Forms.Label
        Me.imgStaff3 = New System.Windows.Forms.PictureBox
        Me.labContract4 = New System.Windows.Forms.Label
        Me.labContractYears4 = New System.Windows.Forms.Label
        Me.labAge4 = New System.Windows.Forms.Label
        Me.labName4 = New System.Windows.Forms.Label
        Me.imgStaff4 = New System.Windows.Forms.PictureBox
        Me.imgRating0 = New System.Windows.Forms.PictureBox
        Me.imgRating1 = New System.Windows.Forms.PictureBox
        Me.imgRating2 = New System.Windows.Forms.PictureBox
        Me.imgRating3 = New System.Windows.Forms.PictureBox
        Me.imgRating4 = New System.Windows.Forms.PictureBox
        Me.imgRating9 = New System.Windows.Forms.PictureBox
        Me.imgRating8 = New System.Windows.Forms.PictureBox
        Me.imgRating7 = New System.Windows.Forms.PictureBox
        Me.imgRating6 = New System.Windows.Forms.PictureBox
        Me.imgRating5 = New System.Windows.Forms.PictureBox
        Me.imgRating14 = New System.Windows.Forms.PictureBox
        Me.imgRating13 = New System.Windows.Forms.PictureBox
        Me.imgRating12 = New System.Windows.Forms.PictureBox
        Me.imgRating11 = New System.Windows.Forms.PictureBox
        Me.imgRating10 = New System.Windows.Forms.PictureBox
        Me.imgRating29 = New System.Windows.Forms.PictureBox
        Me.imgRating28 = New System.Windows.Forms.PictureBox
        Me.imgRating27 = New System.Windows.Forms.PictureBox
        Me.imgRating26 = New System.Windows.Forms.PictureBox
        Me.imgRating25 = New System.Windows.Forms.PictureBox
        Me.imgRating24 = New System.Windows.Forms.PictureBox
        Me.imgRating23 = New System.Windows.Forms.PictureBox
        Me.imgRating22 = New System.Windows.Forms.PictureBox
        Me.imgRating21 = New System.Windows.Forms.PictureBox
        Me.imgRating20 = New System.Windows.Forms.PictureBox
        Me.imgRating19 = New System.Windows.Forms.PictureBox
        Me.imgRating18 = New System.Windows.Forms.PictureBox
        Me.imgRating17 = New System.Windows.Forms.PictureBox
        Me.imgRating16 = New System.Windows.Forms.PictureBox
        Me.imgRating15 = New System.Windows.Forms.PictureBox
        Me.imgRating44 = New System.Windows.Forms.PictureBox
        Me.imgRating43 = New System.Windows.Forms.PictureBox
        Me.imgRating42 = New System.Windows.Forms.PictureBox
        Me.imgRating41 = New System.Windows.Forms.PictureBox
        Me.imgRating40 = New System.Windows.Forms.PictureBox
        Me.imgRating39 = New System.Windows.Forms.PictureBox
        Me.imgRating38 = New System.Windows.Forms.PictureBox
        Me.imgRating37 = New System.Windows.Forms.PictureBox
        Me.imgRating36 = New System.Windows.Forms.PictureBox
        Me.imgRating35 = New System.Windows.Forms.PictureBox
        Me.imgRating34 = New System.Windows.Forms.PictureBox
        Me.imgRating33 = New System.Windows.Forms.PictureBox
        Me.imgRating32 = New System.Windows.Forms.PictureBox
        Me.imgRating31 = New System.Windows.Forms.PictureBox
        Me.imgRating30 = New System.Windows.Forms.PictureBox
        Me.imgRating59 = New System.Windows.Forms.PictureBox
        Me.imgRating58 = New System.Windows.Forms.PictureBox
        Me.imgRating57 = New System.Windows.Forms.PictureBox
        Me.imgRating56 = New System.Windows.Forms.PictureBox
        Me.imgRating55 = New System.Windows.Forms.PictureBox
        Me.imgRating54 = New System.Windows.Forms.PictureBox
        Me.imgRating53 = New System.Windows.Forms.PictureBox
        Me.imgRating52 = New System.Windows.Forms.PictureBox
        Me.imgRating51 = New System.Windows.Forms.PictureBox
        Me.imgRating50 = New System.Windows.Forms.PictureBox
        Me.imgRating49 = New System.Windows.Forms.PictureBox
        Me.imgRating48 = New System.Windows.Forms.PictureBox
        Me.imgRating47 = New System.Windows.Forms.PictureBox
        Me.imgRating46 = New System.Windows.Forms.PictureBox
        Me.imgRating45 = New System.Windows.Forms.PictureBox
        Me.imgRating74 = New System.Windows.Forms.PictureBox
        Me.imgRating73 = New System.Windows.Forms.PictureBox
        Me.imgRating72 = New System.Windows.Forms.PictureBox
        Me.imgRating71 = New System.Windows.Forms.PictureBox
        Me.imgRating70 = New System.Windows.Forms.PictureBox
        Me.imgRating69 = New System.Windows.Forms.PictureBox
        Me.imgRating68 = New System.Windows.Forms.PictureBox
        Me.imgRating67 = New System.Windows.Forms.PictureBox
        Me.imgRating66 = New System.Windows.Forms.PictureBox
        Me.imgRating65 = New System.Windows.Forms.PictureBox
        Me.imgRating64 = New System.Windows.Forms.PictureBox
        Me.imgRating63 = New System.Windows.Forms.PictureBox
        Me.imgRating62 = New System.Windows.Forms.PictureBox
        Me.imgRating61 = New System.Windows.Forms.PictureBox
        Me.imgRating60 = New System.Windows.Forms.PictureBox
        Me.butBecomeCoach = New System.Windows.Forms.Button
        Me.fraFire = New System.Windows.Forms.Panel
        Me.butNoFire = New System.Windows.Forms.Button
        Me.butFireOK = New System.Windows.Forms.Button
        Me.labFire = New System.Windows.Forms.Label
        Me.fraDemote = New System.Windows.Forms.Panel
        Me.butNoDemote = New System.Windows.Forms.Button
        Me.butDemoteOK = New System.Windows.Forms.Button
        Me.labDemote = New System.Windows.Forms.Label
        Me.fraPromote = New System.Windows.Forms.Panel
        Me.butNoPromote = New System.Windows.Forms.Button
        Me.butPromoteOK = New System.Windows.Forms.Button
        Me.labPromote = New System.Windows.Forms.Label
        Me.fraHireSelf = New System.Windows.Forms.Panel
        Me.txtSelfYears = New System.Windows.Forms.TextBox
        Me.labSelfYears = New System.Windows.Forms.Label
        Me.butUpdateSelfYears = New System.Windows.Forms.Button
        Me.butNoHireSelf = New System.Windows.Forms.Button
        Me.butHireSelf = New System.Windows.Forms.Button
        Me.labHireSelf = New System.Windows.Forms.Label
        Me.fraExtend = New System.Windows.Forms.Panel
        Me.labReply = New System.Windows.Forms.Label
        Me.labYears = New System.Windows.Forms.Label
        Me.butYears = New System.Windows.Forms.Button
        Me.txtYears = New System.Windows.Forms.TextBox
        Me.labDemand = New System.Windows.Forms.Label
        Me.labMood = New System.Windows.Forms.Label
        Me.txtContract = New System.Windows.Forms.TextBox
        Me.labOffer = New System.Windows.Forms.Label
        Me.butContract = New System.Windows.Forms.Button
        Me.butNoExtend = New System.Windows.Forms.Button
        Me.butExtendOK = New System.Windows.Forms.Button
        Me.labCoachSign = New System.Windows.Forms.Label
        Me.fraAvailable = New System.Windows.Forms.Panel
        Me.CoachGrid = New System.Windows.Forms.DataGridView
        Me.butClose = New System.Windows.Forms.Button
        Me.cmbPosition = New System.Windows.Forms.ComboBox
        Me.chkPosition1 = New System.Windows.Forms.CheckBox
        Me.chkPosition4 = New System.Windows.Forms.CheckBox
        Me.chkPosition3 = New System.Windows.Forms.CheckBox
        Me.chkPosition2 = New System.Windows.Forms.CheckBox
        Me.labReqSalary = New System.Windows.Forms.Label
        Me.butHire = New System.Windows.Forms.Button
        Me.CoachGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.imgTeamLogo = New System.Windows.Forms.PictureBox
        Me.butHireExtend0 = New System.Windows.Forms.Button
        Me.butPromote0 = New System.Windows.Forms.Button
        Me.butDemote0 = New System.Windows.Forms.Button
        Me.butFire0 = New System.Windows.Forms.Button
        Me.butFire1 = New System.Windows.Forms.Button
        Me.butDemote1 = New System.Windows.Forms.Button
        Me.butPromote1 = New System.Windows.Forms.Button
        Me.butHireExtend1 = New System.Windows.Forms.Button
        Me.butFire2 = New System.Windows.Forms.Button
        Me.butDemote2 = New System.Windows.Forms.Button
        Me.butPromote2 = New System.Windows.Forms.Button
        Me.butHireExtend2 = New System.Windows.Forms.Button
        Me.butFire3 = New System.Windows.Forms.Button
        Me.butDemote3 = New System.Windows.Forms.Button
        Me.butPromote3 = New System.Windows.Forms.Button
        Me.butHireExtend3 = New System.Windows.Forms.Button
        CType(Me.imgStaff0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgStaff1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgStaff2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgStaff3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgStaff4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating60, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraFire.SuspendLayout()
        Me.fraDemote.SuspendLayout()
        Me.fraPromote.SuspendLayout()
        Me.fraHireSelf.SuspendLayout()
        Me.fraExtend.SuspendLayout()
        Me.fraAvailable.SuspendLayout()
        CType(Me.CoachGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoachGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butViewCoaches
        '
        Me.butViewCoaches.Enabled = False
        Me.butViewCoaches.FlatAppearance.BorderSize = 0
        Me.butViewCoaches.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butViewCoaches.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butViewCoaches.Location = New System.Drawing.Point(645, 78)
        Me.butViewCoaches.Name = "butViewCoaches"
        Me.butViewCoaches.Size = New System.Drawing.Size(124, 21)
        Me.butViewCoaches.TabIndex = 91
        Me.butViewCoaches.Text = "View Coaches"
        Me.butViewCoaches.UseVisualStyleBackColor = True
        '
        'cmbLeague
        '
        Me.cmbLeague.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeague.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbLeague.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLeague.FormattingEnabled = True
        Me.cmbLeague.Location = New System.Drawing.Point(144, 78)
        Me.cmbLeague.Name = "cmbLeague"
        Me.cmbLeague.Size = New System.Drawing.Size(173, 22)
        Me.cmbLeague.TabIndex = 90
        '
        'cmbTeams
        '
        Me.cmbTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTeams.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTeams.FormattingEnabled = True
        Me.cmbTeams.Location = New System.Drawing.Point(437, 78)
        Me.cmbTeams.Name = "cmbTeams"
        Me.cmbTeams.Size = New System.Drawing.Size(173, 22)
        Me.cmbTeams.TabIndex = 92
        '
        'labName0
        '
        Me.labName0.AutoSize = True
        Me.labName0.BackColor = System.Drawing.Color.Transparent
        Me.labName0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labName0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labName0.Location = New System.Drawing.Point(98, 170)
        Me.labName0.Name = "labName0"
        Me.labName0.Size = New System.Drawing.Size(75, 14)
        Me.labName0.TabIndex = 233
        Me.labName0.Text = "Player Name"
        '
        'imgStaff0
        '
        Me.imgStaff0.BackColor = System.Drawing.Color.Transparent
        Me.imgStaff0.Location = New System.Drawing.Point(42, 158)
        Me.imgStaff0.Name = "imgStaff0"
        Me.imgStaff0.Size = New System.Drawing.Size(50, 69)
        Me.imgStaff0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgStaff0.TabIndex = 232
        Me.imgStaff0.TabStop = False
        '
        'labAge0
        '
        Me.labAge0.AutoSize = True
        Me.labAge0.BackColor = System.Drawing.Color.Transparent
        Me.labAge0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAge0.Location = New System.Drawing.Point(98, 193)
        Me.labAge0.Name = "labAge0"
        Me.labAge0.Size = New System.Drawing.Size(19, 14)
        Me.labAge0.TabIndex = 234
        Me.labAge0.Text = "25"
        '
        'labGMWinSeasons
        '
        Me.labGMWinSeasons.AutoSize = True
        Me.labGMWinSeasons.BackColor = System.Drawing.Color.Transparent
        Me.labGMWinSeasons.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGMWinSeasons.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labGMWinSeasons.Location = New System.Drawing.Point(117, 235)
        Me.labGMWinSeasons.Name = "labGMWinSeasons"
        Me.labGMWinSeasons.Size = New System.Drawing.Size(19, 14)
        Me.labGMWinSeasons.TabIndex = 235
        Me.labGMWinSeasons.Text = "25"
        '
        'labGMPlayoffs
        '
        Me.labGMPlayoffs.AutoSize = True
        Me.labGMPlayoffs.BackColor = System.Drawing.Color.Transparent
        Me.labGMPlayoffs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGMPlayoffs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labGMPlayoffs.Location = New System.Drawing.Point(117, 249)
        Me.labGMPlayoffs.Name = "labGMPlayoffs"
        Me.labGMPlayoffs.Size = New System.Drawing.Size(19, 14)
        Me.labGMPlayoffs.TabIndex = 236
        Me.labGMPlayoffs.Text = "25"
        '
        'labGMChampionships
        '
        Me.labGMChampionships.AutoSize = True
        Me.labGMChampionships.BackColor = System.Drawing.Color.Transparent
        Me.labGMChampionships.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGMChampionships.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labGMChampionships.Location = New System.Drawing.Point(117, 263)
        Me.labGMChampionships.Name = "labGMChampionships"
        Me.labGMChampionships.Size = New System.Drawing.Size(19, 14)
        Me.labGMChampionships.TabIndex = 237
        Me.labGMChampionships.Text = "25"
        '
        'labCoachPlayoffs
        '
        Me.labCoachPlayoffs.AutoSize = True
        Me.labCoachPlayoffs.BackColor = System.Drawing.Color.Transparent
        Me.labCoachPlayoffs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachPlayoffs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachPlayoffs.Location = New System.Drawing.Point(303, 261)
        Me.labCoachPlayoffs.Name = "labCoachPlayoffs"
        Me.labCoachPlayoffs.Size = New System.Drawing.Size(19, 14)
        Me.labCoachPlayoffs.TabIndex = 243
        Me.labCoachPlayoffs.Text = "25"
        '
        'labCoachRecord
        '
        Me.labCoachRecord.AutoSize = True
        Me.labCoachRecord.BackColor = System.Drawing.Color.Transparent
        Me.labCoachRecord.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachRecord.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachRecord.Location = New System.Drawing.Point(303, 247)
        Me.labCoachRecord.Name = "labCoachRecord"
        Me.labCoachRecord.Size = New System.Drawing.Size(47, 14)
        Me.labCoachRecord.TabIndex = 242
        Me.labCoachRecord.Text = "250-250"
        '
        'labCoachExp
        '
        Me.labCoachExp.AutoSize = True
        Me.labCoachExp.BackColor = System.Drawing.Color.Transparent
        Me.labCoachExp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachExp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachExp.Location = New System.Drawing.Point(303, 233)
        Me.labCoachExp.Name = "labCoachExp"
        Me.labCoachExp.Size = New System.Drawing.Size(19, 14)
        Me.labCoachExp.TabIndex = 241
        Me.labCoachExp.Text = "25"
        '
        'labAge1
        '
        Me.labAge1.AutoSize = True
        Me.labAge1.BackColor = System.Drawing.Color.Transparent
        Me.labAge1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAge1.Location = New System.Drawing.Point(284, 193)
        Me.labAge1.Name = "labAge1"
        Me.labAge1.Size = New System.Drawing.Size(19, 14)
        Me.labAge1.TabIndex = 240
        Me.labAge1.Text = "25"
        '
        'labName1
        '
        Me.labName1.AutoSize = True
        Me.labName1.BackColor = System.Drawing.Color.Transparent
        Me.labName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labName1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labName1.Location = New System.Drawing.Point(284, 170)
        Me.labName1.Name = "labName1"
        Me.labName1.Size = New System.Drawing.Size(75, 14)
        Me.labName1.TabIndex = 239
        Me.labName1.Text = "Player Name"
        '
        'imgStaff1
        '
        Me.imgStaff1.BackColor = System.Drawing.Color.Transparent
        Me.imgStaff1.Location = New System.Drawing.Point(228, 158)
        Me.imgStaff1.Name = "imgStaff1"
        Me.imgStaff1.Size = New System.Drawing.Size(50, 69)
        Me.imgStaff1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgStaff1.TabIndex = 238
        Me.imgStaff1.TabStop = False
        '
        'labContractYears1
        '
        Me.labContractYears1.AutoSize = True
        Me.labContractYears1.BackColor = System.Drawing.Color.Transparent
        Me.labContractYears1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContractYears1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContractYears1.Location = New System.Drawing.Point(352, 193)
        Me.labContractYears1.Name = "labContractYears1"
        Me.labContractYears1.Size = New System.Drawing.Size(34, 14)
        Me.labContractYears1.TabIndex = 244
        Me.labContractYears1.Text = "5 yrs"
        '
        'labContract1
        '
        Me.labContract1.AutoSize = True
        Me.labContract1.BackColor = System.Drawing.Color.Transparent
        Me.labContract1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContract1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContract1.Location = New System.Drawing.Point(288, 217)
        Me.labContract1.Name = "labContract1"
        Me.labContract1.Size = New System.Drawing.Size(34, 14)
        Me.labContract1.TabIndex = 245
        Me.labContract1.Text = "5 yrs"
        '
        'labCoachChampionships
        '
        Me.labCoachChampionships.AutoSize = True
        Me.labCoachChampionships.BackColor = System.Drawing.Color.Transparent
        Me.labCoachChampionships.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachChampionships.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachChampionships.Location = New System.Drawing.Point(303, 275)
        Me.labCoachChampionships.Name = "labCoachChampionships"
        Me.labCoachChampionships.Size = New System.Drawing.Size(19, 14)
        Me.labCoachChampionships.TabIndex = 246
        Me.labCoachChampionships.Text = "25"
        '
        'labContract2
        '
        Me.labContract2.AutoSize = True
        Me.labContract2.BackColor = System.Drawing.Color.Transparent
        Me.labContract2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContract2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContract2.Location = New System.Drawing.Point(482, 217)
        Me.labContract2.Name = "labContract2"
        Me.labContract2.Size = New System.Drawing.Size(34, 14)
        Me.labContract2.TabIndex = 254
        Me.labContract2.Text = "5 yrs"
        '
        'labContractYears2
        '
        Me.labContractYears2.AutoSize = True
        Me.labContractYears2.BackColor = System.Drawing.Color.Transparent
        Me.labContractYears2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContractYears2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContractYears2.Location = New System.Drawing.Point(546, 193)
        Me.labContractYears2.Name = "labContractYears2"
        Me.labContractYears2.Size = New System.Drawing.Size(34, 14)
        Me.labContractYears2.TabIndex = 253
        Me.labContractYears2.Text = "5 yrs"
        '
        'labAge2
        '
        Me.labAge2.AutoSize = True
        Me.labAge2.BackColor = System.Drawing.Color.Transparent
        Me.labAge2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAge2.Location = New System.Drawing.Point(478, 193)
        Me.labAge2.Name = "labAge2"
        Me.labAge2.Size = New System.Drawing.Size(19, 14)
        Me.labAge2.TabIndex = 249
        Me.labAge2.Text = "25"
        '
        'labName2
        '
        Me.labName2.AutoSize = True
        Me.labName2.BackColor = System.Drawing.Color.Transparent
        Me.labName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labName2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labName2.Location = New System.Drawing.Point(478, 170)
        Me.labName2.Name = "labName2"
        Me.labName2.Size = New System.Drawing.Size(75, 14)
        Me.labName2.TabIndex = 248
        Me.labName2.Text = "Player Name"
        '
        'imgStaff2
        '
        Me.imgStaff2.BackColor = System.Drawing.Color.Transparent
        Me.imgStaff2.Location = New System.Drawing.Point(422, 158)
        Me.imgStaff2.Name = "imgStaff2"
        Me.imgStaff2.Size = New System.Drawing.Size(50, 69)
        Me.imgStaff2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgStaff2.TabIndex = 247
        Me.imgStaff2.TabStop = False
        '
        'labContract3
        '
        Me.labContract3.AutoSize = True
        Me.labContract3.BackColor = System.Drawing.Color.Transparent
        Me.labContract3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContract3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContract3.Location = New System.Drawing.Point(671, 217)
        Me.labContract3.Name = "labContract3"
        Me.labContract3.Size = New System.Drawing.Size(34, 14)
        Me.labContract3.TabIndex = 263
        Me.labContract3.Text = "5 yrs"
        '
        'labContractYears3
        '
        Me.labContractYears3.AutoSize = True
        Me.labContractYears3.BackColor = System.Drawing.Color.Transparent
        Me.labContractYears3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContractYears3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContractYears3.Location = New System.Drawing.Point(735, 193)
        Me.labContractYears3.Name = "labContractYears3"
        Me.labContractYears3.Size = New System.Drawing.Size(34, 14)
        Me.labContractYears3.TabIndex = 262
        Me.labContractYears3.Text = "5 yrs"
        '
        'labAge3
        '
        Me.labAge3.AutoSize = True
        Me.labAge3.BackColor = System.Drawing.Color.Transparent
        Me.labAge3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAge3.Location = New System.Drawing.Point(667, 193)
        Me.labAge3.Name = "labAge3"
        Me.labAge3.Size = New System.Drawing.Size(19, 14)
        Me.labAge3.TabIndex = 258
        Me.labAge3.Text = "25"
        '
        'labName3
        '
        Me.labName3.AutoSize = True
        Me.labName3.BackColor = System.Drawing.Color.Transparent
        Me.labName3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labName3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labName3.Location = New System.Drawing.Point(667, 170)
        Me.labName3.Name = "labName3"
        Me.labName3.Size = New System.Drawing.Size(75, 14)
        Me.labName3.TabIndex = 257
        Me.labName3.Text = "Player Name"
        '
        'imgStaff3
        '
        Me.imgStaff3.BackColor = System.Drawing.Color.Transparent
        Me.imgStaff3.Location = New System.Drawing.Point(611, 158)
        Me.imgStaff3.Name = "imgStaff3"
        Me.imgStaff3.Size = New System.Drawing.Size(50, 69)
        Me.imgStaff3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgStaff3.TabIndex = 256
        Me.imgStaff3.TabStop = False
        '
        'labContract4
        '
        Me.labContract4.AutoSize = True
        Me.labContract4.BackColor = System.Drawing.Color.Transparent
        Me.labContract4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContract4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContract4.Location = New System.Drawing.Point(862, 217)
        Me.labContract4.Name = "labContract4"
        Me.labContract4.Size = New System.Drawing.Size(34, 14)
        Me.labContract4.TabIndex = 272
        Me.labContract4.Text = "5 yrs"
        '
        'labContractYears4
        '
        Me.labContractYears4.AutoSize = True
        Me.labContractYears4.BackColor = System.Drawing.Color.Transparent
        Me.labContractYears4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContractYears4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labContractYears4.Location = New System.Drawing.Point(926, 193)
        Me.labContractYears4.Name = "labContractYears4"
        Me.labContractYears4.Size = New System.Drawing.Size(34, 14)
        Me.labContractYears4.TabIndex = 271
        Me.labContractYears4.Text = "5 yrs"
        '
        'labAge4
        '
        Me.labAge4.AutoSize = True
        Me.labAge4.BackColor = System.Drawing.Color.Transparent
        Me.labAge4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAge4.Location = New System.Drawing.Point(858, 193)
        Me.labAge4.Name = "labAge4"
        Me.labAge4.Size = New System.Drawing.Size(19, 14)
        Me.labAge4.TabIndex = 267
        Me.labAge4.Text = "25"
        '
        'labName4
        '
        Me.labName4.AutoSize = True
        Me.labName4.BackColor = System.Drawing.Color.Transparent
        Me.labName4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labName4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labName4.Location = New System.Drawing.Point(858, 170)
        Me.labName4.Name = "labName4"
        Me.labName4.Size = New System.Drawing.Size(75, 14)
        Me.labName4.TabIndex = 266
        Me.labName4.Text = "Player Name"
        '
        'imgStaff4
        '
        Me.imgStaff4.BackColor = System.Drawing.Color.Transparent
        Me.imgStaff4.Location = New System.Drawing.Point(802, 158)
        Me.imgStaff4.Name = "imgStaff4"
        Me.imgStaff4.Size = New System.Drawing.Size(50, 69)
        Me.imgStaff4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgStaff4.TabIndex = 265
        Me.imgStaff4.TabStop = False
        '
        'imgRating0
        '
        Me.imgRating0.BackColor = System.Drawing.Color.Transparent
        Me.imgRating0.BackgroundImage = CType(resources.GetObject("imgRating0.BackgroundImage"), System.Drawing.Image)
        Me.imgRating0.Image = CType(resources.GetObject("imgRating0.Image"), System.Drawing.Image)
        Me.imgRating0.Location = New System.Drawing.Point(94, 291)
        Me.imgRating0.Name = "imgRating0"
        Me.imgRating0.Size = New System.Drawing.Size(73, 7)
        Me.imgRating0.TabIndex = 273
        Me.imgRating0.TabStop = False
        '
        'imgRating1
        '
        Me.imgRating1.BackColor = System.Drawing.Color.Transparent
        Me.imgRating1.BackgroundImage = CType(resources.GetObject("imgRating1.BackgroundImage"), System.Drawing.Image)
        Me.imgRating1.Image = CType(resources.GetObject("imgRating1.Image"), System.Drawing.Image)
        Me.imgRating1.Location = New System.Drawing.Point(94, 304)
        Me.imgRating1.Name = "imgRating1"
        Me.imgRating1.Size = New System.Drawing.Size(73, 7)
        Me.imgRating1.TabIndex = 274
        Me.imgRating1.TabStop = False
        '
        'imgRating2
        '
        Me.imgRating2.BackColor = System.Drawing.Color.Transparent
        Me.imgRating2.BackgroundImage = CType(resources.GetObject("imgRating2.BackgroundImage"), System.Drawing.Image)
        Me.imgRating2.Image = CType(resources.GetObject("imgRating2.Image"), System.Drawing.Image)
        Me.imgRating2.Location = New System.Drawing.Point(94, 317)
        Me.imgRating2.Name = "imgRating2"
        Me.imgRating2.Size = New System.Drawing.Size(73, 7)
        Me.imgRating2.TabIndex = 275
        Me.imgRating2.TabStop = False
        '
        'imgRating3
        '
        Me.imgRating3.BackColor = System.Drawing.Color.Transparent
        Me.imgRating3.BackgroundImage = CType(resources.GetObject("imgRating3.BackgroundImage"), System.Drawing.Image)
        Me.imgRating3.Image = CType(resources.GetObject("imgRating3.Image"), System.Drawing.Image)
        Me.imgRating3.Location = New System.Drawing.Point(94, 330)
        Me.imgRating3.Name = "imgRating3"
        Me.imgRating3.Size = New System.Drawing.Size(73, 7)
        Me.imgRating3.TabIndex = 276
        Me.imgRating3.TabStop = False
        '
        'imgRating4
        '
        Me.imgRating4.BackColor = System.Drawing.Color.Transparent
        Me.imgRating4.BackgroundImage = CType(resources.GetObject("imgRating4.BackgroundImage"), System.Drawing.Image)
        Me.imgRating4.Image = CType(resources.GetObject("imgRating4.Image"), System.Drawing.Image)
        Me.imgRating4.Location = New System.Drawing.Point(94, 343)
        Me.imgRating4.Name = "imgRating4"
        Me.imgRating4.Size = New System.Drawing.Size(73, 7)
        Me.imgRating4.TabIndex = 277
        Me.imgRating4.TabStop = False
        '
        'imgRating9
        '
        Me.imgRating9.BackColor = System.Drawing.Color.Transparent
        Me.imgRating9.BackgroundImage = CType(resources.GetObject("imgRating9.BackgroundImage"), System.Drawing.Image)
        Me.imgRating9.Image = CType(resources.GetObject("imgRating9.Image"), System.Drawing.Image)
        Me.imgRating9.Location = New System.Drawing.Point(94, 408)
        Me.imgRating9.Name = "imgRating9"
        Me.imgRating9.Size = New System.Drawing.Size(73, 7)
        Me.imgRating9.TabIndex = 282
        Me.imgRating9.TabStop = False
        '
        'imgRating8
        '
        Me.imgRating8.BackColor = System.Drawing.Color.Transparent
        Me.imgRating8.BackgroundImage = CType(resources.GetObject("imgRating8.BackgroundImage"), System.Drawing.Image)
        Me.imgRating8.Image = CType(resources.GetObject("imgRating8.Image"), System.Drawing.Image)
        Me.imgRating8.Location = New System.Drawing.Point(94, 395)
        Me.imgRating8.Name = "imgRating8"
        Me.imgRating8.Size = New System.Drawing.Size(73, 7)
        Me.imgRating8.TabIndex = 281
        Me.imgRating8.TabStop = False
        '
        'imgRating7
        '
        Me.imgRating7.BackColor = System.Drawing.Color.Transparent
        Me.imgRating7.BackgroundImage = CType(resources.GetObject("imgRating7.BackgroundImage"), System.Drawing.Image)
        Me.imgRating7.Image = CType(resources.GetObject("imgRating7.Image"), System.Drawing.Image)
        Me.imgRating7.Location = New System.Drawing.Point(94, 382)
        Me.imgRating7.Name = "imgRating7"
        Me.imgRating7.Size = New System.Drawing.Size(73, 7)
        Me.imgRating7.TabIndex = 280
        Me.imgRating7.TabStop = False
        '
        'imgRating6
        '
        Me.imgRating6.BackColor = System.Drawing.Color.Transparent
        Me.imgRating6.BackgroundImage = CType(resources.GetObject("imgRating6.BackgroundImage"), System.Drawing.Image)
        Me.imgRating6.Image = CType(resources.GetObject("imgRating6.Image"), System.Drawing.Image)
        Me.imgRating6.Location = New System.Drawing.Point(94, 369)
        Me.imgRating6.Name = "imgRating6"
        Me.imgRating6.Size = New System.Drawing.Size(73, 7)
        Me.imgRating6.TabIndex = 279
        Me.imgRating6.TabStop = False
        '
        'imgRating5
        '
        Me.imgRating5.BackColor = System.Drawing.Color.Transparent
        Me.imgRating5.BackgroundImage = CType(resources.GetObject("imgRating5.BackgroundImage"), System.Drawing.Image)
        Me.imgRating5.Image = CType(resources.GetObject("imgRating5.Image"), System.Drawing.Image)
        Me.imgRating5.Location = New System.Drawing.Point(94, 356)
        Me.imgRating5.Name = "imgRating5"
        Me.imgRating5.Size = New System.Drawing.Size(73, 7)
        Me.imgRating5.TabIndex = 278
        Me.imgRating5.TabStop = False
        '
        'imgRating14
        '
        Me.imgRating14.BackColor = System.Drawing.Color.Transparent
        Me.imgRating14.BackgroundImage = CType(resources.GetObject("imgRating14.BackgroundImage"), System.Drawing.Image)
        Me.imgRating14.Image = CType(resources.GetObject("imgRating14.Image"), System.Drawing.Image)
        Me.imgRating14.Location = New System.Drawing.Point(94, 473)
        Me.imgRating14.Name = "imgRating14"
        Me.imgRating14.Size = New System.Drawing.Size(73, 7)
        Me.imgRating14.TabIndex = 287
        Me.imgRating14.TabStop = False
        '
        'imgRating13
        '
        Me.imgRating13.BackColor = System.Drawing.Color.Transparent
        Me.imgRating13.BackgroundImage = CType(resources.GetObject("imgRating13.BackgroundImage"), System.Drawing.Image)
        Me.imgRating13.Image = CType(resources.GetObject("imgRating13.Image"), System.Drawing.Image)
        Me.imgRating13.Location = New System.Drawing.Point(94, 460)
        Me.imgRating13.Name = "imgRating13"
        Me.imgRating13.Size = New System.Drawing.Size(73, 7)
        Me.imgRating13.TabIndex = 286
        Me.imgRating13.TabStop = False
        '
        'imgRating12
        '
        Me.imgRating12.BackColor = System.Drawing.Color.Transparent
        Me.imgRating12.BackgroundImage = CType(resources.GetObject("imgRating12.BackgroundImage"), System.Drawing.Image)
        Me.imgRating12.Image = CType(resources.GetObject("imgRating12.Image"), System.Drawing.Image)
        Me.imgRating12.Location = New System.Drawing.Point(94, 447)
        Me.imgRating12.Name = "imgRating12"
        Me.imgRating12.Size = New System.Drawing.Size(73, 7)
        Me.imgRating12.TabIndex = 285
        Me.imgRating12.TabStop = False
        '
        'imgRating11
        '
        Me.imgRating11.BackColor = System.Drawing.Color.Transparent
        Me.imgRating11.BackgroundImage = CType(resources.GetObject("imgRating11.BackgroundImage"), System.Drawing.Image)
        Me.imgRating11.Image = CType(resources.GetObject("imgRating11.Image"), System.Drawing.Image)
        Me.imgRating11.Location = New System.Drawing.Point(94, 434)
        Me.imgRating11.Name = "imgRating11"
        Me.imgRating11.Size = New System.Drawing.Size(73, 7)
        Me.imgRating11.TabIndex = 284
        Me.imgRating11.TabStop = False
        '
        'imgRating10
        '
        Me.imgRating10.BackColor = System.Drawing.Color.Transparent
        Me.imgRating10.BackgroundImage = CType(resources.GetObject("imgRating10.BackgroundImage"), System.Drawing.Image)
        Me.imgRating10.Image = CType(resources.GetObject("imgRating10.Image"), System.Drawing.Image)
        Me.imgRating10.Location = New System.Drawing.Point(94, 421)
        Me.imgRating10.Name = "imgRating10"
        Me.imgRating10.Size = New System.Drawing.Size(73, 7)
        Me.imgRating10.TabIndex = 283
        Me.imgRating10.TabStop = False
        '
        'imgRating29
        '
        Me.imgRating29.BackColor = System.Drawing.Color.Transparent
        Me.imgRating29.BackgroundImage = CType(resources.GetObject("imgRating29.BackgroundImage"), System.Drawing.Image)
        Me.imgRating29.Image = CType(resources.GetObject("imgRating29.Image"), System.Drawing.Image)
        Me.imgRating29.Location = New System.Drawing.Point(285, 473)
        Me.imgRating29.Name = "imgRating29"
        Me.imgRating29.Size = New System.Drawing.Size(73, 7)
        Me.imgRating29.TabIndex = 302
        Me.imgRating29.TabStop = False
        '
        'imgRating28
        '
        Me.imgRating28.BackColor = System.Drawing.Color.Transparent
        Me.imgRating28.BackgroundImage = CType(resources.GetObject("imgRating28.BackgroundImage"), System.Drawing.Image)
        Me.imgRating28.Image = CType(resources.GetObject("imgRating28.Image"), System.Drawing.Image)
        Me.imgRating28.Location = New System.Drawing.Point(285, 460)
        Me.imgRating28.Name = "imgRating28"
        Me.imgRating28.Size = New System.Drawing.Size(73, 7)
        Me.imgRating28.TabIndex = 301
        Me.imgRating28.TabStop = False
        '
        'imgRating27
        '
        Me.imgRating27.BackColor = System.Drawing.Color.Transparent
        Me.imgRating27.BackgroundImage = CType(resources.GetObject("imgRating27.BackgroundImage"), System.Drawing.Image)
        Me.imgRating27.Image = CType(resources.GetObject("imgRating27.Image"), System.Drawing.Image)
        Me.imgRating27.Location = New System.Drawing.Point(285, 447)
        Me.imgRating27.Name = "imgRating27"
        Me.imgRating27.Size = New System.Drawing.Size(73, 7)
        Me.imgRating27.TabIndex = 300
        Me.imgRating27.TabStop = False
        '
        'imgRating26
        '
        Me.imgRating26.BackColor = System.Drawing.Color.Transparent
        Me.imgRating26.BackgroundImage = CType(resources.GetObject("imgRating26.BackgroundImage"), System.Drawing.Image)
        Me.imgRating26.Image = CType(resources.GetObject("imgRating26.Image"), System.Drawing.Image)
        Me.imgRating26.Location = New System.Drawing.Point(285, 434)
        Me.imgRating26.Name = "imgRating26"
        Me.imgRating26.Size = New System.Drawing.Size(73, 7)
        Me.imgRating26.TabIndex = 299
        Me.imgRating26.TabStop = False
        '
        'imgRating25
        '
        Me.imgRating25.BackColor = System.Drawing.Color.Transparent
        Me.imgRating25.BackgroundImage = CType(resources.GetObject("imgRating25.BackgroundImage"), System.Drawing.Image)
        Me.imgRating25.Image = CType(resources.GetObject("imgRating25.Image"), System.Drawing.Image)
        Me.imgRating25.Location = New System.Drawing.Point(285, 421)
        Me.imgRating25.Name = "imgRating25"
        Me.imgRating25.Size = New System.Drawing.Size(73, 7)
        Me.imgRating25.TabIndex = 298
        Me.imgRating25.TabStop = False
        '
        'imgRating24
        '
        Me.imgRating24.BackColor = System.Drawing.Color.Transparent
        Me.imgRating24.BackgroundImage = CType(resources.GetObject("imgRating24.BackgroundImage"), System.Drawing.Image)
        Me.imgRating24.Image = CType(resources.GetObject("imgRating24.Image"), System.Drawing.Image)
        Me.imgRating24.Location = New System.Drawing.Point(285, 408)
        Me.imgRating24.Name = "imgRating24"
        Me.imgRating24.Size = New System.Drawing.Size(73, 7)
        Me.imgRating24.TabIndex = 297
        Me.imgRating24.TabStop = False
        '
        'imgRating23
        '
        Me.imgRating23.BackColor = System.Drawing.Color.Transparent
        Me.imgRating23.BackgroundImage = CType(resources.GetObject("imgRating23.BackgroundImage"), System.Drawing.Image)
        Me.imgRating23.Image = CType(resources.GetObject("imgRating23.Image"), System.Drawing.Image)
        Me.imgRating23.Location = New System.Drawing.Point(285, 395)
        Me.imgRating23.Name = "imgRating23"
        Me.imgRating23.Size = New System.Drawing.Size(73, 7)
        Me.imgRating23.TabIndex = 296
        Me.imgRating23.TabStop = False
        '
        'imgRating22
        '
        Me.imgRating22.BackColor = System.Drawing.Color.Transparent
        Me.imgRating22.BackgroundImage = CType(resources.GetObject("imgRating22.BackgroundImage"), System.Drawing.Image)
        Me.imgRating22.Image = CType(resources.GetObject("imgRating22.Image"), System.Drawing.Image)
        Me.imgRating22.Location = New System.Drawing.Point(285, 382)
        Me.imgRating22.Name = "imgRating22"
        Me.imgRating22.Size = New System.Drawing.Size(73, 7)
        Me.imgRating22.TabIndex = 295
        Me.imgRating22.TabStop = False
        '
        'imgRating21
        '
        Me.imgRating21.BackColor = System.Drawing.Color.Transparent
        Me.imgRating21.BackgroundImage = CType(resources.GetObject("imgRating21.BackgroundImage"), System.Drawing.Image)
        Me.imgRating21.Image = CType(resources.GetObject("imgRating21.Image"), System.Drawing.Image)
        Me.imgRating21.Location = New System.Drawing.Point(285, 369)
        Me.imgRating21.Name = "imgRating21"
        Me.imgRating21.Size = New System.Drawing.Size(73, 7)
        Me.imgRating21.TabIndex = 294
        Me.imgRating21.TabStop = False
        '
        'imgRating20
        '
        Me.imgRating20.BackColor = System.Drawing.Color.Transparent
        Me.imgRating20.BackgroundImage = CType(resources.GetObject("imgRating20.BackgroundImage"), System.Drawing.Image)
        Me.imgRating20.Image = CType(resources.GetObject("imgRating20.Image"), System.Drawing.Image)
        Me.imgRating20.Location = New System.Drawing.Point(285, 356)
        Me.imgRating20.Name = "imgRating20"
        Me.imgRating20.Size = New System.Drawing.Size(73, 7)
        Me.imgRating20.TabIndex = 293
        Me.imgRating20.TabStop = False
        '
        'imgRating19
        '
        Me.imgRating19.BackColor = System.Drawing.Color.Transparent
        Me.imgRating19.BackgroundImage = CType(resources.GetObject("imgRating19.BackgroundImage"), System.Drawing.Image)
        Me.imgRating19.Image = CType(resources.GetObject("imgRating19.Image"), System.Drawing.Image)
        Me.imgRating19.Location = New System.Drawing.Point(285, 343)
        Me.imgRating19.Name = "imgRating19"
        Me.imgRating19.Size = New System.Drawing.Size(73, 7)
        Me.imgRating19.TabIndex = 292
        Me.imgRating19.TabStop = False
        '
        'imgRating18
        '
        Me.imgRating18.BackColor = System.Drawing.Color.Transparent
        Me.imgRating18.BackgroundImage = CType(resources.GetObject("imgRating18.BackgroundImage"), System.Drawing.Image)
        Me.imgRating18.Image = CType(resources.GetObject("imgRating18.Image"), System.Drawing.Image)
        Me.imgRating18.Location = New System.Drawing.Point(285, 330)
        Me.imgRating18.Name = "imgRating18"
        Me.imgRating18.Size = New System.Drawing.Size(73, 7)
        Me.imgRating18.TabIndex = 291
        Me.imgRating18.TabStop = False
        '
        'imgRating17
        '
        Me.imgRating17.BackColor = System.Drawing.Color.Transparent
        Me.imgRating17.BackgroundImage = CType(resources.GetObject("imgRating17.BackgroundImage"), System.Drawing.Image)
        Me.imgRating17.Image = CType(resources.GetObject("imgRating17.Image"), System.Drawing.Image)
        Me.imgRating17.Location = New System.Drawing.Point(285, 317)
        Me.imgRating17.Name = "imgRating17"
        Me.imgRating17.Size = New System.Drawing.Size(73, 7)
        Me.imgRating17.TabIndex = 290
        Me.imgRating17.TabStop = False
        '
        'imgRating16
        '
        Me.imgRating16.BackColor = System.Drawing.Color.Transparent
        Me.imgRating16.BackgroundImage = CType(resources.GetObject("imgRating16.BackgroundImage"), System.Drawing.Image)
        Me.imgRating16.Image = CType(resources.GetObject("imgRating16.Image"), System.Drawing.Image)
        Me.imgRating16.Location = New System.Drawing.Point(285, 304)
        Me.imgRating16.Name = "imgRating16"
        Me.imgRating16.Size = New System.Drawing.Size(73, 7)
        Me.imgRating16.TabIndex = 289
        Me.imgRating16.TabStop = False
        '
        'imgRating15
        '
        Me.imgRating15.BackColor = System.Drawing.Color.Transparent
        Me.imgRating15.BackgroundImage = CType(resources.GetObject("imgRating15.BackgroundImage"), System.Drawing.Image)
        Me.imgRating15.Image = CType(resources.GetObject("imgRating15.Image"), System.Drawing.Image)
        Me.imgRating15.Location = New System.Drawing.Point(285, 291)
        Me.imgRating15.Name = "imgRating15"
        Me.imgRating15.Size = New System.Drawing.Size(73, 7)
        Me.imgRating15.TabIndex = 288
        Me.imgRating15.TabStop = False
        '
        'imgRating44
        '
        Me.imgRating44.BackColor = System.Drawing.Color.Transparent
        Me.imgRating44.BackgroundImage = CType(resources.GetObject("imgRating44.BackgroundImage"), System.Drawing.Image)
        Me.imgRating44.Image = CType(resources.GetObject("imgRating44.Image"), System.Drawing.Image)
        Me.imgRating44.Location = New System.Drawing.Point(477, 473)
        Me.imgRating44.Name = "imgRating44"
        Me.imgRating44.Size = New System.Drawing.Size(73, 7)
        Me.imgRating44.TabIndex = 317
        Me.imgRating44.TabStop = False
        '
        'imgRating43
        '
        Me.imgRating43.BackColor = System.Drawing.Color.Transparent
        Me.imgRating43.BackgroundImage = CType(resources.GetObject("imgRating43.BackgroundImage"), System.Drawing.Image)
        Me.imgRating43.Image = CType(resources.GetObject("imgRating43.Image"), System.Drawing.Image)
        Me.imgRating43.Location = New System.Drawing.Point(477, 460)
        Me.imgRating43.Name = "imgRating43"
        Me.imgRating43.Size = New System.Drawing.Size(73, 7)
        Me.imgRating43.TabIndex = 316
        Me.imgRating43.TabStop = False
        '
        'imgRating42
        '
        Me.imgRating42.BackColor = System.Drawing.Color.Transparent
        Me.imgRating42.BackgroundImage = CType(resources.GetObject("imgRating42.BackgroundImage"), System.Drawing.Image)
        Me.imgRating42.Image = CType(resources.GetObject("imgRating42.Image"), System.Drawing.Image)
        Me.imgRating42.Location = New System.Drawing.Point(477, 447)
        Me.imgRating42.Name = "imgRating42"
        Me.imgRating42.Size = New System.Drawing.Size(73, 7)
        Me.imgRating42.TabIndex = 315
        Me.imgRating42.TabStop = False
        '
        'imgRating41
        '
        Me.imgRating41.BackColor = System.Drawing.Color.Transparent
        Me.imgRating41.BackgroundImage = CType(resources.GetObject("imgRating41.BackgroundImage"), System.Drawing.Image)
        Me.imgRating41.Image = CType(resources.GetObject("imgRating41.Image"), System.Drawing.Image)
        Me.imgRating41.Location = New System.Drawing.Point(477, 434)
        Me.imgRating41.Name = "imgRating41"
        Me.imgRating41.Size = New System.Drawing.Size(73, 7)
        Me.imgRating41.TabIndex = 314
        Me.imgRating41.TabStop = False
        '
        'imgRating40
        '
        Me.imgRating40.BackColor = System.Drawing.Color.Transparent
        Me.imgRating40.BackgroundImage = CType(resources.GetObject("imgRating40.BackgroundImage"), System.Drawing.Image)
        Me.imgRating40.Image = CType(resources.GetObject("imgRating40.Image"), System.Drawing.Image)
        Me.imgRating40.Location = New System.Drawing.Point(477, 421)
        Me.imgRating40.Name = "imgRating40"
        Me.imgRating40.Size = New System.Drawing.Size(73, 7)
        Me.imgRating40.TabIndex = 313
        Me.imgRating40.TabStop = False
        '
        'imgRating39
        '
        Me.imgRating39.BackColor = System.Drawing.Color.Transparent
        Me.imgRating39.BackgroundImage = CType(resources.GetObject("imgRating39.BackgroundImage"), System.Drawing.Image)
        Me.imgRating39.Image = CType(resources.GetObject("imgRating39.Image"), System.Drawing.Image)
        Me.imgRating39.Location = New System.Drawing.Point(477, 408)
        Me.imgRating39.Name = "imgRating39"
        Me.imgRating39.Size = New System.Drawing.Size(73, 7)
        Me.imgRating39.TabIndex = 312
        Me.imgRating39.TabStop = False
        '
        'imgRating38
        '
        Me.imgRating38.BackColor = System.Drawing.Color.Transparent
        Me.imgRating38.BackgroundImage = CType(resources.GetObject("imgRating38.BackgroundImage"), System.Drawing.Image)
        Me.imgRating38.Image = CType(resources.GetObject("imgRating38.Image"), System.Drawing.Image)
        Me.imgRating38.Location = New System.Drawing.Point(477, 395)
        Me.imgRating38.Name = "imgRating38"
        Me.imgRating38.Size = New System.Drawing.Size(73, 7)
        Me.imgRating38.TabIndex = 311
        Me.imgRating38.TabStop = False
        '
        'imgRating37
        '
        Me.imgRating37.BackColor = System.Drawing.Color.Transparent
        Me.imgRating37.BackgroundImage = CType(resources.GetObject("imgRating37.BackgroundImage"), System.Drawing.Image)
        Me.imgRating37.Image = CType(resources.GetObject("imgRating37.Image"), System.Drawing.Image)
        Me.imgRating37.Location = New System.Drawing.Point(477, 382)
        Me.imgRating37.Name = "imgRating37"
        Me.imgRating37.Size = New System.Drawing.Size(73, 7)
        Me.imgRating37.TabIndex = 310
        Me.imgRating37.TabStop = False
        '
        'imgRating36
        '
        Me.imgRating36.BackColor = System.Drawing.Color.Transparent
        Me.imgRating36.BackgroundImage = CType(resources.GetObject("imgRating36.BackgroundImage"), System.Drawing.Image)
        Me.imgRating36.Image = CType(resources.GetObject("imgRating36.Image"), System.Drawing.Image)
        Me.imgRating36.Location = New System.Drawing.Point(477, 369)
        Me.imgRating36.Name = "imgRating36"
        Me.imgRating36.Size = New System.Drawing.Size(73, 7)
        Me.imgRating36.TabIndex = 309
        Me.imgRating36.TabStop = False
        '
        'imgRating35
        '
        Me.imgRating35.BackColor = System.Drawing.Color.Transparent
        Me.imgRating35.BackgroundImage = CType(resources.GetObject("imgRating35.BackgroundImage"), System.Drawing.Image)
        Me.imgRating35.Image = CType(resources.GetObject("imgRating35.Image"), System.Drawing.Image)
        Me.imgRating35.Location = New System.Drawing.Point(477, 356)
        Me.imgRating35.Name = "imgRating35"
        Me.imgRating35.Size = New System.Drawing.Size(73, 7)
        Me.imgRating35.TabIndex = 308
        Me.imgRating35.TabStop = False
        '
        'imgRating34
        '
        Me.imgRating34.BackColor = System.Drawing.Color.Transparent
        Me.imgRating34.BackgroundImage = CType(resources.GetObject("imgRating34.BackgroundImage"), System.Drawing.Image)
        Me.imgRating34.Image = CType(resources.GetObject("imgRating34.Image"), System.Drawing.Image)
        Me.imgRating34.Location = New System.Drawing.Point(477, 343)
        Me.imgRating34.Name = "imgRating34"
        Me.imgRating34.Size = New System.Drawing.Size(73, 7)
        Me.imgRating34.TabIndex = 307
        Me.imgRating34.TabStop = False
        '
        'imgRating33
        '
        Me.imgRating33.BackColor = System.Drawing.Color.Transparent
        Me.imgRating33.BackgroundImage = CType(resources.GetObject("imgRating33.BackgroundImage"), System.Drawing.Image)
        Me.imgRating33.Image = CType(resources.GetObject("imgRating33.Image"), System.Drawing.Image)
        Me.imgRating33.Location = New System.Drawing.Point(477, 330)
        Me.imgRating33.Name = "imgRating33"
        Me.imgRating33.Size = New System.Drawing.Size(73, 7)
        Me.imgRating33.TabIndex = 306
        Me.imgRating33.TabStop = False
        '
        'imgRating32
        '
        Me.imgRating32.BackColor = System.Drawing.Color.Transparent
        Me.imgRating32.BackgroundImage = CType(resources.GetObject("imgRating32.BackgroundImage"), System.Drawing.Image)
        Me.imgRating32.Image = CType(resources.GetObject("imgRating32.Image"), System.Drawing.Image)
        Me.imgRating32.Location = New System.Drawing.Point(477, 317)
        Me.imgRating32.Name = "imgRating32"
        Me.imgRating32.Size = New System.Drawing.Size(73, 7)
        Me.imgRating32.TabIndex = 305
        Me.imgRating32.TabStop = False
        '
        'imgRating31
        '
        Me.imgRating31.BackColor = System.Drawing.Color.Transparent
        Me.imgRating31.BackgroundImage = CType(resources.GetObject("imgRating31.BackgroundImage"), System.Drawing.Image)
        Me.imgRating31.Image = CType(resources.GetObject("imgRating31.Image"), System.Drawing.Image)
        Me.imgRating31.Location = New System.Drawing.Point(477, 304)
        Me.imgRating31.Name = "imgRating31"
        Me.imgRating31.Size = New System.Drawing.Size(73, 7)
        Me.imgRating31.TabIndex = 304
        Me.imgRating31.TabStop = False
        '
        'imgRating30
        '
        Me.imgRating30.BackColor = System.Drawing.Color.Transparent
        Me.imgRating30.BackgroundImage = CType(resources.GetObject("imgRating30.BackgroundImage"), System.Drawing.Image)
        Me.imgRating30.Image = CType(resources.GetObject("imgRating30.Image"), System.Drawing.Image)
        Me.imgRating30.Location = New System.Drawing.Point(477, 291)
        Me.imgRating30.Name = "imgRating30"
        Me.imgRating30.Size = New System.Drawing.Size(73, 7)
        Me.imgRating30.TabIndex = 303
        Me.imgRating30.TabStop = False
        '
        'imgRating59
        '
        Me.imgRating59.BackColor = System.Drawing.Color.Transparent
        Me.imgRating59.BackgroundImage = CType(resources.GetObject("imgRating59.BackgroundImage"), System.Drawing.Image)
        Me.imgRating59.Image = CType(resources.GetObject("imgRating59.Image"), System.Drawing.Image)
        Me.imgRating59.Location = New System.Drawing.Point(667, 473)
        Me.imgRating59.Name = "imgRating59"
        Me.imgRating59.Size = New System.Drawing.Size(73, 7)
        Me.imgRating59.TabIndex = 332
        Me.imgRating59.TabStop = False
        '
        'imgRating58
        '
        Me.imgRating58.BackColor = System.Drawing.Color.Transparent
        Me.imgRating58.BackgroundImage = CType(resources.GetObject("imgRating58.BackgroundImage"), System.Drawing.Image)
        Me.imgRating58.Image = CType(resources.GetObject("imgRating58.Image"), System.Drawing.Image)
        Me.imgRating58.Location = New System.Drawing.Point(667, 460)
        Me.imgRating58.Name = "imgRating58"
        Me.imgRating58.Size = New System.Drawing.Size(73, 7)
        Me.imgRating58.TabIndex = 331
        Me.imgRating58.TabStop = False
        '
        'imgRating57
        '
        Me.imgRating57.BackColor = System.Drawing.Color.Transparent
        Me.imgRating57.BackgroundImage = CType(resources.GetObject("imgRating57.BackgroundImage"), System.Drawing.Image)
        Me.imgRating57.Image = CType(resources.GetObject("imgRating57.Image"), System.Drawing.Image)
        Me.imgRating57.Location = New System.Drawing.Point(667, 447)
        Me.imgRating57.Name = "imgRating57"
        Me.imgRating57.Size = New System.Drawing.Size(73, 7)
        Me.imgRating57.TabIndex = 330
        Me.imgRating57.TabStop = False
        '
        'imgRating56
        '
        Me.imgRating56.BackColor = System.Drawing.Color.Transparent
        Me.imgRating56.BackgroundImage = CType(resources.GetObject("imgRating56.BackgroundImage"), System.Drawing.Image)
        Me.imgRating56.Image = CType(resources.GetObject("imgRating56.Image"), System.Drawing.Image)
        Me.imgRating56.Location = New System.Drawing.Point(667, 434)
        Me.imgRating56.Name = "imgRating56"
        Me.imgRating56.Size = New System.Drawing.Size(73, 7)
        Me.imgRating56.TabIndex = 329
        Me.imgRating56.TabStop = False
        '
        'imgRating55
        '
        Me.imgRating55.BackColor = System.Drawing.Color.Transparent
        Me.imgRating55.BackgroundImage = CType(resources.GetObject("imgRating55.BackgroundImage"), System.Drawing.Image)
        Me.imgRating55.Image = CType(resources.GetObject("imgRating55.Image"), System.Drawing.Image)
        Me.imgRating55.Location = New System.Drawing.Point(667, 421)
        Me.imgRating55.Name = "imgRating55"
        Me.imgRating55.Size = New System.Drawing.Size(73, 7)
        Me.imgRating55.TabIndex = 328
        Me.imgRating55.TabStop = False
        '
        'imgRating54
        '
        Me.imgRating54.BackColor = System.Drawing.Color.Transparent
        Me.imgRating54.BackgroundImage = CType(resources.GetObject("imgRating54.BackgroundImage"), System.Drawing.Image)
        Me.imgRating54.Image = CType(resources.GetObject("imgRating54.Image"), System.Drawing.Image)
        Me.imgRating54.Location = New System.Drawing.Point(667, 408)
        Me.imgRating54.Name = "imgRating54"
        Me.imgRating54.Size = New System.Drawing.Size(73, 7)
        Me.imgRating54.TabIndex = 327
        Me.imgRating54.TabStop = False
        '
        'imgRating53
        '
        Me.imgRating53.BackColor = System.Drawing.Color.Transparent
        Me.imgRating53.BackgroundImage = CType(resources.GetObject("imgRating53.BackgroundImage"), System.Drawing.Image)
        Me.imgRating53.Image = CType(resources.GetObject("imgRating53.Image"), System.Drawing.Image)
        Me.imgRating53.Location = New System.Drawing.Point(667, 395)
        Me.imgRating53.Name = "imgRating53"
        Me.imgRating53.Size = New System.Drawing.Size(73, 7)
        Me.imgRating53.TabIndex = 326
        Me.imgRating53.TabStop = False
        '
        'imgRating52
        '
        Me.imgRating52.BackColor = System.Drawing.Color.Transparent
        Me.imgRating52.BackgroundImage = CType(resources.GetObject("imgRating52.BackgroundImage"), System.Drawing.Image)
        Me.imgRating52.Image = CType(resources.GetObject("imgRating52.Image"), System.Drawing.Image)
        Me.imgRating52.Location = New System.Drawing.Point(667, 382)
        Me.imgRating52.Name = "imgRating52"
        Me.imgRating52.Size = New System.Drawing.Size(73, 7)
        Me.imgRating52.TabIndex = 325
        Me.imgRating52.TabStop = False
        '
        'imgRating51
        '
        Me.imgRating51.BackColor = System.Drawing.Color.Transparent
        Me.imgRating51.BackgroundImage = CType(resources.GetObject("imgRating51.BackgroundImage"), System.Drawing.Image)
        Me.imgRating51.Image = CType(resources.GetObject("imgRating51.Image"), System.Drawing.Image)
        Me.imgRating51.Location = New System.Drawing.Point(667, 369)
        Me.imgRating51.Name = "imgRating51"
        Me.imgRating51.Size = New System.Drawing.Size(73, 7)
        Me.imgRating51.TabIndex = 324
        Me.imgRating51.TabStop = False
        '
        'imgRating50
        '
        Me.imgRating50.BackColor = System.Drawing.Color.Transparent
        Me.imgRating50.BackgroundImage = CType(resources.GetObject("imgRating50.BackgroundImage"), System.Drawing.Image)
        Me.imgRating50.Image = CType(resources.GetObject("imgRating50.Image"), System.Drawing.Image)
        Me.imgRating50.Location = New System.Drawing.Point(667, 356)
        Me.imgRating50.Name = "imgRating50"
        Me.imgRating50.Size = New System.Drawing.Size(73, 7)
        Me.imgRating50.TabIndex = 323
        Me.imgRating50.TabStop = False
        '
        'imgRating49
        '
        Me.imgRating49.BackColor = System.Drawing.Color.Transparent
        Me.imgRating49.BackgroundImage = CType(resources.GetObject("imgRating49.BackgroundImage"), System.Drawing.Image)
        Me.imgRating49.Image = CType(resources.GetObject("imgRating49.Image"), System.Drawing.Image)
        Me.imgRating49.Location = New System.Drawing.Point(667, 343)
        Me.imgRating49.Name = "imgRating49"
        Me.imgRating49.Size = New System.Drawing.Size(73, 7)
        Me.imgRating49.TabIndex = 322
        Me.imgRating49.TabStop = False
        '
        'imgRating48
        '
        Me.imgRating48.BackColor = System.Drawing.Color.Transparent
        Me.imgRating48.BackgroundImage = CType(resources.GetObject("imgRating48.BackgroundImage"), System.Drawing.Image)
        Me.imgRating48.Image = CType(resources.GetObject("imgRating48.Image"), System.Drawing.Image)
        Me.imgRating48.Location = New System.Drawing.Point(667, 330)
        Me.imgRating48.Name = "imgRating48"
        Me.imgRating48.Size = New System.Drawing.Size(73, 7)
        Me.imgRating48.TabIndex = 321
        Me.imgRating48.TabStop = False
        '
        'imgRating47
        '
        Me.imgRating47.BackColor = System.Drawing.Color.Transparent
        Me.imgRating47.BackgroundImage = CType(resources.GetObject("imgRating47.BackgroundImage"), System.Drawing.Image)
        Me.imgRating47.Image = CType(resources.GetObject("imgRating47.Image"), System.Drawing.Image)
        Me.imgRating47.Location = New System.Drawing.Point(667, 317)
        Me.imgRating47.Name = "imgRating47"
        Me.imgRating47.Size = New System.Drawing.Size(73, 7)
        Me.imgRating47.TabIndex = 320
        Me.imgRating47.TabStop = False
        '
        'imgRating46
        '
        Me.imgRating46.BackColor = System.Drawing.Color.Transparent
        Me.imgRating46.BackgroundImage = CType(resources.GetObject("imgRating46.BackgroundImage"), System.Drawing.Image)
        Me.imgRating46.Image = CType(resources.GetObject("imgRating46.Image"), System.Drawing.Image)
        Me.imgRating46.Location = New System.Drawing.Point(667, 304)
        Me.imgRating46.Name = "imgRating46"
        Me.imgRating46.Size = New System.Drawing.Size(73, 7)
        Me.imgRating46.TabIndex = 319
        Me.imgRating46.TabStop = False
        '
        'imgRating45
        '
        Me.imgRating45.BackColor = System.Drawing.Color.Transparent
        Me.imgRating45.BackgroundImage = CType(resources.GetObject("imgRating45.BackgroundImage"), System.Drawing.Image)
        Me.imgRating45.Image = CType(resources.GetObject("imgRating45.Image"), System.Drawing.Image)
        Me.imgRating45.Location = New System.Drawing.Point(667, 291)
        Me.imgRating45.Name = "imgRating45"
        Me.imgRating45.Size = New System.Drawing.Size(73, 7)
        Me.imgRating45.TabIndex = 318
        Me.imgRating45.TabStop = False
        '
        'imgRating74
        '
        Me.imgRating74.BackColor = System.Drawing.Color.Transparent
        Me.imgRating74.BackgroundImage = CType(resources.GetObject("imgRating74.BackgroundImage"), System.Drawing.Image)
        Me.imgRating74.Image = CType(resources.GetObject("imgRating74.Image"), System.Drawing.Image)
        Me.imgRating74.Location = New System.Drawing.Point(858, 473)
        Me.imgRating74.Name = "imgRating74"
        Me.imgRating74.Size = New System.Drawing.Size(73, 7)
        Me.imgRating74.TabIndex = 347
        Me.imgRating74.TabStop = False
        '
        'imgRating73
        '
        Me.imgRating73.BackColor = System.Drawing.Color.Transparent
        Me.imgRating73.BackgroundImage = CType(resources.GetObject("imgRating73.BackgroundImage"), System.Drawing.Image)
        Me.imgRating73.Image = CType(resources.GetObject("imgRating73.Image"), System.Drawing.Image)
        Me.imgRating73.Location = New System.Drawing.Point(858, 460)
        Me.imgRating73.Name = "imgRating73"
        Me.imgRating73.Size = New System.Drawing.Size(73, 7)
        Me.imgRating73.TabIndex = 346
        Me.imgRating73.TabStop = False
        '
        'imgRating72
        '
        Me.imgRating72.BackColor = System.Drawing.Color.Transparent
        Me.imgRating72.BackgroundImage = CType(resources.GetObject("imgRating72.BackgroundImage"), System.Drawing.Image)
        Me.imgRating72.Image = CType(resources.GetObject("imgRating72.Image"), System.Drawing.Image)
        Me.imgRating72.Location = New System.Drawing.Point(858, 447)
        Me.imgRating72.Name = "imgRating72"
        Me.imgRating72.Size = New System.Drawing.Size(73, 7)
        Me.imgRating72.TabIndex = 345
        Me.imgRating72.TabStop = False
        '
        'imgRating71
        '
        Me.imgRating71.BackColor = System.Drawing.Color.Transparent
        Me.imgRating71.BackgroundImage = CType(resources.GetObject("imgRating71.BackgroundImage"), System.Drawing.Image)
        Me.imgRating71.Image = CType(resources.GetObject("imgRating71.Image"), System.Drawing.Image)
        Me.imgRating71.Location = New System.Drawing.Point(858, 434)
        Me.imgRating71.Name = "imgRating71"
        Me.imgRating71.Size = New System.Drawing.Size(73, 7)
        Me.imgRating71.TabIndex = 344
        Me.imgRating71.TabStop = False
        '
        'imgRating70
        '
        Me.imgRating70.BackColor = System.Drawing.Color.Transparent
        Me.imgRating70.BackgroundImage = CType(resources.GetObject("imgRating70.BackgroundImage"), System.Drawing.Image)
        Me.imgRating70.Image = CType(resources.GetObject("imgRating70.Image"), System.Drawing.Image)
        Me.imgRating70.Location = New System.Drawing.Point(858, 421)
        Me.imgRating70.Name = "imgRating70"
        Me.imgRating70.Size = New System.Drawing.Size(73, 7)
        Me.imgRating70.TabIndex = 343
        Me.imgRating70.TabStop = False
        '
        'imgRating69
        '
        Me.imgRating69.BackColor = System.Drawing.Color.Transparent
        Me.imgRating69.BackgroundImage = CType(resources.GetObject("imgRating69.BackgroundImage"), System.Drawing.Image)
        Me.imgRating69.Image = CType(resources.GetObject("imgRating69.Image"), System.Drawing.Image)
        Me.imgRating69.Location = New System.Drawing.Point(858, 408)
        Me.imgRating69.Name = "imgRating69"
        Me.imgRating69.Size = New System.Drawing.Size(73, 7)
        Me.imgRating69.TabIndex = 342
        Me.imgRating69.TabStop = False
        '
        'imgRating68
        '
        Me.imgRating68.BackColor = System.Drawing.Color.Transparent
        Me.imgRating68.BackgroundImage = CType(resources.GetObject("imgRating68.BackgroundImage"), System.Drawing.Image)
        Me.imgRating68.Image = CType(resources.GetObject("imgRating68.Image"), System.Drawing.Image)
        Me.imgRating68.Location = New System.Drawing.Point(858, 395)
        Me.imgRating68.Name = "imgRating68"
        Me.imgRating68.Size = New System.Drawing.Size(73, 7)
        Me.imgRating68.TabIndex = 341
        Me.imgRating68.TabStop = False
        '
        'imgRating67
        '
        Me.imgRating67.BackColor = System.Drawing.Color.Transparent
        Me.imgRating67.BackgroundImage = CType(resources.GetObject("imgRating67.BackgroundImage"), System.Drawing.Image)
        Me.imgRating67.Image = CType(resources.GetObject("imgRating67.Image"), System.Drawing.Image)
        Me.imgRating67.Location = New System.Drawing.Point(858, 382)
        Me.imgRating67.Name = "imgRating67"
        Me.imgRating67.Size = New System.Drawing.Size(73, 7)
        Me.imgRating67.TabIndex = 340
        Me.imgRating67.TabStop = False
        '
        'imgRating66
        '
        Me.imgRating66.BackColor = System.Drawing.Color.Transparent
        Me.imgRating66.BackgroundImage = CType(resources.GetObject("imgRating66.BackgroundImage"), System.Drawing.Image)
        Me.imgRating66.Image = CType(resources.GetObject("imgRating66.Image"), System.Drawing.Image)
        Me.imgRating66.Location = New System.Drawing.Point(858, 369)
        Me.imgRating66.Name = "imgRating66"
        Me.imgRating66.Size = New System.Drawing.Size(73, 7)
        Me.imgRating66.TabIndex = 339
        Me.imgRating66.TabStop = False
        '
        'imgRating65
        '
        Me.imgRating65.BackColor = System.Drawing.Color.Transparent
        Me.imgRating65.BackgroundImage = CType(resources.GetObject("imgRating65.BackgroundImage"), System.Drawing.Image)
        Me.imgRating65.Image = CType(resources.GetObject("imgRating65.Image"), System.Drawing.Image)
        Me.imgRating65.Location = New System.Drawing.Point(858, 356)
        Me.imgRating65.Name = "imgRating65"
        Me.imgRating65.Size = New System.Drawing.Size(73, 7)
        Me.imgRating65.TabIndex = 338
        Me.imgRating65.TabStop = False
        '
        'imgRating64
        '
        Me.imgRating64.BackColor = System.Drawing.Color.Transparent
        Me.imgRating64.BackgroundImage = CType(resources.GetObject("imgRating64.BackgroundImage"), System.Drawing.Image)
        Me.imgRating64.Image = CType(resources.GetObject("imgRating64.Image"), System.Drawing.Image)
        Me.imgRating64.Location = New System.Drawing.Point(858, 343)
        Me.imgRating64.Name = "imgRating64"
        Me.imgRating64.Size = New System.Drawing.Size(73, 7)
        Me.imgRating64.TabIndex = 337
        Me.imgRating64.TabStop = False
        '
        'imgRating63
        '
        Me.imgRating63.BackColor = System.Drawing.Color.Transparent
        Me.imgRating63.BackgroundImage = CType(resources.GetObject("imgRating63.BackgroundImage"), System.Drawing.Image)
        Me.imgRating63.Image = CType(resources.GetObject("imgRating63.Image"), System.Drawing.Image)
        Me.imgRating63.Location = New System.Drawing.Point(858, 330)
        Me.imgRating63.Name = "imgRating63"
        Me.imgRating63.Size = New System.Drawing.Size(73, 7)
        Me.imgRating63.TabIndex = 336
        Me.imgRating63.TabStop = False
        '
        'imgRating62
        '
        Me.imgRating62.BackColor = System.Drawing.Color.Transparent
        Me.imgRating62.BackgroundImage = CType(resources.GetObject("imgRating62.BackgroundImage"), System.Drawing.Image)
        Me.imgRating62.Image = CType(resources.GetObject("imgRating62.Image"), System.Drawing.Image)
        Me.imgRating62.Location = New System.Drawing.Point(858, 317)
        Me.imgRating62.Name = "imgRating62"
        Me.imgRating62.Size = New System.Drawing.Size(73, 7)
        Me.imgRating62.TabIndex = 335
        Me.imgRating62.TabStop = False
        '
        'imgRating61
        '
        Me.imgRating61.BackColor = System.Drawing.Color.Transparent
        Me.imgRating61.BackgroundImage = CType(resources.GetObject("imgRating61.BackgroundImage"), System.Drawing.Image)
        Me.imgRating61.Image = CType(resources.GetObject("imgRating61.Image"), System.Drawing.Image)
        Me.imgRating61.Location = New System.Drawing.Point(858, 304)
        Me.imgRating61.Name = "imgRating61"
        Me.imgRating61.Size = New System.Drawing.Size(73, 7)
        Me.imgRating61.TabIndex = 334
        Me.imgRating61.TabStop = False
        '
        'imgRating60
        '
        Me.imgRating60.BackColor = System.Drawing.Color.Transparent
        Me.imgRating60.BackgroundImage = CType(resources.GetObject("imgRating60.BackgroundImage"), System.Drawing.Image)
        Me.imgRating60.Image = CType(resources.GetObject("imgRating60.Image"), System.Drawing.Image)
        Me.imgRating60.Location = New System.Drawing.Point(858, 291)
        Me.imgRating60.Name = "imgRating60"
        Me.imgRating60.Size = New System.Drawing.Size(73, 7)
        Me.imgRating60.TabIndex = 333
        Me.imgRating60.TabStop = False
        '
        'butBecomeCoach
        '
        Me.butBecomeCoach.Enabled = False
        Me.butBecomeCoach.FlatAppearance.BorderSize = 0
        Me.butBecomeCoach.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butBecomeCoach.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBecomeCoach.Location = New System.Drawing.Point(65, 487)
        Me.butBecomeCoach.Name = "butBecomeCoach"
        Me.butBecomeCoach.Size = New System.Drawing.Size(124, 21)
        Me.butBecomeCoach.TabIndex = 348
        Me.butBecomeCoach.Text = "Become Coach"
        Me.butBecomeCoach.UseVisualStyleBackColor = True
        '
        'fraFire
        '
        Me.fraFire.BackColor = System.Drawing.Color.Gray
        Me.fraFire.BackgroundImage = CType(resources.GetObject("fraFire.BackgroundImage"), System.Drawing.Image)
        Me.fraFire.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraFire.Controls.Add(Me.butNoFire)
        Me.fraFire.Controls.Add(Me.butFireOK)
        Me.fraFire.Controls.Add(Me.labFire)
        Me.fraFire.Location = New System.Drawing.Point(120, 570)
        Me.fraFire.Name = "fraFire"
        Me.fraFire.Size = New System.Drawing.Size(553, 339)
        Me.fraFire.TabIndex = 365
        Me.fraFire.Visible = False
        '
        'butNoFire
        '
        Me.butNoFire.FlatAppearance.BorderSize = 0
        Me.butNoFire.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNoFire.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butNoFire.Location = New System.Drawing.Point(408, 291)
        Me.butNoFire.Name = "butNoFire"
        Me.butNoFire.Size = New System.Drawing.Size(101, 21)
        Me.butNoFire.TabIndex = 109
        Me.butNoFire.Text = "Cancel"
        Me.butNoFire.UseVisualStyleBackColor = True
        '
        'butFireOK
        '
        Me.butFireOK.FlatAppearance.BorderSize = 0
        Me.butFireOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butFireOK.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butFireOK.Location = New System.Drawing.Point(290, 291)
        Me.butFireOK.Name = "butFireOK"
        Me.butFireOK.Size = New System.Drawing.Size(101, 21)
        Me.butFireOK.TabIndex = 108
        Me.butFireOK.Text = "Fire Coach"
        Me.butFireOK.UseVisualStyleBackColor = True
        '
        'labFire
        '
        Me.labFire.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labFire.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFire.ForeColor = System.Drawing.Color.White
        Me.labFire.Location = New System.Drawing.Point(55, 90)
        Me.labFire.Name = "labFire"
        Me.labFire.Size = New System.Drawing.Size(468, 167)
        Me.labFire.TabIndex = 4
        Me.labFire.Text = "Comments"
        '
        'fraDemote
        '
        Me.fraDemote.BackColor = System.Drawing.Color.Gray
        Me.fraDemote.BackgroundImage = CType(resources.GetObject("fraDemote.BackgroundImage"), System.Drawing.Image)
        Me.fraDemote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraDemote.Controls.Add(Me.butNoDemote)
        Me.fraDemote.Controls.Add(Me.butDemoteOK)
        Me.fraDemote.Controls.Add(Me.labDemote)
        Me.fraDemote.Location = New System.Drawing.Point(132, 553)
        Me.fraDemote.Name = "fraDemote"
        Me.fraDemote.Size = New System.Drawing.Size(553, 339)
        Me.fraDemote.TabIndex = 366
        Me.fraDemote.Visible = False
        '
        'butNoDemote
        '
        Me.butNoDemote.FlatAppearance.BorderSize = 0
        Me.butNoDemote.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNoDemote.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butNoDemote.Location = New System.Drawing.Point(416, 291)
        Me.butNoDemote.Name = "butNoDemote"
        Me.butNoDemote.Size = New System.Drawing.Size(101, 21)
        Me.butNoDemote.TabIndex = 109
        Me.butNoDemote.Text = "Cancel"
        Me.butNoDemote.UseVisualStyleBackColor = True
        '
        'butDemoteOK
        '
        Me.butDemoteOK.FlatAppearance.BorderSize = 0
        Me.butDemoteOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butDemoteOK.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butDemoteOK.Location = New System.Drawing.Point(304, 292)
        Me.butDemoteOK.Name = "butDemoteOK"
        Me.butDemoteOK.Size = New System.Drawing.Size(101, 21)
        Me.butDemoteOK.TabIndex = 108
        Me.butDemoteOK.Text = "Demote"
        Me.butDemoteOK.UseVisualStyleBackColor = True
        '
        'labDemote
        '
        Me.labDemote.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labDemote.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDemote.ForeColor = System.Drawing.Color.White
        Me.labDemote.Location = New System.Drawing.Point(40, 95)
        Me.labDemote.Name = "labDemote"
        Me.labDemote.Size = New System.Drawing.Size(462, 166)
        Me.labDemote.TabIndex = 4
        Me.labDemote.Text = "Comments"
        '
        'fraPromote
        '
        Me.fraPromote.BackColor = System.Drawing.Color.Gray
        Me.fraPromote.BackgroundImage = CType(resources.GetObject("fraPromote.BackgroundImage"), System.Drawing.Image)
        Me.fraPromote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraPromote.Controls.Add(Me.butNoPromote)
        Me.fraPromote.Controls.Add(Me.butPromoteOK)
        Me.fraPromote.Controls.Add(Me.labPromote)
        Me.fraPromote.Location = New System.Drawing.Point(147, 540)
        Me.fraPromote.Name = "fraPromote"
        Me.fraPromote.Size = New System.Drawing.Size(553, 339)
        Me.fraPromote.TabIndex = 367
        Me.fraPromote.Visible = False
        '
        'butNoPromote
        '
        Me.butNoPromote.FlatAppearance.BorderSize = 0
        Me.butNoPromote.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNoPromote.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butNoPromote.Location = New System.Drawing.Point(409, 291)
        Me.butNoPromote.Name = "butNoPromote"
        Me.butNoPromote.Size = New System.Drawing.Size(101, 21)
        Me.butNoPromote.TabIndex = 109
        Me.butNoPromote.Text = "Cancel"
        Me.butNoPromote.UseVisualStyleBackColor = True
        '
        'butPromoteOK
        '
        Me.butPromoteOK.FlatAppearance.BorderSize = 0
        Me.butPromoteOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butPromoteOK.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butPromoteOK.Location = New System.Drawing.Point(291, 291)
        Me.butPromoteOK.Name = "butPromoteOK"
        Me.butPromoteOK.Size = New System.Drawing.Size(101, 21)
        Me.butPromoteOK.TabIndex = 108
        Me.butPromoteOK.Text = "Promote"
        Me.butPromoteOK.UseVisualStyleBackColor = True
        '
        'labPromote
        '
        Me.labPromote.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labPromote.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPromote.ForeColor = System.Drawing.Color.White
        Me.labPromote.Location = New System.Drawing.Point(42, 90)
        Me.labPromote.Name = "labPromote"
        Me.labPromote.Size = New System.Drawing.Size(454, 147)
        Me.labPromote.TabIndex = 4
        Me.labPromote.Text = "Comments"
        '
        'fraHireSelf
        '
        Me.fraHireSelf.BackColor = System.Drawing.Color.Gray
        Me.fraHireSelf.BackgroundImage = CType(resources.GetObject("fraHireSelf.BackgroundImage"), System.Drawing.Image)
        Me.fraHireSelf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraHireSelf.Controls.Add(Me.txtSelfYears)
        Me.fraHireSelf.Controls.Add(Me.labSelfYears)
        Me.fraHireSelf.Controls.Add(Me.butUpdateSelfYears)
        Me.fraHireSelf.Controls.Add(Me.butNoHireSelf)
        Me.fraHireSelf.Controls.Add(Me.butHireSelf)
        Me.fraHireSelf.Controls.Add(Me.labHireSelf)
        Me.fraHireSelf.Location = New System.Drawing.Point(177, 514)
        Me.fraHireSelf.Name = "fraHireSelf"
        Me.fraHireSelf.Size = New System.Drawing.Size(553, 339)
        Me.fraHireSelf.TabIndex = 368
        Me.fraHireSelf.Visible = False
        '
        'txtSelfYears
        '
        Me.txtSelfYears.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelfYears.Location = New System.Drawing.Point(102, 218)
        Me.txtSelfYears.Name = "txtSelfYears"
        Me.txtSelfYears.Size = New System.Drawing.Size(29, 20)
        Me.txtSelfYears.TabIndex = 112
        Me.txtSelfYears.Text = "0"
        '
        'labSelfYears
        '
        Me.labSelfYears.AutoSize = True
        Me.labSelfYears.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.labSelfYears.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSelfYears.ForeColor = System.Drawing.Color.White
        Me.labSelfYears.Location = New System.Drawing.Point(391, 218)
        Me.labSelfYears.Name = "labSelfYears"
        Me.labSelfYears.Size = New System.Drawing.Size(47, 16)
        Me.labSelfYears.TabIndex = 111
        Me.labSelfYears.Text = "1 year"
        '
        'butUpdateSelfYears
        '
        Me.butUpdateSelfYears.FlatAppearance.BorderSize = 0
        Me.butUpdateSelfYears.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butUpdateSelfYears.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butUpdateSelfYears.Location = New System.Drawing.Point(145, 218)
        Me.butUpdateSelfYears.Name = "butUpdateSelfYears"
        Me.butUpdateSelfYears.Size = New System.Drawing.Size(101, 21)
        Me.butUpdateSelfYears.TabIndex = 110
        Me.butUpdateSelfYears.Text = "Update"
        Me.butUpdateSelfYears.UseVisualStyleBackColor = True
        '
        'butNoHireSelf
        '
        Me.butNoHireSelf.FlatAppearance.BorderSize = 0
        Me.butNoHireSelf.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNoHireSelf.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butNoHireSelf.Location = New System.Drawing.Point(413, 291)
        Me.butNoHireSelf.Name = "butNoHireSelf"
        Me.butNoHireSelf.Size = New System.Drawing.Size(101, 21)
        Me.butNoHireSelf.TabIndex = 109
        Me.butNoHireSelf.Text = "Cancel"
        Me.butNoHireSelf.UseVisualStyleBackColor = True
        '
        'butHireSelf
        '
        Me.butHireSelf.FlatAppearance.BorderSize = 0
        Me.butHireSelf.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butHireSelf.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butHireSelf.Location = New System.Drawing.Point(302, 291)
        Me.butHireSelf.Name = "butHireSelf"
        Me.butHireSelf.Size = New System.Drawing.Size(101, 21)
        Me.butHireSelf.TabIndex = 108
        Me.butHireSelf.Text = "Hire Self"
        Me.butHireSelf.UseVisualStyleBackColor = True
        '
        'labHireSelf
        '
        Me.labHireSelf.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labHireSelf.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHireSelf.ForeColor = System.Drawing.Color.White
        Me.labHireSelf.Location = New System.Drawing.Point(34, 80)
        Me.labHireSelf.Name = "labHireSelf"
        Me.labHireSelf.Size = New System.Drawing.Size(480, 105)
        Me.labHireSelf.TabIndex = 4
        Me.labHireSelf.Text = "Comments"
        '
        'fraExtend
        '
        Me.fraExtend.BackColor = System.Drawing.Color.Gray
        Me.fraExtend.BackgroundImage = CType(resources.GetObject("fraExtend.BackgroundImage"), System.Drawing.Image)
        Me.fraExtend.Controls.Add(Me.labReply)
        Me.fraExtend.Controls.Add(Me.labYears)
        Me.fraExtend.Controls.Add(Me.butYears)
        Me.fraExtend.Controls.Add(Me.txtYears)
        Me.fraExtend.Controls.Add(Me.labDemand)
        Me.fraExtend.Controls.Add(Me.labMood)
        Me.fraExtend.Controls.Add(Me.txtContract)
        Me.fraExtend.Controls.Add(Me.labOffer)
        Me.fraExtend.Controls.Add(Me.butContract)
        Me.fraExtend.Controls.Add(Me.butNoExtend)
        Me.fraExtend.Controls.Add(Me.butExtendOK)
        Me.fraExtend.Controls.Add(Me.labCoachSign)
        Me.fraExtend.Location = New System.Drawing.Point(164, 527)
        Me.fraExtend.Name = "fraExtend"
        Me.fraExtend.Size = New System.Drawing.Size(553, 339)
        Me.fraExtend.TabIndex = 369
        Me.fraExtend.Visible = False
        '
        'labReply
        '
        Me.labReply.AutoSize = True
        Me.labReply.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labReply.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labReply.ForeColor = System.Drawing.Color.White
        Me.labReply.Location = New System.Drawing.Point(102, 151)
        Me.labReply.Name = "labReply"
        Me.labReply.Size = New System.Drawing.Size(75, 16)
        Me.labReply.TabIndex = 118
        Me.labReply.Text = "Comments"
        '
        'labYears
        '
        Me.labYears.AutoSize = True
        Me.labYears.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labYears.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYears.ForeColor = System.Drawing.Color.White
        Me.labYears.Location = New System.Drawing.Point(386, 229)
        Me.labYears.Name = "labYears"
        Me.labYears.Size = New System.Drawing.Size(53, 16)
        Me.labYears.TabIndex = 117
        Me.labYears.Text = "0 years"
        '
        'butYears
        '
        Me.butYears.FlatAppearance.BorderSize = 0
        Me.butYears.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butYears.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butYears.Location = New System.Drawing.Point(230, 229)
        Me.butYears.Name = "butYears"
        Me.butYears.Size = New System.Drawing.Size(101, 21)
        Me.butYears.TabIndex = 116
        Me.butYears.Text = "Update"
        Me.butYears.UseVisualStyleBackColor = True
        '
        'txtYears
        '
        Me.txtYears.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYears.Location = New System.Drawing.Point(117, 229)
        Me.txtYears.Name = "txtYears"
        Me.txtYears.Size = New System.Drawing.Size(29, 20)
        Me.txtYears.TabIndex = 115
        Me.txtYears.Text = "0"
        '
        'labDemand
        '
        Me.labDemand.AutoSize = True
        Me.labDemand.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labDemand.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDemand.ForeColor = System.Drawing.Color.White
        Me.labDemand.Location = New System.Drawing.Point(130, 127)
        Me.labDemand.Name = "labDemand"
        Me.labDemand.Size = New System.Drawing.Size(75, 16)
        Me.labDemand.TabIndex = 114
        Me.labDemand.Text = "Comments"
        '
        'labMood
        '
        Me.labMood.AutoSize = True
        Me.labMood.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labMood.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMood.ForeColor = System.Drawing.Color.White
        Me.labMood.Location = New System.Drawing.Point(106, 104)
        Me.labMood.Name = "labMood"
        Me.labMood.Size = New System.Drawing.Size(75, 16)
        Me.labMood.TabIndex = 113
        Me.labMood.Text = "Comments"
        '
        'txtContract
        '
        Me.txtContract.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContract.Location = New System.Drawing.Point(117, 207)
        Me.txtContract.Name = "txtContract"
        Me.txtContract.Size = New System.Drawing.Size(84, 20)
        Me.txtContract.TabIndex = 112
        Me.txtContract.Text = "0"
        '
        'labOffer
        '
        Me.labOffer.AutoSize = True
        Me.labOffer.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labOffer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOffer.ForeColor = System.Drawing.Color.White
        Me.labOffer.Location = New System.Drawing.Point(386, 207)
        Me.labOffer.Name = "labOffer"
        Me.labOffer.Size = New System.Drawing.Size(22, 16)
        Me.labOffer.TabIndex = 111
        Me.labOffer.Text = "$0"
        '
        'butContract
        '
        Me.butContract.FlatAppearance.BorderSize = 0
        Me.butContract.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butContract.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butContract.Location = New System.Drawing.Point(230, 207)
        Me.butContract.Name = "butContract"
        Me.butContract.Size = New System.Drawing.Size(101, 21)
        Me.butContract.TabIndex = 110
        Me.butContract.Text = "Update"
        Me.butContract.UseVisualStyleBackColor = True
        '
        'butNoExtend
        '
        Me.butNoExtend.FlatAppearance.BorderSize = 0
        Me.butNoExtend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNoExtend.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butNoExtend.Location = New System.Drawing.Point(417, 291)
        Me.butNoExtend.Name = "butNoExtend"
        Me.butNoExtend.Size = New System.Drawing.Size(101, 21)
        Me.butNoExtend.TabIndex = 109
        Me.butNoExtend.Text = "Cancel"
        Me.butNoExtend.UseVisualStyleBackColor = True
        '
        'butExtendOK
        '
        Me.butExtendOK.FlatAppearance.BorderSize = 0
        Me.butExtendOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butExtendOK.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butExtendOK.Location = New System.Drawing.Point(302, 291)
        Me.butExtendOK.Name = "butExtendOK"
        Me.butExtendOK.Size = New System.Drawing.Size(101, 21)
        Me.butExtendOK.TabIndex = 108
        Me.butExtendOK.Text = "Offer Extension"
        Me.butExtendOK.UseVisualStyleBackColor = True
        '
        'labCoachSign
        '
        Me.labCoachSign.AutoSize = True
        Me.labCoachSign.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labCoachSign.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachSign.ForeColor = System.Drawing.Color.White
        Me.labCoachSign.Location = New System.Drawing.Point(111, 81)
        Me.labCoachSign.Name = "labCoachSign"
        Me.labCoachSign.Size = New System.Drawing.Size(75, 16)
        Me.labCoachSign.TabIndex = 4
        Me.labCoachSign.Text = "Comments"
        '
        'fraAvailable
        '
        Me.fraAvailable.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.fraAvailable.BackgroundImage = CType(resources.GetObject("fraAvailable.BackgroundImage"), System.Drawing.Image)
        Me.fraAvailable.Controls.Add(Me.CoachGrid)
        Me.fraAvailable.Controls.Add(Me.butClose)
        Me.fraAvailable.Controls.Add(Me.cmbPosition)
        Me.fraAvailable.Controls.Add(Me.chkPosition1)
        Me.fraAvailable.Controls.Add(Me.chkPosition4)
        Me.fraAvailable.Controls.Add(Me.chkPosition3)
        Me.fraAvailable.Controls.Add(Me.chkPosition2)
        Me.fraAvailable.Controls.Add(Me.labReqSalary)
        Me.fraAvailable.Controls.Add(Me.butHire)
        Me.fraAvailable.Location = New System.Drawing.Point(953, 540)
        Me.fraAvailable.Name = "fraAvailable"
        Me.fraAvailable.Size = New System.Drawing.Size(894, 519)
        Me.fraAvailable.TabIndex = 370
        Me.fraAvailable.Visible = False
        '
        'CoachGrid
        '
        Me.CoachGrid.AllowUserToAddRows = False
        Me.CoachGrid.AllowUserToDeleteRows = False
        Me.CoachGrid.AllowUserToResizeColumns = False
        Me.CoachGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.CoachGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.CoachGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.CoachGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CoachGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.CoachGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CoachGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.CoachGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CoachGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.CoachGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.CoachGrid.EnableHeadersVisualStyles = False
        Me.CoachGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.CoachGrid.Location = New System.Drawing.Point(12, 98)
        Me.CoachGrid.MultiSelect = False
        Me.CoachGrid.Name = "CoachGrid"
        Me.CoachGrid.ReadOnly = True
        Me.CoachGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CoachGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.CoachGrid.RowHeadersVisible = False
        Me.CoachGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.CoachGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CoachGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CoachGrid.Size = New System.Drawing.Size(865, 329)
        Me.CoachGrid.TabIndex = 234
        '
        'butClose
        '
        Me.butClose.FlatAppearance.BorderSize = 0
        Me.butClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butClose.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butClose.Location = New System.Drawing.Point(759, 451)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(101, 21)
        Me.butClose.TabIndex = 229
        Me.butClose.Text = "Cancel"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'cmbPosition
        '
        Me.cmbPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosition.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbPosition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPosition.FormattingEnabled = True
        Me.cmbPosition.Location = New System.Drawing.Point(163, 448)
        Me.cmbPosition.Name = "cmbPosition"
        Me.cmbPosition.Size = New System.Drawing.Size(141, 22)
        Me.cmbPosition.TabIndex = 119
        '
        'chkPosition1
        '
        Me.chkPosition1.AutoSize = True
        Me.chkPosition1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition1.Checked = True
        Me.chkPosition1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition1.Location = New System.Drawing.Point(578, 80)
        Me.chkPosition1.Name = "chkPosition1"
        Me.chkPosition1.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition1.TabIndex = 117
        Me.chkPosition1.UseVisualStyleBackColor = False
        '
        'chkPosition4
        '
        Me.chkPosition4.AutoSize = True
        Me.chkPosition4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition4.Checked = True
        Me.chkPosition4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition4.Location = New System.Drawing.Point(805, 80)
        Me.chkPosition4.Name = "chkPosition4"
        Me.chkPosition4.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition4.TabIndex = 116
        Me.chkPosition4.UseVisualStyleBackColor = False
        '
        'chkPosition3
        '
        Me.chkPosition3.AutoSize = True
        Me.chkPosition3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition3.Checked = True
        Me.chkPosition3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition3.Location = New System.Drawing.Point(732, 80)
        Me.chkPosition3.Name = "chkPosition3"
        Me.chkPosition3.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition3.TabIndex = 115
        Me.chkPosition3.UseVisualStyleBackColor = False
        '
        'chkPosition2
        '
        Me.chkPosition2.AutoSize = True
        Me.chkPosition2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition2.Checked = True
        Me.chkPosition2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition2.Location = New System.Drawing.Point(665, 80)
        Me.chkPosition2.Name = "chkPosition2"
        Me.chkPosition2.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition2.TabIndex = 114
        Me.chkPosition2.UseVisualStyleBackColor = False
        '
        'labReqSalary
        '
        Me.labReqSalary.AutoSize = True
        Me.labReqSalary.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.labReqSalary.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labReqSalary.ForeColor = System.Drawing.Color.White
        Me.labReqSalary.Location = New System.Drawing.Point(438, 452)
        Me.labReqSalary.Name = "labReqSalary"
        Me.labReqSalary.Size = New System.Drawing.Size(15, 16)
        Me.labReqSalary.TabIndex = 111
        Me.labReqSalary.Text = "0"
        '
        'butHire
        '
        Me.butHire.FlatAppearance.BorderSize = 0
        Me.butHire.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butHire.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butHire.Location = New System.Drawing.Point(640, 451)
        Me.butHire.Name = "butHire"
        Me.butHire.Size = New System.Drawing.Size(101, 21)
        Me.butHire.TabIndex = 109
        Me.butHire.Text = "Hire Coach"
        Me.butHire.UseVisualStyleBackColor = True
        '
        'imgTeamLogo
        '
        Me.imgTeamLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgTeamLogo.Location = New System.Drawing.Point(914, 26)
        Me.imgTeamLogo.Name = "imgTeamLogo"
        Me.imgTeamLogo.Size = New System.Drawing.Size(65, 65)
        Me.imgTeamLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo.TabIndex = 371
        Me.imgTeamLogo.TabStop = False
        '
        'butHireExtend0
        '
        Me.butHireExtend0.BackColor = System.Drawing.Color.DimGray
        Me.butHireExtend0.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butHireExtend0.FlatAppearance.BorderSize = 0
        Me.butHireExtend0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butHireExtend0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butHireExtend0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butHireExtend0.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butHireExtend0.ForeColor = System.Drawing.Color.White
        Me.butHireExtend0.Location = New System.Drawing.Point(239, 489)
        Me.butHireExtend0.Name = "butHireExtend0"
        Me.butHireExtend0.Size = New System.Drawing.Size(33, 18)
        Me.butHireExtend0.TabIndex = 372
        Me.butHireExtend0.Text = "$"
        Me.butHireExtend0.UseVisualStyleBackColor = False
        '
        'butPromote0
        '
        Me.butPromote0.BackColor = System.Drawing.Color.DimGray
        Me.butPromote0.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butPromote0.FlatAppearance.BorderSize = 0
        Me.butPromote0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butPromote0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butPromote0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butPromote0.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPromote0.ForeColor = System.Drawing.Color.White
        Me.butPromote0.Location = New System.Drawing.Point(279, 489)
        Me.butPromote0.Name = "butPromote0"
        Me.butPromote0.Size = New System.Drawing.Size(33, 18)
        Me.butPromote0.TabIndex = 373
        Me.butPromote0.Text = "<"
        Me.butPromote0.UseVisualStyleBackColor = False
        '
        'butDemote0
        '
        Me.butDemote0.BackColor = System.Drawing.Color.DimGray
        Me.butDemote0.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butDemote0.FlatAppearance.BorderSize = 0
        Me.butDemote0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butDemote0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butDemote0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butDemote0.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDemote0.ForeColor = System.Drawing.Color.White
        Me.butDemote0.Location = New System.Drawing.Point(319, 489)
        Me.butDemote0.Name = "butDemote0"
        Me.butDemote0.Size = New System.Drawing.Size(33, 18)
        Me.butDemote0.TabIndex = 374
        Me.butDemote0.Text = ">"
        Me.butDemote0.UseVisualStyleBackColor = False
        '
        'butFire0
        '
        Me.butFire0.BackColor = System.Drawing.Color.DimGray
        Me.butFire0.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butFire0.FlatAppearance.BorderSize = 0
        Me.butFire0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butFire0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butFire0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butFire0.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFire0.ForeColor = System.Drawing.Color.White
        Me.butFire0.Location = New System.Drawing.Point(359, 489)
        Me.butFire0.Name = "butFire0"
        Me.butFire0.Size = New System.Drawing.Size(33, 18)
        Me.butFire0.TabIndex = 375
        Me.butFire0.Text = "x"
        Me.butFire0.UseVisualStyleBackColor = False
        '
        'butFire1
        '
        Me.butFire1.BackColor = System.Drawing.Color.DimGray
        Me.butFire1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butFire1.FlatAppearance.BorderSize = 0
        Me.butFire1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butFire1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butFire1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butFire1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFire1.ForeColor = System.Drawing.Color.White
        Me.butFire1.Location = New System.Drawing.Point(547, 489)
        Me.butFire1.Name = "butFire1"
        Me.butFire1.Size = New System.Drawing.Size(33, 18)
        Me.butFire1.TabIndex = 379
        Me.butFire1.Text = "x"
        Me.butFire1.UseVisualStyleBackColor = False
        '
        'butDemote1
        '
        Me.butDemote1.BackColor = System.Drawing.Color.DimGray
        Me.butDemote1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butDemote1.FlatAppearance.BorderSize = 0
        Me.butDemote1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butDemote1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butDemote1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butDemote1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDemote1.ForeColor = System.Drawing.Color.White
        Me.butDemote1.Location = New System.Drawing.Point(507, 489)
        Me.butDemote1.Name = "butDemote1"
        Me.butDemote1.Size = New System.Drawing.Size(33, 18)
        Me.butDemote1.TabIndex = 378
        Me.butDemote1.Text = ">"
        Me.butDemote1.UseVisualStyleBackColor = False
        '
        'butPromote1
        '
        Me.butPromote1.BackColor = System.Drawing.Color.DimGray
        Me.butPromote1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butPromote1.FlatAppearance.BorderSize = 0
        Me.butPromote1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butPromote1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butPromote1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butPromote1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPromote1.ForeColor = System.Drawing.Color.White
        Me.butPromote1.Location = New System.Drawing.Point(467, 489)
        Me.butPromote1.Name = "butPromote1"
        Me.butPromote1.Size = New System.Drawing.Size(33, 18)
        Me.butPromote1.TabIndex = 377
        Me.butPromote1.Text = "<"
        Me.butPromote1.UseVisualStyleBackColor = False
        '
        'butHireExtend1
        '
        Me.butHireExtend1.BackColor = System.Drawing.Color.DimGray
        Me.butHireExtend1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butHireExtend1.FlatAppearance.BorderSize = 0
        Me.butHireExtend1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butHireExtend1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butHireExtend1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butHireExtend1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butHireExtend1.ForeColor = System.Drawing.Color.White
        Me.butHireExtend1.Location = New System.Drawing.Point(427, 489)
        Me.butHireExtend1.Name = "butHireExtend1"
        Me.butHireExtend1.Size = New System.Drawing.Size(33, 18)
        Me.butHireExtend1.TabIndex = 376
        Me.butHireExtend1.Text = "$"
        Me.butHireExtend1.UseVisualStyleBackColor = False
        '
        'butFire2
        '
        Me.butFire2.BackColor = System.Drawing.Color.DimGray
        Me.butFire2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butFire2.FlatAppearance.BorderSize = 0
        Me.butFire2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butFire2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butFire2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butFire2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFire2.ForeColor = System.Drawing.Color.White
        Me.butFire2.Location = New System.Drawing.Point(738, 489)
        Me.butFire2.Name = "butFire2"
        Me.butFire2.Size = New System.Drawing.Size(33, 18)
        Me.butFire2.TabIndex = 383
        Me.butFire2.Text = "x"
        Me.butFire2.UseVisualStyleBackColor = False
        '
        'butDemote2
        '
        Me.butDemote2.BackColor = System.Drawing.Color.DimGray
        Me.butDemote2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butDemote2.FlatAppearance.BorderSize = 0
        Me.butDemote2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butDemote2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butDemote2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butDemote2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDemote2.ForeColor = System.Drawing.Color.White
        Me.butDemote2.Location = New System.Drawing.Point(698, 489)
        Me.butDemote2.Name = "butDemote2"
        Me.butDemote2.Size = New System.Drawing.Size(33, 18)
        Me.butDemote2.TabIndex = 382
        Me.butDemote2.Text = ">"
        Me.butDemote2.UseVisualStyleBackColor = False
        '
        'butPromote2
        '
        Me.butPromote2.BackColor = System.Drawing.Color.DimGray
        Me.butPromote2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butPromote2.FlatAppearance.BorderSize = 0
        Me.butPromote2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butPromote2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butPromote2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butPromote2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPromote2.ForeColor = System.Drawing.Color.White
        Me.butPromote2.Location = New System.Drawing.Point(658, 489)
        Me.butPromote2.Name = "butPromote2"
        Me.butPromote2.Size = New System.Drawing.Size(33, 18)
        Me.butPromote2.TabIndex = 381
        Me.butPromote2.Text = "<"
        Me.butPromote2.UseVisualStyleBackColor = False
        '
        'butHireExtend2
        '
        Me.butHireExtend2.BackColor = System.Drawing.Color.DimGray
        Me.butHireExtend2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butHireExtend2.FlatAppearance.BorderSize = 0
        Me.butHireExtend2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butHireExtend2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butHireExtend2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butHireExtend2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butHireExtend2.ForeColor = System.Drawing.Color.White
        Me.butHireExtend2.Location = New System.Drawing.Point(618, 489)
        Me.butHireExtend2.Name = "butHireExtend2"
        Me.butHireExtend2.Size = New System.Drawing.Size(33, 18)
        Me.butHireExtend2.TabIndex = 380
        Me.butHireExtend2.Text = "$"
        Me.butHireExtend2.UseVisualStyleBackColor = False
        '
        'butFire3
        '
        Me.butFire3.BackColor = System.Drawing.Color.DimGray
        Me.butFire3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butFire3.FlatAppearance.BorderSize = 0
        Me.butFire3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butFire3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butFire3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butFire3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFire3.ForeColor = System.Drawing.Color.White
        Me.butFire3.Location = New System.Drawing.Point(932, 489)
        Me.butFire3.Name = "butFire3"
        Me.butFire3.Size = New System.Drawing.Size(33, 18)
        Me.butFire3.TabIndex = 387
        Me.butFire3.Text = "x"
        Me.butFire3.UseVisualStyleBackColor = False
        '
        'butDemote3
        '
        Me.butDemote3.BackColor = System.Drawing.Color.DimGray
        Me.butDemote3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butDemote3.FlatAppearance.BorderSize = 0
        Me.butDemote3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butDemote3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butDemote3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butDemote3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDemote3.ForeColor = System.Drawing.Color.White
        Me.butDemote3.Location = New System.Drawing.Point(892, 489)
        Me.butDemote3.Name = "butDemote3"
        Me.butDemote3.Size = New System.Drawing.Size(33, 18)
        Me.butDemote3.TabIndex = 386
        Me.butDemote3.Text = ">"
        Me.butDemote3.UseVisualStyleBackColor = False
        '
        'butPromote3
        '
        Me.butPromote3.BackColor = System.Drawing.Color.DimGray
        Me.butPromote3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butPromote3.FlatAppearance.BorderSize = 0
        Me.butPromote3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butPromote3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butPromote3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butPromote3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPromote3.ForeColor = System.Drawing.Color.White
        Me.butPromote3.Location = New System.Drawing.Point(852, 489)
        Me.butPromote3.Name = "butPromote3"
        Me.butPromote3.Size = New System.Drawing.Size(33, 18)
        Me.butPromote3.TabIndex = 385
        Me.butPromote3.Text = "<"
        Me.butPromote3.UseVisualStyleBackColor = False
        '
        'butHireExtend3
        '
        Me.butHireExtend3.BackColor = System.Drawing.Color.DimGray
        Me.butHireExtend3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butHireExtend3.FlatAppearance.BorderSize = 0
        Me.butHireExtend3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butHireExtend3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butHireExtend3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butHireExtend3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butHireExtend3.ForeColor = System.Drawing.Color.White
        Me.butHireExtend3.Location = New System.Drawing.Point(812, 489)
        Me.butHireExtend3.Name = "butHireExtend3"
        Me.butHireExtend3.Size = New System.Drawing.Size(33, 18)
        Me.butHireExtend3.TabIndex = 384
        Me.butHireExtend3.Text = "$"
        Me.butHireExtend3.UseVisualStyleBackColor = False
        '
        'frmStaff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.Controls.Add(Me.fraAvailable)
        Me.Controls.Add(Me.fraFire)
        Me.Controls.Add(Me.fraDemote)
        Me.Controls.Add(Me.fraPromote)
        Me.Controls.Add(Me.fraExtend)
        Me.Controls.Add(Me.fraHireSelf)
        Me.Controls.Add(Me.butFire3)
        Me.Controls.Add(Me.butDemote3)
        Me.Controls.Add(Me.butPromote3)
        Me.Controls.Add(Me.butHireExtend3)
        Me.Controls.Add(Me.butFire2)
        Me.Controls.Add(Me.butDemote2)
        Me.Controls.Add(Me.butPromote2)
        Me.Controls.Add(Me.butHireExtend2)
        Me.Controls.Add(Me.butFire1)
        Me.Controls.Add(Me.butDemote1)
        Me.Controls.Add(Me.butPromote1)
        Me.Controls.Add(Me.butHireExtend1)
        Me.Controls.Add(Me.butFire0)
        Me.Controls.Add(Me.butDemote0)
        Me.Controls.Add(Me.butPromote0)
        Me.Controls.Add(Me.butHireExtend0)
        Me.Controls.Add(Me.imgTeamLogo)
        Me.Controls.Add(Me.butBecomeCoach)
        Me.Controls.Add(Me.imgRating74)
        Me.Controls.Add(Me.imgRating73)
        Me.Controls.Add(Me.imgRating72)
        Me.Controls.Add(Me.imgRating71)
        Me.Controls.Add(Me.imgRating70)
        Me.Controls.Add(Me.imgRating69)
        Me.Controls.Add(Me.imgRating68)
        Me.Controls.Add(Me.imgRating67)
        Me.Controls.Add(Me.imgRating66)
        Me.Controls.Add(Me.imgRating65)
        Me.Controls.Add(Me.imgRating64)
        Me.Controls.Add(Me.imgRating63)
        Me.Controls.Add(Me.imgRating62)
        Me.Controls.Add(Me.imgRating61)
        Me.Controls.Add(Me.imgRating60)
        Me.Controls.Add(Me.imgRating59)
        Me.Controls.Add(Me.imgRating58)
        Me.Controls.Add(Me.imgRating57)
        Me.Controls.Add(Me.imgRating56)
        Me.Controls.Add(Me.imgRating55)
        Me.Controls.Add(Me.imgRating54)
        Me.Controls.Add(Me.imgRating53)
        Me.Controls.Add(Me.imgRating52)
        Me.Controls.Add(Me.imgRating51)
        Me.Controls.Add(Me.imgRating50)
        Me.Controls.Add(Me.imgRating49)
        Me.Controls.Add(Me.imgRating48)
        Me.Controls.Add(Me.imgRating47)
        Me.Controls.Add(Me.imgRating46)
        Me.Controls.Add(Me.imgRating45)
        Me.Controls.Add(Me.imgRating44)
        Me.Controls.Add(Me.imgRating43)
        Me.Controls.Add(Me.imgRating42)
        Me.Controls.Add(Me.imgRating41)
        Me.Controls.Add(Me.imgRating40)
        Me.Controls.Add(Me.imgRating39)
        Me.Controls.Add(Me.imgRating38)
        Me.Controls.Add(Me.imgRating37)
        Me.Controls.Add(Me.imgRating36)
        Me.Controls.Add(Me.imgRating35)
        Me.Controls.Add(Me.imgRating34)
        Me.Controls.Add(Me.imgRating33)
        Me.Controls.Add(Me.imgRating32)
        Me.Controls.Add(Me.imgRating31)
        Me.Controls.Add(Me.imgRating30)
        Me.Controls.Add(Me.imgRating29)
        Me.Controls.Add(Me.imgRating28)
        Me.Controls.Add(Me.imgRating27)
        Me.Controls.Add(Me.imgRating26)
        Me.Controls.Add(Me.imgRating25)
        Me.Controls.Add(Me.imgRating24)
        Me.Controls.Add(Me.imgRating23)
        Me.Controls.Add(Me.imgRating22)
        Me.Controls.Add(Me.imgRating21)
        Me.Controls.Add(Me.imgRating20)
        Me.Controls.Add(Me.imgRating19)
        Me.Controls.Add(Me.imgRating18)
        Me.Controls.Add(Me.imgRating17)
        Me.Controls.Add(Me.imgRating16)
        Me.Controls.Add(Me.imgRating15)
        Me.Controls.Add(Me.imgRating14)
        Me.Controls.Add(Me.imgRating13)
        Me.Controls.Add(Me.imgRating12)
        Me.Controls.Add(Me.imgRating11)
        Me.Controls.Add(Me.imgRating10)
        Me.Controls.Add(Me.imgRating9)
        Me.Controls.Add(Me.imgRating8)
        Me.Controls.Add(Me.imgRating7)
        Me.Controls.Add(Me.imgRating6)
        Me.Controls.Add(Me.imgRating5)
        Me.Controls.Add(Me.imgRating4)
        Me.Controls.Add(Me.imgRating3)
        Me.Controls.Add(Me.imgRating2)
        Me.Controls.Add(Me.imgRating1)
        Me.Controls.Add(Me.imgRating0)
        Me.Controls.Add(Me.labContract4)
        Me.Controls.Add(Me.labContractYears4)
        Me.Controls.Add(Me.labAge4)
        Me.Controls.Add(Me.labName4)
        Me.Controls.Add(Me.imgStaff4)
        Me.Controls.Add(Me.labContract3)
        Me.Controls.Add(Me.labContractYears3)
        Me.Controls.Add(Me.labAge3)
        Me.Controls.Add(Me.labName3)
        Me.Controls.Add(Me.imgStaff3)
        Me.Controls.Add(Me.labContract2)
        Me.Controls.Add(Me.labContractYears2)
        Me.Controls.Add(Me.labAge2)
        Me.Controls.Add(Me.labName2)
        Me.Controls.Add(Me.imgStaff2)
        Me.Controls.Add(Me.labCoachChampionships)
        Me.Controls.Add(Me.labContract1)
        Me.Controls.Add(Me.labContractYears1)
        Me.Controls.Add(Me.labCoachPlayoffs)
        Me.Controls.Add(Me.labCoachRecord)
        Me.Controls.Add(Me.labCoachExp)
        Me.Controls.Add(Me.labAge1)
        Me.Controls.Add(Me.labName1)
        Me.Controls.Add(Me.imgStaff1)
        Me.Controls.Add(Me.labGMChampionships)
        Me.Controls.Add(Me.labGMPlayoffs)
        Me.Controls.Add(Me.labGMWinSeasons)
        Me.Controls.Add(Me.labAge0)
        Me.Controls.Add(Me.labName0)
        Me.Controls.Add(Me.imgStaff0)
        Me.Controls.Add(Me.cmbTeams)
        Me.Controls.Add(Me.butViewCoaches)
        Me.Controls.Add(Me.cmbLeague)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStaff"
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgStaff0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgStaff1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgStaff2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgStaff3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgStaff4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating60, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraFire.ResumeLayout(False)
        Me.fraDemote.ResumeLayout(False)
        Me.fraPromote.ResumeLayout(False)
        Me.fraHireSelf.ResumeLayout(False)
        Me.fraHireSelf.PerformLayout()
        Me.fraExtend.ResumeLayout(False)
        Me.fraExtend.PerformLayout()
        Me.fraAvailable.ResumeLayout(False)
        Me.fraAvailable.PerformLayout()
        CType(Me.CoachGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoachGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
