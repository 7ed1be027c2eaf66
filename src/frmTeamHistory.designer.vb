<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeamHistory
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
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTeamHistory))
    Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Me.cmbTeams = New System.Windows.Forms.ComboBox
    Me.cmbLeagues = New System.Windows.Forms.ComboBox
    Me.imgTeamLogo = New System.Windows.Forms.PictureBox
    Me.butTransactions = New System.Windows.Forms.Button
    Me.butDraft = New System.Windows.Forms.Button
    Me.butAwards = New System.Windows.Forms.Button
    Me.butSeasons = New System.Windows.Forms.Button
    Me.butHistStand = New System.Windows.Forms.Button
    Me.butPlayerHistory = New System.Windows.Forms.Button
    Me.butPlayerRec = New System.Windows.Forms.Button
    Me.butCoachRec = New System.Windows.Forms.Button
    Me.PlayerRecordsGridSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.fraCoachRecords = New System.Windows.Forms.Panel
    Me.CoachRecordsGrid = New System.Windows.Forms.DataGridView
    Me.cmbCoachRecordsCategory = New System.Windows.Forms.ComboBox
    Me.fraPlayerRecords = New System.Windows.Forms.Panel
    Me.PlayerRecordsGrid = New System.Windows.Forms.DataGridView
    Me.cmbPlayerRecordsType = New System.Windows.Forms.ComboBox
    Me.cmbPlayerRecordsCategory = New System.Windows.Forms.ComboBox
    Me.CoachRecordsGridSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.fraPlayerHistory = New System.Windows.Forms.Panel
    Me.butGoPH = New System.Windows.Forms.Button
    Me.cmbPHStart = New System.Windows.Forms.ComboBox
    Me.PlayerHistoryGrid = New System.Windows.Forms.DataGridView
    Me.cmbPHEnd = New System.Windows.Forms.ComboBox
    Me.PlayerHistoryGridSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.fraWL = New System.Windows.Forms.Panel
    Me.WLGrid = New System.Windows.Forms.DataGridView
    Me.WLGridSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.fraRecap = New System.Windows.Forms.Panel
    Me.RecapGrid = New System.Windows.Forms.DataGridView
    Me.RecapGridSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.fraAwardWinners = New System.Windows.Forms.Panel
    Me.AwardGrid = New System.Windows.Forms.DataGridView
    Me.AwardGridSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.fraDraft = New System.Windows.Forms.Panel
    Me.DraftGrid = New System.Windows.Forms.DataGridView
    Me.DraftGridSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.fraTransactions = New System.Windows.Forms.Panel
    Me.TransactionsGrid = New System.Windows.Forms.DataGridView
    Me.TransactionsGridSource = New System.Windows.Forms.BindingSource(Me.components)
    CType(Me.imgTeamLogo, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PlayerRecordsGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fraCoachRecords.SuspendLayout()
    CType(Me.CoachRecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fraPlayerRecords.SuspendLayout()
    CType(Me.PlayerRecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CoachRecordsGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fraPlayerHistory.SuspendLayout()
    CType(Me.PlayerHistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PlayerHistoryGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fraWL.SuspendLayout()
    CType(Me.WLGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.WLGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fraRecap.SuspendLayout()
    CType(Me.RecapGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RecapGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fraAwardWinners.SuspendLayout()
    CType(Me.AwardGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.AwardGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fraDraft.SuspendLayout()
    CType(Me.DraftGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DraftGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fraTransactions.SuspendLayout()
    CType(Me.TransactionsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TransactionsGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'cmbTeams
    '
    Me.cmbTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbTeams.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.cmbTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmbTeams.FormattingEnabled = True
    Me.cmbTeams.Location = New System.Drawing.Point(514, 60)
    Me.cmbTeams.Name = "cmbTeams"
    Me.cmbTeams.Size = New System.Drawing.Size(173, 22)
    Me.cmbTeams.TabIndex = 255
    Me.cmbTeams.Visible = False
    '
    'cmbLeagues
    '
    Me.cmbLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbLeagues.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.cmbLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmbLeagues.FormattingEnabled = True
    Me.cmbLeagues.Location = New System.Drawing.Point(198, 60)
    Me.cmbLeagues.Name = "cmbLeagues"
    Me.cmbLeagues.Size = New System.Drawing.Size(173, 22)
    Me.cmbLeagues.TabIndex = 254
    Me.cmbLeagues.Visible = False
    '
    'imgTeamLogo
    '
    Me.imgTeamLogo.BackColor = System.Drawing.Color.Transparent
    Me.imgTeamLogo.Location = New System.Drawing.Point(949, 61)
    Me.imgTeamLogo.Name = "imgTeamLogo"
    Me.imgTeamLogo.Size = New System.Drawing.Size(50, 50)
    Me.imgTeamLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.imgTeamLogo.TabIndex = 253
    Me.imgTeamLogo.TabStop = False
    '
    'butTransactions
    '
    Me.butTransactions.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
    Me.butTransactions.BackgroundImage = CType(resources.GetObject("butTransactions.BackgroundImage"), System.Drawing.Image)
    Me.butTransactions.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
    Me.butTransactions.FlatAppearance.BorderSize = 0
    Me.butTransactions.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.butTransactions.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
    Me.butTransactions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.butTransactions.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.butTransactions.ForeColor = System.Drawing.Color.White
    Me.butTransactions.Location = New System.Drawing.Point(904, 12)
    Me.butTransactions.Name = "butTransactions"
    Me.butTransactions.Size = New System.Drawing.Size(106, 30)
    Me.butTransactions.TabIndex = 289
    Me.butTransactions.UseVisualStyleBackColor = False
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
    Me.butDraft.TabIndex = 288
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
    Me.butAwards.TabIndex = 287
    Me.butAwards.UseVisualStyleBackColor = False
    '
    'butSeasons
    '
    Me.butSeasons.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
    Me.butSeasons.BackgroundImage = CType(resources.GetObject("butSeasons.BackgroundImage"), System.Drawing.Image)
    Me.butSeasons.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
    Me.butSeasons.FlatAppearance.BorderSize = 0
    Me.butSeasons.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.butSeasons.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
    Me.butSeasons.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.butSeasons.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.butSeasons.ForeColor = System.Drawing.Color.White
    Me.butSeasons.Location = New System.Drawing.Point(651, 12)
    Me.butSeasons.Name = "butSeasons"
    Me.butSeasons.Size = New System.Drawing.Size(84, 30)
    Me.butSeasons.TabIndex = 286
    Me.butSeasons.UseVisualStyleBackColor = False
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
    Me.butHistStand.TabIndex = 285
    Me.butHistStand.UseVisualStyleBackColor = False
    '
    'butPlayerHistory
    '
    Me.butPlayerHistory.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
    Me.butPlayerHistory.BackgroundImage = CType(resources.GetObject("butPlayerHistory.BackgroundImage"), System.Drawing.Image)
    Me.butPlayerHistory.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
    Me.butPlayerHistory.FlatAppearance.BorderSize = 0
    Me.butPlayerHistory.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.butPlayerHistory.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
    Me.butPlayerHistory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.butPlayerHistory.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.butPlayerHistory.ForeColor = System.Drawing.Color.White
    Me.butPlayerHistory.Location = New System.Drawing.Point(418, 12)
    Me.butPlayerHistory.Name = "butPlayerHistory"
    Me.butPlayerHistory.Size = New System.Drawing.Size(96, 30)
    Me.butPlayerHistory.TabIndex = 284
    Me.butPlayerHistory.UseVisualStyleBackColor = False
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
    Me.butPlayerRec.TabIndex = 283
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
    Me.butCoachRec.TabIndex = 282
    Me.butCoachRec.UseVisualStyleBackColor = False
    '
    'fraCoachRecords
    '
    Me.fraCoachRecords.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.fraCoachRecords.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.fraCoachRecords.Controls.Add(Me.CoachRecordsGrid)
    Me.fraCoachRecords.Controls.Add(Me.cmbCoachRecordsCategory)
    Me.fraCoachRecords.Location = New System.Drawing.Point(84, 374)
    Me.fraCoachRecords.Name = "fraCoachRecords"
    Me.fraCoachRecords.Size = New System.Drawing.Size(1014, 591)
    Me.fraCoachRecords.TabIndex = 375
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
    DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle23.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.White
    DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.CoachRecordsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
    Me.CoachRecordsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle25.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.CoachRecordsGrid.DefaultCellStyle = DataGridViewCellStyle25
    Me.CoachRecordsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    Me.CoachRecordsGrid.EnableHeadersVisualStyles = False
    Me.CoachRecordsGrid.Location = New System.Drawing.Point(21, 155)
    Me.CoachRecordsGrid.MultiSelect = False
    Me.CoachRecordsGrid.Name = "CoachRecordsGrid"
    Me.CoachRecordsGrid.ReadOnly = True
    Me.CoachRecordsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.CoachRecordsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
    Me.CoachRecordsGrid.RowHeadersVisible = False
    Me.CoachRecordsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.CoachRecordsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.CoachRecordsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.CoachRecordsGrid.Size = New System.Drawing.Size(821, 400)
    Me.CoachRecordsGrid.TabIndex = 277
    '
    'cmbCoachRecordsCategory
    '
    Me.cmbCoachRecordsCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbCoachRecordsCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.cmbCoachRecordsCategory.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmbCoachRecordsCategory.FormattingEnabled = True
    Me.cmbCoachRecordsCategory.Location = New System.Drawing.Point(214, 88)
    Me.cmbCoachRecordsCategory.Name = "cmbCoachRecordsCategory"
    Me.cmbCoachRecordsCategory.Size = New System.Drawing.Size(154, 22)
    Me.cmbCoachRecordsCategory.TabIndex = 274
    '
    'fraPlayerRecords
    '
    Me.fraPlayerRecords.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.fraPlayerRecords.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.fraPlayerRecords.Controls.Add(Me.PlayerRecordsGrid)
    Me.fraPlayerRecords.Controls.Add(Me.cmbPlayerRecordsType)
    Me.fraPlayerRecords.Controls.Add(Me.cmbPlayerRecordsCategory)
    Me.fraPlayerRecords.Location = New System.Drawing.Point(43, 410)
    Me.fraPlayerRecords.Name = "fraPlayerRecords"
    Me.fraPlayerRecords.Size = New System.Drawing.Size(1014, 591)
    Me.fraPlayerRecords.TabIndex = 374
    Me.fraPlayerRecords.Visible = False
    '
    'PlayerRecordsGrid
    '
    Me.PlayerRecordsGrid.AllowUserToAddRows = False
    Me.PlayerRecordsGrid.AllowUserToDeleteRows = False
    Me.PlayerRecordsGrid.AllowUserToResizeColumns = False
    Me.PlayerRecordsGrid.AllowUserToResizeRows = False
    DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
    DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    Me.PlayerRecordsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
    Me.PlayerRecordsGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    Me.PlayerRecordsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.PlayerRecordsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.PlayerRecordsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
    DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.PlayerRecordsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
    Me.PlayerRecordsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.PlayerRecordsGrid.DefaultCellStyle = DataGridViewCellStyle12
    Me.PlayerRecordsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    Me.PlayerRecordsGrid.EnableHeadersVisualStyles = False
    Me.PlayerRecordsGrid.Location = New System.Drawing.Point(21, 155)
    Me.PlayerRecordsGrid.MultiSelect = False
    Me.PlayerRecordsGrid.Name = "PlayerRecordsGrid"
    Me.PlayerRecordsGrid.ReadOnly = True
    Me.PlayerRecordsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.PlayerRecordsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
    Me.PlayerRecordsGrid.RowHeadersVisible = False
    Me.PlayerRecordsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.PlayerRecordsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.PlayerRecordsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.PlayerRecordsGrid.Size = New System.Drawing.Size(821, 400)
    Me.PlayerRecordsGrid.TabIndex = 277
    '
    'cmbPlayerRecordsType
    '
    Me.cmbPlayerRecordsType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbPlayerRecordsType.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.cmbPlayerRecordsType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmbPlayerRecordsType.FormattingEnabled = True
    Me.cmbPlayerRecordsType.Location = New System.Drawing.Point(514, 92)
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
    Me.cmbPlayerRecordsCategory.Location = New System.Drawing.Point(213, 92)
    Me.cmbPlayerRecordsCategory.Name = "cmbPlayerRecordsCategory"
    Me.cmbPlayerRecordsCategory.Size = New System.Drawing.Size(154, 22)
    Me.cmbPlayerRecordsCategory.TabIndex = 274
    '
    'fraPlayerHistory
    '
    Me.fraPlayerHistory.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.fraPlayerHistory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.fraPlayerHistory.Controls.Add(Me.butGoPH)
    Me.fraPlayerHistory.Controls.Add(Me.cmbPHStart)
    Me.fraPlayerHistory.Controls.Add(Me.PlayerHistoryGrid)
    Me.fraPlayerHistory.Controls.Add(Me.cmbPHEnd)
    Me.fraPlayerHistory.Location = New System.Drawing.Point(119, 321)
    Me.fraPlayerHistory.Name = "fraPlayerHistory"
    Me.fraPlayerHistory.Size = New System.Drawing.Size(1014, 591)
    Me.fraPlayerHistory.TabIndex = 376
    Me.fraPlayerHistory.Visible = False
    '
    'butGoPH
    '
    Me.butGoPH.FlatAppearance.BorderSize = 0
    Me.butGoPH.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.butGoPH.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
    Me.butGoPH.Location = New System.Drawing.Point(675, 92)
    Me.butGoPH.Name = "butGoPH"
    Me.butGoPH.Size = New System.Drawing.Size(101, 21)
    Me.butGoPH.TabIndex = 282
    Me.butGoPH.Text = "Continue"
    Me.butGoPH.UseVisualStyleBackColor = True
    '
    'cmbPHStart
    '
    Me.cmbPHStart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbPHStart.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.cmbPHStart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmbPHStart.FormattingEnabled = True
    Me.cmbPHStart.Location = New System.Drawing.Point(185, 91)
    Me.cmbPHStart.Name = "cmbPHStart"
    Me.cmbPHStart.Size = New System.Drawing.Size(87, 22)
    Me.cmbPHStart.TabIndex = 278
    '
    'PlayerHistoryGrid
    '
    Me.PlayerHistoryGrid.AllowUserToAddRows = False
    Me.PlayerHistoryGrid.AllowUserToDeleteRows = False
    Me.PlayerHistoryGrid.AllowUserToResizeColumns = False
    Me.PlayerHistoryGrid.AllowUserToResizeRows = False
    DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
    DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    Me.PlayerHistoryGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
    Me.PlayerHistoryGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    Me.PlayerHistoryGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.PlayerHistoryGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.PlayerHistoryGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.PlayerHistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.PlayerHistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.PlayerHistoryGrid.DefaultCellStyle = DataGridViewCellStyle2
    Me.PlayerHistoryGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    Me.PlayerHistoryGrid.EnableHeadersVisualStyles = False
    Me.PlayerHistoryGrid.Location = New System.Drawing.Point(21, 155)
    Me.PlayerHistoryGrid.MultiSelect = False
    Me.PlayerHistoryGrid.Name = "PlayerHistoryGrid"
    Me.PlayerHistoryGrid.ReadOnly = True
    Me.PlayerHistoryGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.PlayerHistoryGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
    Me.PlayerHistoryGrid.RowHeadersVisible = False
    Me.PlayerHistoryGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.PlayerHistoryGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.PlayerHistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.PlayerHistoryGrid.Size = New System.Drawing.Size(821, 400)
    Me.PlayerHistoryGrid.TabIndex = 277
    '
    'cmbPHEnd
    '
    Me.cmbPHEnd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbPHEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.cmbPHEnd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmbPHEnd.FormattingEnabled = True
    Me.cmbPHEnd.Location = New System.Drawing.Point(502, 91)
    Me.cmbPHEnd.Name = "cmbPHEnd"
    Me.cmbPHEnd.Size = New System.Drawing.Size(87, 22)
    Me.cmbPHEnd.TabIndex = 274
    '
    'fraWL
    '
    Me.fraWL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.fraWL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.fraWL.Controls.Add(Me.WLGrid)
    Me.fraWL.Location = New System.Drawing.Point(167, 273)
    Me.fraWL.Name = "fraWL"
    Me.fraWL.Size = New System.Drawing.Size(1014, 591)
    Me.fraWL.TabIndex = 377
    Me.fraWL.Visible = False
    '
    'WLGrid
    '
    Me.WLGrid.AllowUserToAddRows = False
    Me.WLGrid.AllowUserToDeleteRows = False
    Me.WLGrid.AllowUserToResizeColumns = False
    Me.WLGrid.AllowUserToResizeRows = False
    DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
    DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    Me.WLGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
    Me.WLGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    Me.WLGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.WLGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.WLGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle24.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.White
    DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.WLGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
    Me.WLGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.WLGrid.DefaultCellStyle = DataGridViewCellStyle6
    Me.WLGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    Me.WLGrid.EnableHeadersVisualStyles = False
    Me.WLGrid.Location = New System.Drawing.Point(21, 155)
    Me.WLGrid.MultiSelect = False
    Me.WLGrid.Name = "WLGrid"
    Me.WLGrid.ReadOnly = True
    Me.WLGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.WLGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
    Me.WLGrid.RowHeadersVisible = False
    Me.WLGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.WLGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.WLGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.WLGrid.Size = New System.Drawing.Size(821, 400)
    Me.WLGrid.TabIndex = 277
    '
    'fraRecap
    '
    Me.fraRecap.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.fraRecap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.fraRecap.Controls.Add(Me.RecapGrid)
    Me.fraRecap.Location = New System.Drawing.Point(213, 221)
    Me.fraRecap.Name = "fraRecap"
    Me.fraRecap.Size = New System.Drawing.Size(1014, 591)
    Me.fraRecap.TabIndex = 378
    Me.fraRecap.Visible = False
    '
    'RecapGrid
    '
    Me.RecapGrid.AllowUserToAddRows = False
    Me.RecapGrid.AllowUserToDeleteRows = False
    Me.RecapGrid.AllowUserToResizeColumns = False
    Me.RecapGrid.AllowUserToResizeRows = False
    DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
    DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    Me.RecapGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
    Me.RecapGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    Me.RecapGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.RecapGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.RecapGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.White
    DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.RecapGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
    Me.RecapGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.RecapGrid.DefaultCellStyle = DataGridViewCellStyle19
    Me.RecapGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    Me.RecapGrid.EnableHeadersVisualStyles = False
    Me.RecapGrid.Location = New System.Drawing.Point(21, 155)
    Me.RecapGrid.MultiSelect = False
    Me.RecapGrid.Name = "RecapGrid"
    Me.RecapGrid.ReadOnly = True
    Me.RecapGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.RecapGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
    Me.RecapGrid.RowHeadersVisible = False
    Me.RecapGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.RecapGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.RecapGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.RecapGrid.Size = New System.Drawing.Size(821, 400)
    Me.RecapGrid.TabIndex = 277
    '
    'fraAwardWinners
    '
    Me.fraAwardWinners.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.fraAwardWinners.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.fraAwardWinners.Controls.Add(Me.AwardGrid)
    Me.fraAwardWinners.Location = New System.Drawing.Point(342, 172)
    Me.fraAwardWinners.Name = "fraAwardWinners"
    Me.fraAwardWinners.Size = New System.Drawing.Size(1014, 591)
    Me.fraAwardWinners.TabIndex = 379
    Me.fraAwardWinners.Visible = False
    '
    'AwardGrid
    '
    Me.AwardGrid.AllowUserToAddRows = False
    Me.AwardGrid.AllowUserToDeleteRows = False
    Me.AwardGrid.AllowUserToResizeColumns = False
    Me.AwardGrid.AllowUserToResizeRows = False
    DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
    DataGridViewCellStyle27.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    Me.AwardGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle27
    Me.AwardGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    Me.AwardGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.AwardGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.AwardGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle28.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.White
    DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.AwardGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
    Me.AwardGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle29.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.AwardGrid.DefaultCellStyle = DataGridViewCellStyle29
    Me.AwardGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    Me.AwardGrid.EnableHeadersVisualStyles = False
    Me.AwardGrid.Location = New System.Drawing.Point(21, 155)
    Me.AwardGrid.MultiSelect = False
    Me.AwardGrid.Name = "AwardGrid"
    Me.AwardGrid.ReadOnly = True
    Me.AwardGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.AwardGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
    Me.AwardGrid.RowHeadersVisible = False
    Me.AwardGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.AwardGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.AwardGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.AwardGrid.Size = New System.Drawing.Size(821, 400)
    Me.AwardGrid.TabIndex = 277
    '
    'fraDraft
    '
    Me.fraDraft.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.fraDraft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.fraDraft.Controls.Add(Me.DraftGrid)
    Me.fraDraft.Location = New System.Drawing.Point(458, 134)
    Me.fraDraft.Name = "fraDraft"
    Me.fraDraft.Size = New System.Drawing.Size(1014, 591)
    Me.fraDraft.TabIndex = 380
    Me.fraDraft.Visible = False
    '
    'DraftGrid
    '
    Me.DraftGrid.AllowUserToAddRows = False
    Me.DraftGrid.AllowUserToDeleteRows = False
    Me.DraftGrid.AllowUserToResizeColumns = False
    Me.DraftGrid.AllowUserToResizeRows = False
    DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
    DataGridViewCellStyle31.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle31.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    Me.DraftGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle31
    Me.DraftGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    Me.DraftGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DraftGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.DraftGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle32.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.White
    DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DraftGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
    Me.DraftGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DraftGrid.DefaultCellStyle = DataGridViewCellStyle4
    Me.DraftGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    Me.DraftGrid.EnableHeadersVisualStyles = False
    Me.DraftGrid.Location = New System.Drawing.Point(21, 155)
    Me.DraftGrid.MultiSelect = False
    Me.DraftGrid.Name = "DraftGrid"
    Me.DraftGrid.ReadOnly = True
    Me.DraftGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DraftGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
    Me.DraftGrid.RowHeadersVisible = False
    Me.DraftGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.DraftGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.DraftGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.DraftGrid.Size = New System.Drawing.Size(821, 400)
    Me.DraftGrid.TabIndex = 277
    '
    'fraTransactions
    '
    Me.fraTransactions.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.fraTransactions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.fraTransactions.Controls.Add(Me.TransactionsGrid)
    Me.fraTransactions.Location = New System.Drawing.Point(514, 117)
    Me.fraTransactions.Name = "fraTransactions"
    Me.fraTransactions.Size = New System.Drawing.Size(1014, 591)
    Me.fraTransactions.TabIndex = 381
    Me.fraTransactions.Visible = False
    '
    'TransactionsGrid
    '
    Me.TransactionsGrid.AllowUserToAddRows = False
    Me.TransactionsGrid.AllowUserToDeleteRows = False
    Me.TransactionsGrid.AllowUserToResizeColumns = False
    Me.TransactionsGrid.AllowUserToResizeRows = False
    DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
    DataGridViewCellStyle34.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle34.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
    DataGridViewCellStyle34.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    Me.TransactionsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle34
    Me.TransactionsGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    Me.TransactionsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TransactionsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.TransactionsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle35.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.White
    DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.TransactionsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle35
    Me.TransactionsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle36.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle36.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
    DataGridViewCellStyle36.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
    DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.TransactionsGrid.DefaultCellStyle = DataGridViewCellStyle36
    Me.TransactionsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    Me.TransactionsGrid.EnableHeadersVisualStyles = False
    Me.TransactionsGrid.Location = New System.Drawing.Point(21, 155)
    Me.TransactionsGrid.MultiSelect = False
    Me.TransactionsGrid.Name = "TransactionsGrid"
    Me.TransactionsGrid.ReadOnly = True
    Me.TransactionsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.TransactionsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
    Me.TransactionsGrid.RowHeadersVisible = False
    Me.TransactionsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.TransactionsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.TransactionsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.TransactionsGrid.Size = New System.Drawing.Size(821, 400)
    Me.TransactionsGrid.TabIndex = 277
    '
    'frmTeamHistory
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
    Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.ClientSize = New System.Drawing.Size(1014, 591)
    Me.Controls.Add(Me.butTransactions)
    Me.Controls.Add(Me.butDraft)
    Me.Controls.Add(Me.butAwards)
    Me.Controls.Add(Me.cmbTeams)
    Me.Controls.Add(Me.butSeasons)
    Me.Controls.Add(Me.cmbLeagues)
    Me.Controls.Add(Me.butHistStand)
    Me.Controls.Add(Me.butPlayerHistory)
    Me.Controls.Add(Me.butPlayerRec)
    Me.Controls.Add(Me.butCoachRec)
    Me.Controls.Add(Me.imgTeamLogo)
    Me.Controls.Add(Me.fraPlayerRecords)
    Me.Controls.Add(Me.fraCoachRecords)
    Me.Controls.Add(Me.fraPlayerHistory)
    Me.Controls.Add(Me.fraWL)
    Me.Controls.Add(Me.fraRecap)
    Me.Controls.Add(Me.fraAwardWinners)
    Me.Controls.Add(Me.fraDraft)
    Me.Controls.Add(Me.fraTransactions)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Location = New System.Drawing.Point(-1000, -1000)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmTeamHistory"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    CType(Me.imgTeamLogo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PlayerRecordsGridSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fraCoachRecords.ResumeLayout(False)
    CType(Me.CoachRecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fraPlayerRecords.ResumeLayout(False)
    CType(Me.PlayerRecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CoachRecordsGridSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fraPlayerHistory.ResumeLayout(False)
    CType(Me.PlayerHistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PlayerHistoryGridSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fraWL.ResumeLayout(False)
    CType(Me.WLGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.WLGridSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fraRecap.ResumeLayout(False)
    CType(Me.RecapGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RecapGridSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fraAwardWinners.ResumeLayout(False)
    CType(Me.AwardGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.AwardGridSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fraDraft.ResumeLayout(False)
    CType(Me.DraftGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.DraftGridSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fraTransactions.ResumeLayout(False)
    CType(Me.TransactionsGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TransactionsGridSource, System.ComponentModel.ISupportInitialize).EndInit()
    ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
    Me.MdiParent = frmBackground
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents cmbTeams As System.Windows.Forms.ComboBox
  Friend WithEvents cmbLeagues As System.Windows.Forms.ComboBox
  Friend WithEvents imgTeamLogo As System.Windows.Forms.PictureBox
  Friend WithEvents butTransactions As System.Windows.Forms.Button
  Friend WithEvents butDraft As System.Windows.Forms.Button
  Friend WithEvents butAwards As System.Windows.Forms.Button
  Friend WithEvents butSeasons As System.Windows.Forms.Button
  Friend WithEvents butHistStand As System.Windows.Forms.Button
  Friend WithEvents butPlayerHistory As System.Windows.Forms.Button
  Friend WithEvents butPlayerRec As System.Windows.Forms.Button
  Friend WithEvents butCoachRec As System.Windows.Forms.Button
  Friend WithEvents PlayerRecordsGridSource As System.Windows.Forms.BindingSource
  Friend WithEvents fraCoachRecords As System.Windows.Forms.Panel
  Friend WithEvents CoachRecordsGrid As System.Windows.Forms.DataGridView
  Friend WithEvents cmbCoachRecordsCategory As System.Windows.Forms.ComboBox
  Friend WithEvents fraPlayerRecords As System.Windows.Forms.Panel
  Friend WithEvents PlayerRecordsGrid As System.Windows.Forms.DataGridView
  Friend WithEvents cmbPlayerRecordsType As System.Windows.Forms.ComboBox
  Friend WithEvents cmbPlayerRecordsCategory As System.Windows.Forms.ComboBox
  Friend WithEvents CoachRecordsGridSource As System.Windows.Forms.BindingSource
  Friend WithEvents fraPlayerHistory As System.Windows.Forms.Panel
  Friend WithEvents cmbPHStart As System.Windows.Forms.ComboBox
  Friend WithEvents PlayerHistoryGrid As System.Windows.Forms.DataGridView
  Friend WithEvents cmbPHEnd As System.Windows.Forms.ComboBox
  Friend WithEvents PlayerHistoryGridSource As System.Windows.Forms.BindingSource
  Friend WithEvents butGoPH As System.Windows.Forms.Button
  Friend WithEvents fraWL As System.Windows.Forms.Panel
  Friend WithEvents WLGrid As System.Windows.Forms.DataGridView
  Friend WithEvents WLGridSource As System.Windows.Forms.BindingSource
  Friend WithEvents fraRecap As System.Windows.Forms.Panel
  Friend WithEvents RecapGrid As System.Windows.Forms.DataGridView
  Friend WithEvents RecapGridSource As System.Windows.Forms.BindingSource
  Friend WithEvents fraAwardWinners As System.Windows.Forms.Panel
  Friend WithEvents AwardGrid As System.Windows.Forms.DataGridView
  Friend WithEvents AwardGridSource As System.Windows.Forms.BindingSource
  Friend WithEvents fraDraft As System.Windows.Forms.Panel
  Friend WithEvents DraftGrid As System.Windows.Forms.DataGridView
  Friend WithEvents DraftGridSource As System.Windows.Forms.BindingSource
  Friend WithEvents fraTransactions As System.Windows.Forms.Panel
  Friend WithEvents TransactionsGrid As System.Windows.Forms.DataGridView
  Friend WithEvents TransactionsGridSource As System.Windows.Forms.BindingSource
End Class
