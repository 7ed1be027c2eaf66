Partial Class frmAlmanac
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlmanac))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9A1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10A1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13A1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14A1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9A2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13A2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14A2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1A2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9A3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10A2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13A3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14A3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9A4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10A3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13A4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14A4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9A5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10A4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13A5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14A5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9A6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10A5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13A6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14A6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9A7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10A6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13A7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14A7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.butQuery = New System.Windows.Forms.Button
        Me.butDraft = New System.Windows.Forms.Button
        Me.butAwards = New System.Windows.Forms.Button
        Me.butChamp = New System.Windows.Forms.Button
        Me.butHistStand = New System.Windows.Forms.Button
        Me.butHOF = New System.Windows.Forms.Button
        Me.butPlayerRec = New System.Windows.Forms.Button
        Me.butCoachRec = New System.Windows.Forms.Button
        Me.fraPlayerRecords = New System.Windows.Forms.Panel
        Me.PlayerRecordsGrid = New System.Windows.Forms.DataGridView
        Me.imgLeagueLogo1 = New System.Windows.Forms.PictureBox
        Me.cmbPlayerRecordsType = New System.Windows.Forms.ComboBox
        Me.cmbPlayerRecordsCategory = New System.Windows.Forms.ComboBox
        Me.cmbPlayerRecordsLeagues = New System.Windows.Forms.ComboBox
        Me.PlayerRecordsGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fraCoachRecords = New System.Windows.Forms.Panel
        Me.CoachRecordsGrid = New System.Windows.Forms.DataGridView
        Me.imgLeagueLogo2 = New System.Windows.Forms.PictureBox
        Me.cmbCoachRecordsCategory = New System.Windows.Forms.ComboBox
        Me.cmbCoachRecordsLeagues = New System.Windows.Forms.ComboBox
        Me.CoachRecordsGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fraHOF = New System.Windows.Forms.Panel
        Me.labLeagueName = New System.Windows.Forms.Label
        Me.HOFGrid = New System.Windows.Forms.DataGridView
        Me.imgLeagueLogo3 = New System.Windows.Forms.PictureBox
        Me.HOFGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fraStandings = New System.Windows.Forms.Panel
        Me.Conf2Grid = New System.Windows.Forms.DataGridView
        Me.Conf1Grid = New System.Windows.Forms.DataGridView
        Me.imgLeagueLogo4 = New System.Windows.Forms.PictureBox
        Me.cmbStandingsYear = New System.Windows.Forms.ComboBox
        Me.cmbStandingsLeagues = New System.Windows.Forms.ComboBox
        Me.Conf1GridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Conf2GridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fraChampions = New System.Windows.Forms.Panel
        Me.labResult = New System.Windows.Forms.Label
        Me.labRunnerUp = New System.Windows.Forms.Label
        Me.labChampTeam = New System.Windows.Forms.Label
        Me.labChampCity = New System.Windows.Forms.Label
        Me.imgChampLogo = New System.Windows.Forms.PictureBox
        Me.ChampsGrid = New System.Windows.Forms.DataGridView
        Me.imgBG = New System.Windows.Forms.PictureBox
        Me.cmbChampionsLeagues = New System.Windows.Forms.ComboBox
        Me.ChampsGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fraAwards = New System.Windows.Forms.Panel
        Me.cmbAwardsYear = New System.Windows.Forms.ComboBox
        Me.labAwardsLeague = New System.Windows.Forms.Label
        Me.labAwardTeam = New System.Windows.Forms.Label
        Me.labAwardPlayer = New System.Windows.Forms.Label
        Me.imgAwardTeamLogo = New System.Windows.Forms.PictureBox
        Me.AwardsGrid = New System.Windows.Forms.DataGridView
        Me.cmbAwardsLeagues = New System.Windows.Forms.ComboBox
        Me.imgAwardBG = New System.Windows.Forms.PictureBox
        Me.AwardsGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fraDraft = New System.Windows.Forms.Panel
        Me.cmbDraftHistoryYear = New System.Windows.Forms.ComboBox
        Me.DraftGrid = New System.Windows.Forms.DataGridView
        Me.imgLeagueLogo5 = New System.Windows.Forms.PictureBox
        Me.DraftGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fraPlayerQuery = New System.Windows.Forms.Panel
        Me.butGoPH = New System.Windows.Forms.Button
        Me.butSearch = New System.Windows.Forms.Button
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.cmbHistoryPlayers = New System.Windows.Forms.ComboBox
        Me.QueryGrid = New System.Windows.Forms.DataGridView
        Me.QueryGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fraPlayerRecords.SuspendLayout()
        CType(Me.PlayerRecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLeagueLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayerRecordsGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCoachRecords.SuspendLayout()
        CType(Me.CoachRecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLeagueLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoachRecordsGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraHOF.SuspendLayout()
        CType(Me.HOFGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLeagueLogo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HOFGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraStandings.SuspendLayout()
        CType(Me.Conf2Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Conf1Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLeagueLogo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Conf1GridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Conf2GridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraChampions.SuspendLayout()
        CType(Me.imgChampLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChampsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChampsGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAwards.SuspendLayout()
        CType(Me.imgAwardTeamLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AwardsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwardBG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AwardsGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDraft.SuspendLayout()
        CType(Me.DraftGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLeagueLogo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DraftGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPlayerQuery.SuspendLayout()
        CType(Me.QueryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QueryGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butQuery
        '
        Me.butQuery.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butQuery.BackgroundImage = CType(resources.GetObject("butQuery.BackgroundImage"), System.Drawing.Image)
        Me.butQuery.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butQuery.FlatAppearance.BorderSize = 0
        Me.butQuery.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butQuery.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butQuery.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butQuery.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butQuery.ForeColor = System.Drawing.Color.White
        Me.butQuery.Location = New System.Drawing.Point(904, 12)
        Me.butQuery.Name = "butQuery"
        Me.butQuery.Size = New System.Drawing.Size(106, 30)
        Me.butQuery.TabIndex = 281
        Me.butQuery.UseVisualStyleBackColor = False
        '
        'butDraft
        '
        Me.butDraft.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butDraft.BackgroundImage = CType(resources.GetObject("butDraft.BackgroundImage"), System.Drawing.Image)
        Me.butDraft.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butDraft.FlatAppearance.BorderSize = 0
        Me.butDraft.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butDraft.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butDraft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butDraft.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDraft.ForeColor = System.Drawing.Color.White
        Me.butDraft.Location = New System.Drawing.Point(804, 12)
        Me.butDraft.Name = "butDraft"
        Me.butDraft.Size = New System.Drawing.Size(100, 30)
        Me.butDraft.TabIndex = 280
        Me.butDraft.UseVisualStyleBackColor = False
        '
        'butAwards
        '
        Me.butAwards.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butAwards.BackgroundImage = CType(resources.GetObject("butAwards.BackgroundImage"), System.Drawing.Image)
        Me.butAwards.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butAwards.FlatAppearance.BorderSize = 0
        Me.butAwards.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butAwards.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butAwards.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butAwards.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAwards.ForeColor = System.Drawing.Color.White
        Me.butAwards.Location = New System.Drawing.Point(735, 12)
        Me.butAwards.Name = "butAwards"
        Me.butAwards.Size = New System.Drawing.Size(69, 30)
        Me.butAwards.TabIndex = 279
        Me.butAwards.UseVisualStyleBackColor = False
        '
        'butChamp
        '
        Me.butChamp.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butChamp.BackgroundImage = CType(resources.GetObject("butChamp.BackgroundImage"), System.Drawing.Image)
        Me.butChamp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butChamp.FlatAppearance.BorderSize = 0
        Me.butChamp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butChamp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butChamp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butChamp.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butChamp.ForeColor = System.Drawing.Color.White
        Me.butChamp.Location = New System.Drawing.Point(651, 12)
        Me.butChamp.Name = "butChamp"
        Me.butChamp.Size = New System.Drawing.Size(84, 30)
        Me.butChamp.TabIndex = 278
        Me.butChamp.UseVisualStyleBackColor = False
        '
        'butHistStand
        '
        Me.butHistStand.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butHistStand.BackgroundImage = CType(resources.GetObject("butHistStand.BackgroundImage"), System.Drawing.Image)
        Me.butHistStand.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butHistStand.FlatAppearance.BorderSize = 0
        Me.butHistStand.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butHistStand.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butHistStand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butHistStand.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butHistStand.ForeColor = System.Drawing.Color.White
        Me.butHistStand.Location = New System.Drawing.Point(514, 12)
        Me.butHistStand.Name = "butHistStand"
        Me.butHistStand.Size = New System.Drawing.Size(137, 30)
        Me.butHistStand.TabIndex = 277
        Me.butHistStand.UseVisualStyleBackColor = False
        '
        'butHOF
        '
        Me.butHOF.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butHOF.BackgroundImage = CType(resources.GetObject("butHOF.BackgroundImage"), System.Drawing.Image)
        Me.butHOF.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butHOF.FlatAppearance.BorderSize = 0
        Me.butHOF.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butHOF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butHOF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butHOF.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butHOF.ForeColor = System.Drawing.Color.White
        Me.butHOF.Location = New System.Drawing.Point(418, 12)
        Me.butHOF.Name = "butHOF"
        Me.butHOF.Size = New System.Drawing.Size(96, 30)
        Me.butHOF.TabIndex = 276
        Me.butHOF.UseVisualStyleBackColor = False
        '
        'butPlayerRec
        '
        Me.butPlayerRec.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butPlayerRec.BackgroundImage = CType(resources.GetObject("butPlayerRec.BackgroundImage"), System.Drawing.Image)
        Me.butPlayerRec.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butPlayerRec.FlatAppearance.BorderSize = 0
        Me.butPlayerRec.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butPlayerRec.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butPlayerRec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPlayerRec.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPlayerRec.ForeColor = System.Drawing.Color.White
        Me.butPlayerRec.Location = New System.Drawing.Point(194, 12)
        Me.butPlayerRec.Name = "butPlayerRec"
        Me.butPlayerRec.Size = New System.Drawing.Size(115, 30)
        Me.butPlayerRec.TabIndex = 275
        Me.butPlayerRec.UseVisualStyleBackColor = False
        '
        'butCoachRec
        '
        Me.butCoachRec.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCoachRec.BackgroundImage = CType(resources.GetObject("butCoachRec.BackgroundImage"), System.Drawing.Image)
        Me.butCoachRec.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCoachRec.FlatAppearance.BorderSize = 0
        Me.butCoachRec.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butCoachRec.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butCoachRec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCoachRec.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCoachRec.ForeColor = System.Drawing.Color.White
        Me.butCoachRec.Location = New System.Drawing.Point(309, 12)
        Me.butCoachRec.Name = "butCoachRec"
        Me.butCoachRec.Size = New System.Drawing.Size(109, 30)
        Me.butCoachRec.TabIndex = 274
        Me.butCoachRec.UseVisualStyleBackColor = False
        '
        'fraPlayerRecords
        '
        Me.fraPlayerRecords.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraPlayerRecords.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraPlayerRecords.Controls.Add(Me.PlayerRecordsGrid)
        Me.fraPlayerRecords.Controls.Add(Me.imgLeagueLogo1)
        Me.fraPlayerRecords.Controls.Add(Me.cmbPlayerRecordsType)
        Me.fraPlayerRecords.Controls.Add(Me.cmbPlayerRecordsCategory)
        Me.fraPlayerRecords.Controls.Add(Me.cmbPlayerRecordsLeagues)
        Me.fraPlayerRecords.Location = New System.Drawing.Point(7, 177)
        Me.fraPlayerRecords.Name = "fraPlayerRecords"
        Me.fraPlayerRecords.Size = New System.Drawing.Size(1014, 591)
        Me.fraPlayerRecords.TabIndex = 372
        Me.fraPlayerRecords.Visible = False
        '
        'PlayerRecordsGrid
        '
        Me.PlayerRecordsGrid.AllowUserToAddRows = False
        Me.PlayerRecordsGrid.AllowUserToDeleteRows = False
        Me.PlayerRecordsGrid.AllowUserToResizeColumns = False
        Me.PlayerRecordsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.PlayerRecordsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.PlayerRecordsGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.PlayerRecordsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PlayerRecordsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.PlayerRecordsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PlayerRecordsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.PlayerRecordsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PlayerRecordsGrid.DefaultCellStyle = DataGridViewCellStyle9
        Me.PlayerRecordsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.PlayerRecordsGrid.EnableHeadersVisualStyles = False
        Me.PlayerRecordsGrid.Location = New System.Drawing.Point(21, 139)
        Me.PlayerRecordsGrid.MultiSelect = False
        Me.PlayerRecordsGrid.Name = "PlayerRecordsGrid"
        Me.PlayerRecordsGrid.ReadOnly = True
        Me.PlayerRecordsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PlayerRecordsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.PlayerRecordsGrid.RowHeadersVisible = False
        Me.PlayerRecordsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.PlayerRecordsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.PlayerRecordsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PlayerRecordsGrid.Size = New System.Drawing.Size(821, 400)
        Me.PlayerRecordsGrid.TabIndex = 277
        '
        'imgLeagueLogo1
        '
        Me.imgLeagueLogo1.BackColor = System.Drawing.Color.Transparent
        Me.imgLeagueLogo1.Location = New System.Drawing.Point(862, 131)
        Me.imgLeagueLogo1.Name = "imgLeagueLogo1"
        Me.imgLeagueLogo1.Size = New System.Drawing.Size(125, 125)
        Me.imgLeagueLogo1.TabIndex = 276
        Me.imgLeagueLogo1.TabStop = False
        '
        'cmbPlayerRecordsType
        '
        Me.cmbPlayerRecordsType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlayerRecordsType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbPlayerRecordsType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPlayerRecordsType.FormattingEnabled = True
        Me.cmbPlayerRecordsType.Location = New System.Drawing.Point(769, 78)
        Me.cmbPlayerRecordsType.Name = "cmbPlayerRecordsType"
        Me.cmbPlayerRecordsType.Size = New System.Drawing.Size(154, 22)
        Me.cmbPlayerRecordsType.TabIndex = 275
        '
        'cmbPlayerRecordsCategory
        '
        Me.cmbPlayerRecordsCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlayerRecordsCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbPlayerRecordsCategory.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPlayerRecordsCategory.FormattingEnabled = True
        Me.cmbPlayerRecordsCategory.Location = New System.Drawing.Point(467, 78)
        Me.cmbPlayerRecordsCategory.Name = "cmbPlayerRecordsCategory"
        Me.cmbPlayerRecordsCategory.Size = New System.Drawing.Size(154, 22)
        Me.cmbPlayerRecordsCategory.TabIndex = 274
        '
        'cmbPlayerRecordsLeagues
        '
        Me.cmbPlayerRecordsLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlayerRecordsLeagues.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbPlayerRecordsLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPlayerRecordsLeagues.FormattingEnabled = True
        Me.cmbPlayerRecordsLeagues.Location = New System.Drawing.Point(128, 78)
        Me.cmbPlayerRecordsLeagues.Name = "cmbPlayerRecordsLeagues"
        Me.cmbPlayerRecordsLeagues.Size = New System.Drawing.Size(154, 22)
        Me.cmbPlayerRecordsLeagues.TabIndex = 273
        '
        'PlayerRecordsGridSource
        '
        '
        'fraCoachRecords
        '
        Me.fraCoachRecords.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fraCoachRecords.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraCoachRecords.Controls.Add(Me.CoachRecordsGrid)
        Me.fraCoachRecords.Controls.Add(Me.imgLeagueLogo2)
        Me.fraCoachRecords.Controls.Add(Me.cmbCoachRecordsCategory)
        Me.fraCoachRecords.Controls.Add(Me.cmbCoachRecordsLeagues)
        Me.fraCoachRecords.Location = New System.Drawing.Point(52, 138)
        Me.fraCoachRecords.Name = "fraCoachRecords"
        Me.fraCoachRecords.Size = New System.Drawing.Size(1014, 591)
        Me.fraCoachRecords.TabIndex = 373
        Me.fraCoachRecords.Visible = False
        '
        'CoachRecordsGrid
        '
        Me.CoachRecordsGrid.AllowUserToAddRows = False
        Me.CoachRecordsGrid.AllowUserToDeleteRows = False
        Me.CoachRecordsGrid.AllowUserToResizeColumns = False
        Me.CoachRecordsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.CoachRecordsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.CoachRecordsGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.CoachRecordsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CoachRecordsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.CoachRecordsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CoachRecordsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.CoachRecordsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CoachRecordsGrid.DefaultCellStyle = DataGridViewCellStyle13
        Me.CoachRecordsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.CoachRecordsGrid.EnableHeadersVisualStyles = False
        Me.CoachRecordsGrid.Location = New System.Drawing.Point(21, 137)
        Me.CoachRecordsGrid.MultiSelect = False
        Me.CoachRecordsGrid.Name = "CoachRecordsGrid"
        Me.CoachRecordsGrid.ReadOnly = True
        Me.CoachRecordsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CoachRecordsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.CoachRecordsGrid.RowHeadersVisible = False
        Me.CoachRecordsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.CoachRecordsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CoachRecordsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CoachRecordsGrid.Size = New System.Drawing.Size(821, 400)
        Me.CoachRecordsGrid.TabIndex = 277
        '
        'imgLeagueLogo2
        '
        Me.imgLeagueLogo2.BackColor = System.Drawing.Color.Transparent
        Me.imgLeagueLogo2.Location = New System.Drawing.Point(862, 131)
        Me.imgLeagueLogo2.Name = "imgLeagueLogo2"
        Me.imgLeagueLogo2.Size = New System.Drawing.Size(125, 125)
        Me.imgLeagueLogo2.TabIndex = 276
        Me.imgLeagueLogo2.TabStop = False
        '
        'cmbCoachRecordsCategory
        '
        Me.cmbCoachRecordsCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCoachRecordsCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbCoachRecordsCategory.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCoachRecordsCategory.FormattingEnabled = True
        Me.cmbCoachRecordsCategory.Location = New System.Drawing.Point(467, 79)
        Me.cmbCoachRecordsCategory.Name = "cmbCoachRecordsCategory"
        Me.cmbCoachRecordsCategory.Size = New System.Drawing.Size(154, 22)
        Me.cmbCoachRecordsCategory.TabIndex = 274
        '
        'cmbCoachRecordsLeagues
        '
        Me.cmbCoachRecordsLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCoachRecordsLeagues.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbCoachRecordsLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCoachRecordsLeagues.FormattingEnabled = True
        Me.cmbCoachRecordsLeagues.Location = New System.Drawing.Point(128, 79)
        Me.cmbCoachRecordsLeagues.Name = "cmbCoachRecordsLeagues"
        Me.cmbCoachRecordsLeagues.Size = New System.Drawing.Size(154, 22)
        Me.cmbCoachRecordsLeagues.TabIndex = 273
        '
        'CoachRecordsGridSource
        '
        '
        'fraHOF
        '
        Me.fraHOF.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraHOF.Controls.Add(Me.labLeagueName)
        Me.fraHOF.Controls.Add(Me.HOFGrid)
        Me.fraHOF.Controls.Add(Me.imgLeagueLogo3)
        Me.fraHOF.Location = New System.Drawing.Point(93, 104)
        Me.fraHOF.Name = "fraHOF"
        Me.fraHOF.Size = New System.Drawing.Size(1014, 591)
        Me.fraHOF.TabIndex = 374
        Me.fraHOF.Visible = False
        '
        'labLeagueName
        '
        Me.labLeagueName.AutoSize = True
        Me.labLeagueName.BackColor = System.Drawing.Color.Transparent
        Me.labLeagueName.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLeagueName.ForeColor = System.Drawing.Color.White
        Me.labLeagueName.Location = New System.Drawing.Point(24, 83)
        Me.labLeagueName.Name = "labLeagueName"
        Me.labLeagueName.Size = New System.Drawing.Size(274, 24)
        Me.labLeagueName.TabIndex = 278
        Me.labLeagueName.Text = "Leaguename Hall Of Fame"
        '
        'HOFGrid
        '
        Me.HOFGrid.AllowUserToAddRows = False
        Me.HOFGrid.AllowUserToDeleteRows = False
        Me.HOFGrid.AllowUserToResizeColumns = False
        Me.HOFGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle9A1.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9A1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9A1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.HOFGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9A1
        Me.HOFGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.HOFGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HOFGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.HOFGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10A1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10A1.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle10A1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10A1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10A1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle10A1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10A1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HOFGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10A1
        Me.HOFGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13A1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13A1.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13A1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13A1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13A1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13A1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle13A1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HOFGrid.DefaultCellStyle = DataGridViewCellStyle13A1
        Me.HOFGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.HOFGrid.EnableHeadersVisualStyles = False
        Me.HOFGrid.Location = New System.Drawing.Point(21, 121)
        Me.HOFGrid.MultiSelect = False
        Me.HOFGrid.Name = "HOFGrid"
        Me.HOFGrid.ReadOnly = True
        Me.HOFGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14A1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14A1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14A1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14A1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14A1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle14A1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14A1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HOFGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle14A1
        Me.HOFGrid.RowHeadersVisible = False
        Me.HOFGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.HOFGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HOFGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HOFGrid.Size = New System.Drawing.Size(821, 400)
        Me.HOFGrid.TabIndex = 277
        '
        'imgLeagueLogo3
        '
        Me.imgLeagueLogo3.BackColor = System.Drawing.Color.Transparent
        Me.imgLeagueLogo3.Location = New System.Drawing.Point(862, 68)
        Me.imgLeagueLogo3.Name = "imgLeagueLogo3"
        Me.imgLeagueLogo3.Size = New System.Drawing.Size(125, 125)
        Me.imgLeagueLogo3.TabIndex = 276
        Me.imgLeagueLogo3.TabStop = False
        '
        'HOFGridSource
        '
        '
        'fraStandings
        '
        Me.fraStandings.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fraStandings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraStandings.Controls.Add(Me.Conf2Grid)
        Me.fraStandings.Controls.Add(Me.Conf1Grid)
        Me.fraStandings.Controls.Add(Me.imgLeagueLogo4)
        Me.fraStandings.Controls.Add(Me.cmbStandingsYear)
        Me.fraStandings.Controls.Add(Me.cmbStandingsLeagues)
        Me.fraStandings.Location = New System.Drawing.Point(139, 114)
        Me.fraStandings.Name = "fraStandings"
        Me.fraStandings.Size = New System.Drawing.Size(1014, 591)
        Me.fraStandings.TabIndex = 375
        Me.fraStandings.Visible = False
        '
        'Conf2Grid
        '
        Me.Conf2Grid.AllowUserToAddRows = False
        Me.Conf2Grid.AllowUserToDeleteRows = False
        Me.Conf2Grid.AllowUserToResizeColumns = False
        Me.Conf2Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle9A2.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9A2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9A2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.Conf2Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9A2
        Me.Conf2Grid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Conf2Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Conf2Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Conf2Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle13A2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13A2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13A2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13A2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13A2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle13A2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13A2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Conf2Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13A2
        Me.Conf2Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Conf2Grid.ColumnHeadersVisible = False
        DataGridViewCellStyle14A2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14A2.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle14A2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14A2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14A2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle14A2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle14A2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Conf2Grid.DefaultCellStyle = DataGridViewCellStyle14A2
        Me.Conf2Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Conf2Grid.Location = New System.Drawing.Point(443, 136)
        Me.Conf2Grid.MultiSelect = False
        Me.Conf2Grid.Name = "Conf2Grid"
        Me.Conf2Grid.ReadOnly = True
        Me.Conf2Grid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1A2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1A2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1A2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1A2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1A2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle1A2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1A2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Conf2Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle1A2
        Me.Conf2Grid.RowHeadersVisible = False
        Me.Conf2Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Conf2Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Conf2Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Conf2Grid.Size = New System.Drawing.Size(410, 400)
        Me.Conf2Grid.TabIndex = 278
        '
        'Conf1Grid
        '
        Me.Conf1Grid.AllowUserToAddRows = False
        Me.Conf1Grid.AllowUserToDeleteRows = False
        Me.Conf1Grid.AllowUserToResizeColumns = False
        Me.Conf1Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle9A3.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9A3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9A3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.Conf1Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9A3
        Me.Conf1Grid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Conf1Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Conf1Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Conf1Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10A2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10A2.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle10A2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10A2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10A2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle10A2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10A2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Conf1Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10A2
        Me.Conf1Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Conf1Grid.ColumnHeadersVisible = False
        DataGridViewCellStyle13A3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13A3.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13A3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13A3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13A3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13A3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle13A3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Conf1Grid.DefaultCellStyle = DataGridViewCellStyle13A3
        Me.Conf1Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Conf1Grid.EnableHeadersVisualStyles = False
        Me.Conf1Grid.Location = New System.Drawing.Point(22, 136)
        Me.Conf1Grid.MultiSelect = False
        Me.Conf1Grid.Name = "Conf1Grid"
        Me.Conf1Grid.ReadOnly = True
        Me.Conf1Grid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14A3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14A3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14A3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14A3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14A3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle14A3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14A3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Conf1Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle14A3
        Me.Conf1Grid.RowHeadersVisible = False
        Me.Conf1Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Conf1Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Conf1Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Conf1Grid.Size = New System.Drawing.Size(410, 400)
        Me.Conf1Grid.TabIndex = 277
        '
        'imgLeagueLogo4
        '
        Me.imgLeagueLogo4.BackColor = System.Drawing.Color.Transparent
        Me.imgLeagueLogo4.Location = New System.Drawing.Point(862, 128)
        Me.imgLeagueLogo4.Name = "imgLeagueLogo4"
        Me.imgLeagueLogo4.Size = New System.Drawing.Size(125, 125)
        Me.imgLeagueLogo4.TabIndex = 276
        Me.imgLeagueLogo4.TabStop = False
        '
        'cmbStandingsYear
        '
        Me.cmbStandingsYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStandingsYear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbStandingsYear.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStandingsYear.FormattingEnabled = True
        Me.cmbStandingsYear.Location = New System.Drawing.Point(444, 79)
        Me.cmbStandingsYear.Name = "cmbStandingsYear"
        Me.cmbStandingsYear.Size = New System.Drawing.Size(154, 22)
        Me.cmbStandingsYear.TabIndex = 274
        '
        'cmbStandingsLeagues
        '
        Me.cmbStandingsLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStandingsLeagues.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbStandingsLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStandingsLeagues.FormattingEnabled = True
        Me.cmbStandingsLeagues.Location = New System.Drawing.Point(131, 79)
        Me.cmbStandingsLeagues.Name = "cmbStandingsLeagues"
        Me.cmbStandingsLeagues.Size = New System.Drawing.Size(154, 22)
        Me.cmbStandingsLeagues.TabIndex = 273
        '
        'Conf1GridSource
        '
        '
        'Conf2GridSource
        '
        '
        'fraChampions
        '
        Me.fraChampions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fraChampions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraChampions.Controls.Add(Me.labResult)
        Me.fraChampions.Controls.Add(Me.labRunnerUp)
        Me.fraChampions.Controls.Add(Me.labChampTeam)
        Me.fraChampions.Controls.Add(Me.labChampCity)
        Me.fraChampions.Controls.Add(Me.imgChampLogo)
        Me.fraChampions.Controls.Add(Me.ChampsGrid)
        Me.fraChampions.Controls.Add(Me.imgBG)
        Me.fraChampions.Controls.Add(Me.cmbChampionsLeagues)
        Me.fraChampions.Location = New System.Drawing.Point(194, 84)
        Me.fraChampions.Name = "fraChampions"
        Me.fraChampions.Size = New System.Drawing.Size(1014, 591)
        Me.fraChampions.TabIndex = 376
        Me.fraChampions.Visible = False
        '
        'labResult
        '
        Me.labResult.BackColor = System.Drawing.Color.Transparent
        Me.labResult.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labResult.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.labResult.Location = New System.Drawing.Point(538, 484)
        Me.labResult.Name = "labResult"
        Me.labResult.Size = New System.Drawing.Size(453, 22)
        Me.labResult.TabIndex = 282
        Me.labResult.Text = "Runnerup"
        Me.labResult.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labRunnerUp
        '
        Me.labRunnerUp.BackColor = System.Drawing.Color.Transparent
        Me.labRunnerUp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRunnerUp.ForeColor = System.Drawing.Color.White
        Me.labRunnerUp.Location = New System.Drawing.Point(538, 506)
        Me.labRunnerUp.Name = "labRunnerUp"
        Me.labRunnerUp.Size = New System.Drawing.Size(453, 22)
        Me.labRunnerUp.TabIndex = 281
        Me.labRunnerUp.Text = "Runnerup"
        Me.labRunnerUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labChampTeam
        '
        Me.labChampTeam.BackColor = System.Drawing.Color.Transparent
        Me.labChampTeam.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labChampTeam.ForeColor = System.Drawing.Color.White
        Me.labChampTeam.Location = New System.Drawing.Point(537, 455)
        Me.labChampTeam.Name = "labChampTeam"
        Me.labChampTeam.Size = New System.Drawing.Size(453, 32)
        Me.labChampTeam.TabIndex = 280
        Me.labChampTeam.Text = "Teamname"
        Me.labChampTeam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labChampCity
        '
        Me.labChampCity.BackColor = System.Drawing.Color.Transparent
        Me.labChampCity.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labChampCity.ForeColor = System.Drawing.Color.Yellow
        Me.labChampCity.Location = New System.Drawing.Point(537, 423)
        Me.labChampCity.Name = "labChampCity"
        Me.labChampCity.Size = New System.Drawing.Size(453, 32)
        Me.labChampCity.TabIndex = 279
        Me.labChampCity.Text = "Cityname"
        Me.labChampCity.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgChampLogo
        '
        Me.imgChampLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgChampLogo.Location = New System.Drawing.Point(898, 130)
        Me.imgChampLogo.Name = "imgChampLogo"
        Me.imgChampLogo.Size = New System.Drawing.Size(93, 93)
        Me.imgChampLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgChampLogo.TabIndex = 278
        Me.imgChampLogo.TabStop = False
        '
        'ChampsGrid
        '
        Me.ChampsGrid.AllowUserToAddRows = False
        Me.ChampsGrid.AllowUserToDeleteRows = False
        Me.ChampsGrid.AllowUserToResizeColumns = False
        Me.ChampsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle9A4.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9A4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9A4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.ChampsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9A4
        Me.ChampsGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.ChampsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ChampsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.ChampsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10A3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10A3.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle10A3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10A3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10A3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle10A3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10A3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChampsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10A3
        Me.ChampsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13A4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13A4.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13A4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13A4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13A4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13A4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle13A4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ChampsGrid.DefaultCellStyle = DataGridViewCellStyle13A4
        Me.ChampsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ChampsGrid.EnableHeadersVisualStyles = False
        Me.ChampsGrid.Location = New System.Drawing.Point(23, 135)
        Me.ChampsGrid.MultiSelect = False
        Me.ChampsGrid.Name = "ChampsGrid"
        Me.ChampsGrid.ReadOnly = True
        Me.ChampsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14A4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14A4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14A4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14A4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14A4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle14A4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14A4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChampsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle14A4
        Me.ChampsGrid.RowHeadersVisible = False
        Me.ChampsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.ChampsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ChampsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ChampsGrid.Size = New System.Drawing.Size(502, 400)
        Me.ChampsGrid.TabIndex = 277
        '
        'imgBG
        '
        Me.imgBG.BackColor = System.Drawing.Color.Transparent
        Me.imgBG.Location = New System.Drawing.Point(531, 124)
        Me.imgBG.Name = "imgBG"
        Me.imgBG.Size = New System.Drawing.Size(471, 408)
        Me.imgBG.TabIndex = 276
        Me.imgBG.TabStop = False
        '
        'cmbChampionsLeagues
        '
        Me.cmbChampionsLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChampionsLeagues.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbChampionsLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChampionsLeagues.FormattingEnabled = True
        Me.cmbChampionsLeagues.Location = New System.Drawing.Point(128, 78)
        Me.cmbChampionsLeagues.Name = "cmbChampionsLeagues"
        Me.cmbChampionsLeagues.Size = New System.Drawing.Size(154, 22)
        Me.cmbChampionsLeagues.TabIndex = 273
        '
        'ChampsGridSource
        '
        '
        'fraAwards
        '
        Me.fraAwards.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fraAwards.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraAwards.Controls.Add(Me.cmbAwardsYear)
        Me.fraAwards.Controls.Add(Me.labAwardsLeague)
        Me.fraAwards.Controls.Add(Me.labAwardTeam)
        Me.fraAwards.Controls.Add(Me.labAwardPlayer)
        Me.fraAwards.Controls.Add(Me.imgAwardTeamLogo)
        Me.fraAwards.Controls.Add(Me.AwardsGrid)
        Me.fraAwards.Controls.Add(Me.cmbAwardsLeagues)
        Me.fraAwards.Controls.Add(Me.imgAwardBG)
        Me.fraAwards.Location = New System.Drawing.Point(25, 145)
        Me.fraAwards.Name = "fraAwards"
        Me.fraAwards.Size = New System.Drawing.Size(1014, 591)
        Me.fraAwards.TabIndex = 377
        Me.fraAwards.Visible = False
        '
        'cmbAwardsYear
        '
        Me.cmbAwardsYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAwardsYear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbAwardsYear.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAwardsYear.FormattingEnabled = True
        Me.cmbAwardsYear.Location = New System.Drawing.Point(438, 79)
        Me.cmbAwardsYear.Name = "cmbAwardsYear"
        Me.cmbAwardsYear.Size = New System.Drawing.Size(75, 22)
        Me.cmbAwardsYear.TabIndex = 282
        '
        'labAwardsLeague
        '
        Me.labAwardsLeague.AutoSize = True
        Me.labAwardsLeague.BackColor = System.Drawing.Color.Transparent
        Me.labAwardsLeague.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwardsLeague.ForeColor = System.Drawing.Color.White
        Me.labAwardsLeague.Location = New System.Drawing.Point(544, 51)
        Me.labAwardsLeague.Name = "labAwardsLeague"
        Me.labAwardsLeague.Size = New System.Drawing.Size(56, 16)
        Me.labAwardsLeague.TabIndex = 281
        Me.labAwardsLeague.Text = "League"
        '
        'labAwardTeam
        '
        Me.labAwardTeam.BackColor = System.Drawing.Color.Transparent
        Me.labAwardTeam.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwardTeam.ForeColor = System.Drawing.Color.White
        Me.labAwardTeam.Location = New System.Drawing.Point(536, 523)
        Me.labAwardTeam.Name = "labAwardTeam"
        Me.labAwardTeam.Size = New System.Drawing.Size(453, 32)
        Me.labAwardTeam.TabIndex = 280
        Me.labAwardTeam.Text = "Teamname"
        Me.labAwardTeam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAwardPlayer
        '
        Me.labAwardPlayer.BackColor = System.Drawing.Color.Transparent
        Me.labAwardPlayer.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwardPlayer.ForeColor = System.Drawing.Color.Yellow
        Me.labAwardPlayer.Location = New System.Drawing.Point(536, 491)
        Me.labAwardPlayer.Name = "labAwardPlayer"
        Me.labAwardPlayer.Size = New System.Drawing.Size(453, 32)
        Me.labAwardPlayer.TabIndex = 279
        Me.labAwardPlayer.Text = "PlayerName"
        Me.labAwardPlayer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgAwardTeamLogo
        '
        Me.imgAwardTeamLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgAwardTeamLogo.Location = New System.Drawing.Point(897, 90)
        Me.imgAwardTeamLogo.Name = "imgAwardTeamLogo"
        Me.imgAwardTeamLogo.Size = New System.Drawing.Size(93, 93)
        Me.imgAwardTeamLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwardTeamLogo.TabIndex = 278
        Me.imgAwardTeamLogo.TabStop = False
        '
        'AwardsGrid
        '
        Me.AwardsGrid.AllowUserToAddRows = False
        Me.AwardsGrid.AllowUserToDeleteRows = False
        Me.AwardsGrid.AllowUserToResizeColumns = False
        Me.AwardsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle9A5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9A5.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9A5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9A5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.AwardsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9A5
        Me.AwardsGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.AwardsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AwardsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.AwardsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10A4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10A4.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle10A4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10A4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10A4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle10A4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10A4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AwardsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10A4
        Me.AwardsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13A5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13A5.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13A5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13A5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13A5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13A5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle13A5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AwardsGrid.DefaultCellStyle = DataGridViewCellStyle13A5
        Me.AwardsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.AwardsGrid.EnableHeadersVisualStyles = False
        Me.AwardsGrid.Location = New System.Drawing.Point(26, 141)
        Me.AwardsGrid.MultiSelect = False
        Me.AwardsGrid.Name = "AwardsGrid"
        Me.AwardsGrid.ReadOnly = True
        Me.AwardsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14A5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14A5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14A5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14A5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14A5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle14A5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14A5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AwardsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle14A5
        Me.AwardsGrid.RowHeadersVisible = False
        Me.AwardsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AwardsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AwardsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AwardsGrid.Size = New System.Drawing.Size(487, 400)
        Me.AwardsGrid.TabIndex = 277
        '
        'cmbAwardsLeagues
        '
        Me.cmbAwardsLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAwardsLeagues.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbAwardsLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAwardsLeagues.FormattingEnabled = True
        Me.cmbAwardsLeagues.Location = New System.Drawing.Point(129, 79)
        Me.cmbAwardsLeagues.Name = "cmbAwardsLeagues"
        Me.cmbAwardsLeagues.Size = New System.Drawing.Size(154, 22)
        Me.cmbAwardsLeagues.TabIndex = 273
        '
        'imgAwardBG
        '
        Me.imgAwardBG.BackColor = System.Drawing.Color.Transparent
        Me.imgAwardBG.Location = New System.Drawing.Point(530, 47)
        Me.imgAwardBG.Name = "imgAwardBG"
        Me.imgAwardBG.Size = New System.Drawing.Size(471, 500)
        Me.imgAwardBG.TabIndex = 276
        Me.imgAwardBG.TabStop = False
        '
        'AwardsGridSource
        '
        '
        'fraDraft
        '
        Me.fraDraft.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraDraft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraDraft.Controls.Add(Me.cmbDraftHistoryYear)
        Me.fraDraft.Controls.Add(Me.DraftGrid)
        Me.fraDraft.Controls.Add(Me.imgLeagueLogo5)
        Me.fraDraft.Location = New System.Drawing.Point(514, 66)
        Me.fraDraft.Name = "fraDraft"
        Me.fraDraft.Size = New System.Drawing.Size(1014, 591)
        Me.fraDraft.TabIndex = 378
        Me.fraDraft.Visible = False
        '
        'cmbDraftHistoryYear
        '
        Me.cmbDraftHistoryYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDraftHistoryYear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbDraftHistoryYear.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDraftHistoryYear.FormattingEnabled = True
        Me.cmbDraftHistoryYear.Location = New System.Drawing.Point(116, 79)
        Me.cmbDraftHistoryYear.Name = "cmbDraftHistoryYear"
        Me.cmbDraftHistoryYear.Size = New System.Drawing.Size(154, 22)
        Me.cmbDraftHistoryYear.TabIndex = 279
        '
        'DraftGrid
        '
        Me.DraftGrid.AllowUserToAddRows = False
        Me.DraftGrid.AllowUserToDeleteRows = False
        Me.DraftGrid.AllowUserToResizeColumns = False
        Me.DraftGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle9A6.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9A6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9A6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.DraftGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9A6
        Me.DraftGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.DraftGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DraftGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DraftGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10A5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10A5.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle10A5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10A5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10A5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle10A5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10A5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DraftGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10A5
        Me.DraftGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13A6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13A6.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13A6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13A6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13A6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13A6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle13A6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DraftGrid.DefaultCellStyle = DataGridViewCellStyle13A6
        Me.DraftGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DraftGrid.EnableHeadersVisualStyles = False
        Me.DraftGrid.Location = New System.Drawing.Point(21, 137)
        Me.DraftGrid.MultiSelect = False
        Me.DraftGrid.Name = "DraftGrid"
        Me.DraftGrid.ReadOnly = True
        Me.DraftGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14A6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14A6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14A6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14A6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14A6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle14A6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14A6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DraftGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle14A6
        Me.DraftGrid.RowHeadersVisible = False
        Me.DraftGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DraftGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DraftGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DraftGrid.Size = New System.Drawing.Size(821, 400)
        Me.DraftGrid.TabIndex = 277
        '
        'imgLeagueLogo5
        '
        Me.imgLeagueLogo5.BackColor = System.Drawing.Color.Transparent
        Me.imgLeagueLogo5.Location = New System.Drawing.Point(862, 128)
        Me.imgLeagueLogo5.Name = "imgLeagueLogo5"
        Me.imgLeagueLogo5.Size = New System.Drawing.Size(125, 125)
        Me.imgLeagueLogo5.TabIndex = 276
        Me.imgLeagueLogo5.TabStop = False
        '
        'DraftGridSource
        '
        '
        'fraPlayerQuery
        '
        Me.fraPlayerQuery.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.fraPlayerQuery.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraPlayerQuery.Controls.Add(Me.butGoPH)
        Me.fraPlayerQuery.Controls.Add(Me.butSearch)
        Me.fraPlayerQuery.Controls.Add(Me.txtLastName)
        Me.fraPlayerQuery.Controls.Add(Me.cmbHistoryPlayers)
        Me.fraPlayerQuery.Controls.Add(Me.QueryGrid)
        Me.fraPlayerQuery.Location = New System.Drawing.Point(679, 59)
        Me.fraPlayerQuery.Name = "fraPlayerQuery"
        Me.fraPlayerQuery.Size = New System.Drawing.Size(1014, 591)
        Me.fraPlayerQuery.TabIndex = 379
        Me.fraPlayerQuery.Visible = False
        '
        'butGoPH
        '
        Me.butGoPH.FlatAppearance.BorderSize = 0
        Me.butGoPH.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butGoPH.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butGoPH.Location = New System.Drawing.Point(763, 80)
        Me.butGoPH.Name = "butGoPH"
        Me.butGoPH.Size = New System.Drawing.Size(49, 21)
        Me.butGoPH.TabIndex = 282
        Me.butGoPH.Text = "Go"
        Me.butGoPH.UseVisualStyleBackColor = True
        '
        'butSearch
        '
        Me.butSearch.FlatAppearance.BorderSize = 0
        Me.butSearch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSearch.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSearch.Location = New System.Drawing.Point(291, 80)
        Me.butSearch.Name = "butSearch"
        Me.butSearch.Size = New System.Drawing.Size(101, 21)
        Me.butSearch.TabIndex = 281
        Me.butSearch.Text = "Search"
        Me.butSearch.UseVisualStyleBackColor = True
        '
        'txtLastName
        '
        Me.txtLastName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLastName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLastName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.Location = New System.Drawing.Point(150, 80)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(135, 20)
        Me.txtLastName.TabIndex = 280
        '
        'cmbHistoryPlayers
        '
        Me.cmbHistoryPlayers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHistoryPlayers.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbHistoryPlayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHistoryPlayers.FormattingEnabled = True
        Me.cmbHistoryPlayers.Location = New System.Drawing.Point(562, 80)
        Me.cmbHistoryPlayers.Name = "cmbHistoryPlayers"
        Me.cmbHistoryPlayers.Size = New System.Drawing.Size(192, 22)
        Me.cmbHistoryPlayers.TabIndex = 279
        '
        'QueryGrid
        '
        Me.QueryGrid.AllowUserToAddRows = False
        Me.QueryGrid.AllowUserToDeleteRows = False
        Me.QueryGrid.AllowUserToResizeColumns = False
        Me.QueryGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle9A7.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9A7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9A7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9A7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.QueryGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9A7
        Me.QueryGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.QueryGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.QueryGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.QueryGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10A6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10A6.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle10A6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10A6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10A6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle10A6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10A6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.QueryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10A6
        Me.QueryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13A7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13A7.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13A7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13A7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13A7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle13A7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle13A7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.QueryGrid.DefaultCellStyle = DataGridViewCellStyle13A7
        Me.QueryGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.QueryGrid.EnableHeadersVisualStyles = False
        Me.QueryGrid.Location = New System.Drawing.Point(27, 149)
        Me.QueryGrid.MultiSelect = False
        Me.QueryGrid.Name = "QueryGrid"
        Me.QueryGrid.ReadOnly = True
        Me.QueryGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14A7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14A7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14A7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14A7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14A7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle14A7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14A7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.QueryGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle14A7
        Me.QueryGrid.RowHeadersVisible = False
        Me.QueryGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.QueryGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.QueryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.QueryGrid.Size = New System.Drawing.Size(821, 400)
        Me.QueryGrid.TabIndex = 277
        '
        'QueryGridSource
        '
        '
        'frmAlmanac
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.butQuery)
        Me.Controls.Add(Me.butDraft)
        Me.Controls.Add(Me.butAwards)
        Me.Controls.Add(Me.butChamp)
        Me.Controls.Add(Me.butHistStand)
        Me.Controls.Add(Me.butPlayerRec)
        Me.Controls.Add(Me.butHOF)
        Me.Controls.Add(Me.butCoachRec)
        Me.Controls.Add(Me.fraPlayerQuery)
        Me.Controls.Add(Me.fraDraft)
        Me.Controls.Add(Me.fraChampions)
        Me.Controls.Add(Me.fraStandings)
        Me.Controls.Add(Me.fraHOF)
        Me.Controls.Add(Me.fraCoachRecords)
        Me.Controls.Add(Me.fraPlayerRecords)
        Me.Controls.Add(Me.fraAwards)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAlmanac"
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.fraPlayerRecords.ResumeLayout(False)
        CType(Me.PlayerRecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLeagueLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayerRecordsGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraCoachRecords.ResumeLayout(False)
        CType(Me.CoachRecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLeagueLogo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoachRecordsGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraHOF.ResumeLayout(False)
        Me.fraHOF.PerformLayout()
        CType(Me.HOFGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLeagueLogo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HOFGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraStandings.ResumeLayout(False)
        CType(Me.Conf2Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Conf1Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLeagueLogo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Conf1GridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Conf2GridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraChampions.ResumeLayout(False)
        CType(Me.imgChampLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChampsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChampsGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAwards.ResumeLayout(False)
        Me.fraAwards.PerformLayout()
        CType(Me.imgAwardTeamLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AwardsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwardBG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AwardsGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraDraft.ResumeLayout(False)
        CType(Me.DraftGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLeagueLogo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DraftGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraPlayerQuery.ResumeLayout(False)
        Me.fraPlayerQuery.PerformLayout()
        CType(Me.QueryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QueryGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
