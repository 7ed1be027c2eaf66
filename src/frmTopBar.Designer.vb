<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTopBar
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTopBar))
        Me.butLoad = New System.Windows.Forms.Button()
        Me.butCreate = New System.Windows.Forms.Button()
        Me.butSave = New System.Windows.Forms.Button()
        Me.butOptions = New System.Windows.Forms.Button()
        Me.butDelete = New System.Windows.Forms.Button()
        Me.butHelp = New System.Windows.Forms.Button()
        Me.butSound = New System.Windows.Forms.Button()
        Me.butCredits = New System.Windows.Forms.Button()
        Me.butWeb = New System.Windows.Forms.Button()
        Me.butMain = New System.Windows.Forms.Button()
        Me.cmbUser = New System.Windows.Forms.ComboBox()
        Me.butAdvance = New System.Windows.Forms.Button()
        Me.labCurrentDate = New System.Windows.Forms.Label()
        Me.butAction = New System.Windows.Forms.Button()
        Me.butPlaySim = New System.Windows.Forms.Button()
        Me.butOffice = New System.Windows.Forms.Button()
        Me.butStaff = New System.Windows.Forms.Button()
        Me.butRoster = New System.Windows.Forms.Button()
        Me.butSchedule = New System.Windows.Forms.Button()
        Me.butTeamInfo = New System.Windows.Forms.Button()
        Me.butStandings = New System.Windows.Forms.Button()
        Me.butLeaders = New System.Windows.Forms.Button()
        Me.butNews = New System.Windows.Forms.Button()
        Me.butLeagueFinances = New System.Windows.Forms.Button()
        Me.butAlmanac = New System.Windows.Forms.Button()
        Me.butSearch = New System.Windows.Forms.Button()
        Me.imgSmallLogo = New System.Windows.Forms.PictureBox()
        Me.labRecord = New System.Windows.Forms.Label()
        Me.labPlace = New System.Windows.Forms.Label()
        Me.butClipboard = New System.Windows.Forms.Button()
        Me.imgBox = New System.Windows.Forms.PictureBox()
        Me.imgAdvanceDisabled = New System.Windows.Forms.PictureBox()
        Me.imgPlaySimDisabled = New System.Windows.Forms.PictureBox()
        Me.ImageTips = New System.Windows.Forms.ImageList(Me.components)
        Me.butTeamHistory = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.imgSmallLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAdvanceDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlaySimDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butLoad
        '
        Me.butLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butLoad.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butLoad.FlatAppearance.BorderSize = 0
        Me.butLoad.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butLoad.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butLoad.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butLoad.ForeColor = System.Drawing.Color.White
        Me.butLoad.Location = New System.Drawing.Point(166, 15)
        Me.butLoad.Name = "butLoad"
        Me.butLoad.Size = New System.Drawing.Size(37, 24)
        Me.butLoad.TabIndex = 0
        Me.butLoad.Text = "Load"
        Me.butLoad.UseVisualStyleBackColor = False
        '
        'butCreate
        '
        Me.butCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCreate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCreate.FlatAppearance.BorderSize = 0
        Me.butCreate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butCreate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butCreate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCreate.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCreate.ForeColor = System.Drawing.Color.White
        Me.butCreate.Location = New System.Drawing.Point(122, 15)
        Me.butCreate.Name = "butCreate"
        Me.butCreate.Size = New System.Drawing.Size(44, 24)
        Me.butCreate.TabIndex = 1
        Me.butCreate.Text = "New"
        Me.butCreate.UseVisualStyleBackColor = False
        '
        'butSave
        '
        Me.butSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSave.FlatAppearance.BorderSize = 0
        Me.butSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butSave.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSave.ForeColor = System.Drawing.Color.White
        Me.butSave.Location = New System.Drawing.Point(203, 15)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(44, 24)
        Me.butSave.TabIndex = 2
        Me.butSave.Text = "Save"
        Me.butSave.UseVisualStyleBackColor = False
        '
        'butOptions
        '
        Me.butOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butOptions.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butOptions.FlatAppearance.BorderSize = 0
        Me.butOptions.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butOptions.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butOptions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butOptions.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOptions.ForeColor = System.Drawing.Color.White
        Me.butOptions.Location = New System.Drawing.Point(291, 15)
        Me.butOptions.Name = "butOptions"
        Me.butOptions.Size = New System.Drawing.Size(54, 24)
        Me.butOptions.TabIndex = 4
        Me.butOptions.Text = "Options"
        Me.butOptions.UseVisualStyleBackColor = False
        '
        'butDelete
        '
        Me.butDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butDelete.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butDelete.FlatAppearance.BorderSize = 0
        Me.butDelete.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butDelete.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDelete.ForeColor = System.Drawing.Color.White
        Me.butDelete.Location = New System.Drawing.Point(247, 15)
        Me.butDelete.Name = "butDelete"
        Me.butDelete.Size = New System.Drawing.Size(44, 24)
        Me.butDelete.TabIndex = 3
        Me.butDelete.Text = "Delete"
        Me.butDelete.UseVisualStyleBackColor = False
        '
        'butHelp
        '
        Me.butHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butHelp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butHelp.FlatAppearance.BorderSize = 0
        Me.butHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butHelp.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butHelp.ForeColor = System.Drawing.Color.White
        Me.butHelp.Location = New System.Drawing.Point(407, 15)
        Me.butHelp.Name = "butHelp"
        Me.butHelp.Size = New System.Drawing.Size(41, 24)
        Me.butHelp.TabIndex = 6
        Me.butHelp.Text = "Help"
        Me.butHelp.UseVisualStyleBackColor = False
        '
        'butSound
        '
        Me.butSound.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSound.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSound.FlatAppearance.BorderSize = 0
        Me.butSound.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butSound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butSound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butSound.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSound.ForeColor = System.Drawing.Color.White
        Me.butSound.Location = New System.Drawing.Point(345, 15)
        Me.butSound.Name = "butSound"
        Me.butSound.Size = New System.Drawing.Size(62, 24)
        Me.butSound.TabIndex = 5
        Me.butSound.Text = "Sound On"
        Me.butSound.UseVisualStyleBackColor = False
        '
        'butCredits
        '
        Me.butCredits.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCredits.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCredits.FlatAppearance.BorderSize = 0
        Me.butCredits.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butCredits.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butCredits.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCredits.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCredits.ForeColor = System.Drawing.Color.White
        Me.butCredits.Location = New System.Drawing.Point(488, 15)
        Me.butCredits.Name = "butCredits"
        Me.butCredits.Size = New System.Drawing.Size(54, 24)
        Me.butCredits.TabIndex = 8
        Me.butCredits.Text = "Credits"
        Me.butCredits.UseVisualStyleBackColor = False
        '
        'butWeb
        '
        Me.butWeb.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butWeb.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butWeb.FlatAppearance.BorderSize = 0
        Me.butWeb.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butWeb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butWeb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butWeb.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butWeb.ForeColor = System.Drawing.Color.White
        Me.butWeb.Location = New System.Drawing.Point(448, 15)
        Me.butWeb.Name = "butWeb"
        Me.butWeb.Size = New System.Drawing.Size(40, 24)
        Me.butWeb.TabIndex = 7
        Me.butWeb.Text = "Web"
        Me.butWeb.UseVisualStyleBackColor = False
        '
        'butMain
        '
        Me.butMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butMain.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butMain.FlatAppearance.BorderSize = 0
        Me.butMain.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butMain.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butMain.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butMain.Location = New System.Drawing.Point(928, 11)
        Me.butMain.Name = "butMain"
        Me.butMain.Size = New System.Drawing.Size(70, 24)
        Me.butMain.TabIndex = 9
        Me.butMain.Text = "Main Menu"
        Me.butMain.UseVisualStyleBackColor = False
        '
        'cmbUser
        '
        Me.cmbUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUser.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUser.FormattingEnabled = True
        Me.cmbUser.Location = New System.Drawing.Point(587, 15)
        Me.cmbUser.Name = "cmbUser"
        Me.cmbUser.Size = New System.Drawing.Size(216, 22)
        Me.cmbUser.TabIndex = 30
        Me.cmbUser.Visible = False
        '
        'butAdvance
        '
        Me.butAdvance.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butAdvance.BackgroundImage = CType(resources.GetObject("butAdvance.BackgroundImage"), System.Drawing.Image)
        Me.butAdvance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butAdvance.Enabled = False
        Me.butAdvance.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butAdvance.FlatAppearance.BorderSize = 0
        Me.butAdvance.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butAdvance.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butAdvance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butAdvance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAdvance.ForeColor = System.Drawing.Color.White
        Me.butAdvance.Image = CType(resources.GetObject("butAdvance.Image"), System.Drawing.Image)
        Me.butAdvance.Location = New System.Drawing.Point(165, 73)
        Me.butAdvance.Name = "butAdvance"
        Me.butAdvance.Size = New System.Drawing.Size(29, 21)
        Me.butAdvance.TabIndex = 32
        Me.butAdvance.UseVisualStyleBackColor = False
        Me.butAdvance.Visible = False
        '
        'labCurrentDate
        '
        Me.labCurrentDate.AutoSize = True
        Me.labCurrentDate.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labCurrentDate.Location = New System.Drawing.Point(163, 51)
        Me.labCurrentDate.Name = "labCurrentDate"
        Me.labCurrentDate.Size = New System.Drawing.Size(73, 14)
        Me.labCurrentDate.TabIndex = 34
        Me.labCurrentDate.Text = "mm/dd/yyyy"
        Me.labCurrentDate.Visible = False
        '
        'butAction
        '
        Me.butAction.Enabled = False
        Me.butAction.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butAction.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAction.Location = New System.Drawing.Point(195, 70)
        Me.butAction.Name = "butAction"
        Me.butAction.Size = New System.Drawing.Size(99, 26)
        Me.butAction.TabIndex = 35
        Me.butAction.UseVisualStyleBackColor = True
        Me.butAction.Visible = False
        '
        'butPlaySim
        '
        Me.butPlaySim.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butPlaySim.BackgroundImage = CType(resources.GetObject("butPlaySim.BackgroundImage"), System.Drawing.Image)
        Me.butPlaySim.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butPlaySim.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butPlaySim.FlatAppearance.BorderSize = 0
        Me.butPlaySim.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butPlaySim.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butPlaySim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPlaySim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPlaySim.ForeColor = System.Drawing.Color.White
        Me.butPlaySim.Image = CType(resources.GetObject("butPlaySim.Image"), System.Drawing.Image)
        Me.butPlaySim.Location = New System.Drawing.Point(295, 70)
        Me.butPlaySim.Name = "butPlaySim"
        Me.butPlaySim.Size = New System.Drawing.Size(29, 27)
        Me.butPlaySim.TabIndex = 36
        Me.butPlaySim.UseVisualStyleBackColor = False
        Me.butPlaySim.Visible = False
        '
        'butOffice
        '
        Me.butOffice.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butOffice.BackgroundImage = CType(resources.GetObject("butOffice.BackgroundImage"), System.Drawing.Image)
        Me.butOffice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butOffice.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butOffice.FlatAppearance.BorderSize = 0
        Me.butOffice.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butOffice.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butOffice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butOffice.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOffice.ForeColor = System.Drawing.Color.White
        Me.butOffice.Image = CType(resources.GetObject("butOffice.Image"), System.Drawing.Image)
        Me.butOffice.Location = New System.Drawing.Point(689, 70)
        Me.butOffice.Name = "butOffice"
        Me.butOffice.Size = New System.Drawing.Size(29, 27)
        Me.butOffice.TabIndex = 37
        Me.butOffice.UseVisualStyleBackColor = False
        Me.butOffice.Visible = False
        '
        'butStaff
        '
        Me.butStaff.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butStaff.BackgroundImage = CType(resources.GetObject("butStaff.BackgroundImage"), System.Drawing.Image)
        Me.butStaff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butStaff.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butStaff.FlatAppearance.BorderSize = 0
        Me.butStaff.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butStaff.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butStaff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butStaff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butStaff.ForeColor = System.Drawing.Color.White
        Me.butStaff.Image = CType(resources.GetObject("butStaff.Image"), System.Drawing.Image)
        Me.butStaff.Location = New System.Drawing.Point(718, 70)
        Me.butStaff.Name = "butStaff"
        Me.butStaff.Size = New System.Drawing.Size(30, 27)
        Me.butStaff.TabIndex = 38
        Me.butStaff.UseVisualStyleBackColor = False
        Me.butStaff.Visible = False
        '
        'butRoster
        '
        Me.butRoster.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butRoster.BackgroundImage = CType(resources.GetObject("butRoster.BackgroundImage"), System.Drawing.Image)
        Me.butRoster.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butRoster.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butRoster.FlatAppearance.BorderSize = 0
        Me.butRoster.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butRoster.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butRoster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butRoster.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRoster.ForeColor = System.Drawing.Color.White
        Me.butRoster.Image = CType(resources.GetObject("butRoster.Image"), System.Drawing.Image)
        Me.butRoster.Location = New System.Drawing.Point(748, 70)
        Me.butRoster.Name = "butRoster"
        Me.butRoster.Size = New System.Drawing.Size(30, 27)
        Me.butRoster.TabIndex = 39
        Me.butRoster.UseVisualStyleBackColor = False
        Me.butRoster.Visible = False
        '
        'butSchedule
        '
        Me.butSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butSchedule.BackgroundImage = CType(resources.GetObject("butSchedule.BackgroundImage"), System.Drawing.Image)
        Me.butSchedule.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butSchedule.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSchedule.FlatAppearance.BorderSize = 0
        Me.butSchedule.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butSchedule.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butSchedule.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butSchedule.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSchedule.ForeColor = System.Drawing.Color.White
        Me.butSchedule.Image = CType(resources.GetObject("butSchedule.Image"), System.Drawing.Image)
        Me.butSchedule.Location = New System.Drawing.Point(778, 70)
        Me.butSchedule.Name = "butSchedule"
        Me.butSchedule.Size = New System.Drawing.Size(29, 27)
        Me.butSchedule.TabIndex = 40
        Me.butSchedule.UseVisualStyleBackColor = False
        Me.butSchedule.Visible = False
        '
        'butTeamInfo
        '
        Me.butTeamInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butTeamInfo.BackgroundImage = CType(resources.GetObject("butTeamInfo.BackgroundImage"), System.Drawing.Image)
        Me.butTeamInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butTeamInfo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butTeamInfo.FlatAppearance.BorderSize = 0
        Me.butTeamInfo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butTeamInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butTeamInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butTeamInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTeamInfo.ForeColor = System.Drawing.Color.White
        Me.butTeamInfo.Image = CType(resources.GetObject("butTeamInfo.Image"), System.Drawing.Image)
        Me.butTeamInfo.Location = New System.Drawing.Point(807, 70)
        Me.butTeamInfo.Name = "butTeamInfo"
        Me.butTeamInfo.Size = New System.Drawing.Size(29, 27)
        Me.butTeamInfo.TabIndex = 41
        Me.butTeamInfo.UseVisualStyleBackColor = False
        Me.butTeamInfo.Visible = False
        '
        'butStandings
        '
        Me.butStandings.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butStandings.BackgroundImage = CType(resources.GetObject("butStandings.BackgroundImage"), System.Drawing.Image)
        Me.butStandings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butStandings.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butStandings.FlatAppearance.BorderSize = 0
        Me.butStandings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butStandings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butStandings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butStandings.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butStandings.ForeColor = System.Drawing.Color.White
        Me.butStandings.Image = CType(resources.GetObject("butStandings.Image"), System.Drawing.Image)
        Me.butStandings.Location = New System.Drawing.Point(323, 70)
        Me.butStandings.Name = "butStandings"
        Me.butStandings.Size = New System.Drawing.Size(34, 27)
        Me.butStandings.TabIndex = 42
        Me.butStandings.UseVisualStyleBackColor = False
        Me.butStandings.Visible = False
        '
        'butLeaders
        '
        Me.butLeaders.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butLeaders.BackgroundImage = CType(resources.GetObject("butLeaders.BackgroundImage"), System.Drawing.Image)
        Me.butLeaders.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butLeaders.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butLeaders.FlatAppearance.BorderSize = 0
        Me.butLeaders.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butLeaders.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butLeaders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butLeaders.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butLeaders.ForeColor = System.Drawing.Color.White
        Me.butLeaders.Image = CType(resources.GetObject("butLeaders.Image"), System.Drawing.Image)
        Me.butLeaders.Location = New System.Drawing.Point(357, 70)
        Me.butLeaders.Name = "butLeaders"
        Me.butLeaders.Size = New System.Drawing.Size(29, 27)
        Me.butLeaders.TabIndex = 43
        Me.butLeaders.UseVisualStyleBackColor = False
        Me.butLeaders.Visible = False
        '
        'butNews
        '
        Me.butNews.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butNews.BackgroundImage = CType(resources.GetObject("butNews.BackgroundImage"), System.Drawing.Image)
        Me.butNews.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butNews.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butNews.FlatAppearance.BorderSize = 0
        Me.butNews.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butNews.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butNews.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butNews.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNews.ForeColor = System.Drawing.Color.White
        Me.butNews.Image = CType(resources.GetObject("butNews.Image"), System.Drawing.Image)
        Me.butNews.Location = New System.Drawing.Point(386, 70)
        Me.butNews.Name = "butNews"
        Me.butNews.Size = New System.Drawing.Size(29, 27)
        Me.butNews.TabIndex = 44
        Me.butNews.UseVisualStyleBackColor = False
        Me.butNews.Visible = False
        '
        'butLeagueFinances
        '
        Me.butLeagueFinances.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butLeagueFinances.BackgroundImage = CType(resources.GetObject("butLeagueFinances.BackgroundImage"), System.Drawing.Image)
        Me.butLeagueFinances.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butLeagueFinances.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butLeagueFinances.FlatAppearance.BorderSize = 0
        Me.butLeagueFinances.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butLeagueFinances.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butLeagueFinances.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butLeagueFinances.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butLeagueFinances.ForeColor = System.Drawing.Color.White
        Me.butLeagueFinances.Image = CType(resources.GetObject("butLeagueFinances.Image"), System.Drawing.Image)
        Me.butLeagueFinances.Location = New System.Drawing.Point(415, 70)
        Me.butLeagueFinances.Name = "butLeagueFinances"
        Me.butLeagueFinances.Size = New System.Drawing.Size(29, 27)
        Me.butLeagueFinances.TabIndex = 45
        Me.butLeagueFinances.UseVisualStyleBackColor = False
        Me.butLeagueFinances.Visible = False
        '
        'butAlmanac
        '
        Me.butAlmanac.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butAlmanac.BackgroundImage = CType(resources.GetObject("butAlmanac.BackgroundImage"), System.Drawing.Image)
        Me.butAlmanac.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butAlmanac.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butAlmanac.FlatAppearance.BorderSize = 0
        Me.butAlmanac.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butAlmanac.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butAlmanac.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butAlmanac.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAlmanac.ForeColor = System.Drawing.Color.White
        Me.butAlmanac.Image = CType(resources.GetObject("butAlmanac.Image"), System.Drawing.Image)
        Me.butAlmanac.Location = New System.Drawing.Point(444, 70)
        Me.butAlmanac.Name = "butAlmanac"
        Me.butAlmanac.Size = New System.Drawing.Size(28, 27)
        Me.butAlmanac.TabIndex = 46
        Me.butAlmanac.UseVisualStyleBackColor = False
        Me.butAlmanac.Visible = False
        '
        'butSearch
        '
        Me.butSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butSearch.BackgroundImage = CType(resources.GetObject("butSearch.BackgroundImage"), System.Drawing.Image)
        Me.butSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butSearch.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSearch.FlatAppearance.BorderSize = 0
        Me.butSearch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butSearch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSearch.ForeColor = System.Drawing.Color.White
        Me.butSearch.Image = CType(resources.GetObject("butSearch.Image"), System.Drawing.Image)
        Me.butSearch.Location = New System.Drawing.Point(472, 70)
        Me.butSearch.Name = "butSearch"
        Me.butSearch.Size = New System.Drawing.Size(29, 27)
        Me.butSearch.TabIndex = 47
        Me.butSearch.UseVisualStyleBackColor = False
        Me.butSearch.Visible = False
        '
        'imgSmallLogo
        '
        Me.imgSmallLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgSmallLogo.Location = New System.Drawing.Point(615, 49)
        Me.imgSmallLogo.Name = "imgSmallLogo"
        Me.imgSmallLogo.Size = New System.Drawing.Size(51, 51)
        Me.imgSmallLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgSmallLogo.TabIndex = 48
        Me.imgSmallLogo.TabStop = False
        '
        'labRecord
        '
        Me.labRecord.AutoSize = True
        Me.labRecord.BackColor = System.Drawing.Color.Transparent
        Me.labRecord.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRecord.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labRecord.Location = New System.Drawing.Point(733, 52)
        Me.labRecord.Name = "labRecord"
        Me.labRecord.Size = New System.Drawing.Size(0, 14)
        Me.labRecord.TabIndex = 49
        '
        'labPlace
        '
        Me.labPlace.AutoSize = True
        Me.labPlace.BackColor = System.Drawing.Color.Transparent
        Me.labPlace.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlace.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labPlace.Location = New System.Drawing.Point(851, 50)
        Me.labPlace.Name = "labPlace"
        Me.labPlace.Size = New System.Drawing.Size(0, 14)
        Me.labPlace.TabIndex = 50
        '
        'butClipboard
        '
        Me.butClipboard.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butClipboard.BackgroundImage = CType(resources.GetObject("butClipboard.BackgroundImage"), System.Drawing.Image)
        Me.butClipboard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butClipboard.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClipboard.FlatAppearance.BorderSize = 0
        Me.butClipboard.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butClipboard.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butClipboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butClipboard.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClipboard.ForeColor = System.Drawing.Color.White
        Me.butClipboard.Image = CType(resources.GetObject("butClipboard.Image"), System.Drawing.Image)
        Me.butClipboard.Location = New System.Drawing.Point(813, 15)
        Me.butClipboard.Name = "butClipboard"
        Me.butClipboard.Size = New System.Drawing.Size(26, 24)
        Me.butClipboard.TabIndex = 51
        Me.butClipboard.UseVisualStyleBackColor = False
        Me.butClipboard.Visible = False
        '
        'imgBox
        '
        Me.imgBox.BackColor = System.Drawing.Color.Transparent
        Me.imgBox.Location = New System.Drawing.Point(0, 87)
        Me.imgBox.Name = "imgBox"
        Me.imgBox.Size = New System.Drawing.Size(27, 23)
        Me.imgBox.TabIndex = 52
        Me.imgBox.TabStop = False
        Me.imgBox.Visible = False
        '
        'imgAdvanceDisabled
        '
        Me.imgAdvanceDisabled.BackColor = System.Drawing.Color.Transparent
        Me.imgAdvanceDisabled.Image = CType(resources.GetObject("imgAdvanceDisabled.Image"), System.Drawing.Image)
        Me.imgAdvanceDisabled.Location = New System.Drawing.Point(165, 73)
        Me.imgAdvanceDisabled.Name = "imgAdvanceDisabled"
        Me.imgAdvanceDisabled.Size = New System.Drawing.Size(29, 21)
        Me.imgAdvanceDisabled.TabIndex = 55
        Me.imgAdvanceDisabled.TabStop = False
        Me.imgAdvanceDisabled.Visible = False
        '
        'imgPlaySimDisabled
        '
        Me.imgPlaySimDisabled.BackColor = System.Drawing.Color.Transparent
        Me.imgPlaySimDisabled.Image = CType(resources.GetObject("imgPlaySimDisabled.Image"), System.Drawing.Image)
        Me.imgPlaySimDisabled.Location = New System.Drawing.Point(295, 70)
        Me.imgPlaySimDisabled.Name = "imgPlaySimDisabled"
        Me.imgPlaySimDisabled.Size = New System.Drawing.Size(29, 27)
        Me.imgPlaySimDisabled.TabIndex = 56
        Me.imgPlaySimDisabled.TabStop = False
        Me.imgPlaySimDisabled.Visible = False
        '
        'ImageTips
        '
        Me.ImageTips.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageTips.ImageSize = New System.Drawing.Size(99, 26)
        Me.ImageTips.TransparentColor = System.Drawing.Color.Transparent
        '
        'butTeamHistory
        '
        Me.butTeamHistory.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butTeamHistory.BackgroundImage = CType(resources.GetObject("butTeamHistory.BackgroundImage"), System.Drawing.Image)
        Me.butTeamHistory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butTeamHistory.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butTeamHistory.FlatAppearance.BorderSize = 0
        Me.butTeamHistory.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butTeamHistory.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butTeamHistory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butTeamHistory.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTeamHistory.ForeColor = System.Drawing.Color.White
        Me.butTeamHistory.Image = CType(resources.GetObject("butTeamHistory.Image"), System.Drawing.Image)
        Me.butTeamHistory.Location = New System.Drawing.Point(837, 70)
        Me.butTeamHistory.Name = "butTeamHistory"
        Me.butTeamHistory.Size = New System.Drawing.Size(30, 27)
        Me.butTeamHistory.TabIndex = 57
        Me.butTeamHistory.UseVisualStyleBackColor = False
        Me.butTeamHistory.Visible = False
        '
        'frmTopBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 107)
        Me.ControlBox = False
        Me.Controls.Add(Me.butTeamHistory)
        Me.Controls.Add(Me.butSearch)
        Me.Controls.Add(Me.imgPlaySimDisabled)
        Me.Controls.Add(Me.imgAdvanceDisabled)
        Me.Controls.Add(Me.imgBox)
        Me.Controls.Add(Me.butClipboard)
        Me.Controls.Add(Me.labPlace)
        Me.Controls.Add(Me.labRecord)
        Me.Controls.Add(Me.imgSmallLogo)
        Me.Controls.Add(Me.butAlmanac)
        Me.Controls.Add(Me.butLeagueFinances)
        Me.Controls.Add(Me.butNews)
        Me.Controls.Add(Me.butLeaders)
        Me.Controls.Add(Me.butStandings)
        Me.Controls.Add(Me.butTeamInfo)
        Me.Controls.Add(Me.butSchedule)
        Me.Controls.Add(Me.butRoster)
        Me.Controls.Add(Me.butStaff)
        Me.Controls.Add(Me.butOffice)
        Me.Controls.Add(Me.butPlaySim)
        Me.Controls.Add(Me.butAction)
        Me.Controls.Add(Me.labCurrentDate)
        Me.Controls.Add(Me.butAdvance)
        Me.Controls.Add(Me.cmbUser)
        Me.Controls.Add(Me.butMain)
        Me.Controls.Add(Me.butCredits)
        Me.Controls.Add(Me.butWeb)
        Me.Controls.Add(Me.butHelp)
        Me.Controls.Add(Me.butSound)
        Me.Controls.Add(Me.butOptions)
        Me.Controls.Add(Me.butDelete)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.butCreate)
        Me.Controls.Add(Me.butLoad)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTopBar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgSmallLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAdvanceDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlaySimDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butLoad As System.Windows.Forms.Button
    Friend WithEvents butCreate As System.Windows.Forms.Button
    Friend WithEvents butSave As System.Windows.Forms.Button
    Friend WithEvents butOptions As System.Windows.Forms.Button
    Friend WithEvents butDelete As System.Windows.Forms.Button
    Friend WithEvents butHelp As System.Windows.Forms.Button
    Friend WithEvents butSound As System.Windows.Forms.Button
    Friend WithEvents butCredits As System.Windows.Forms.Button
    Friend WithEvents butWeb As System.Windows.Forms.Button
    Friend WithEvents butMain As System.Windows.Forms.Button
    Friend WithEvents cmbUser As System.Windows.Forms.ComboBox
    Friend WithEvents butAdvance As System.Windows.Forms.Button
    Friend WithEvents labCurrentDate As System.Windows.Forms.Label
    Friend WithEvents butAction As System.Windows.Forms.Button
    Friend WithEvents butPlaySim As System.Windows.Forms.Button
    Friend WithEvents butOffice As System.Windows.Forms.Button
    Friend WithEvents butStaff As System.Windows.Forms.Button
    Friend WithEvents butRoster As System.Windows.Forms.Button
    Friend WithEvents butSchedule As System.Windows.Forms.Button
    Friend WithEvents butTeamInfo As System.Windows.Forms.Button
    Friend WithEvents butStandings As System.Windows.Forms.Button
    Friend WithEvents butLeaders As System.Windows.Forms.Button
    Friend WithEvents butNews As System.Windows.Forms.Button
    Friend WithEvents butLeagueFinances As System.Windows.Forms.Button
    Friend WithEvents butAlmanac As System.Windows.Forms.Button
    Friend WithEvents butSearch As System.Windows.Forms.Button
    Friend WithEvents imgSmallLogo As System.Windows.Forms.PictureBox
    Friend WithEvents labRecord As System.Windows.Forms.Label
    Friend WithEvents labPlace As System.Windows.Forms.Label
    Friend WithEvents butClipboard As System.Windows.Forms.Button
    Friend WithEvents imgBox As System.Windows.Forms.PictureBox
    Friend WithEvents imgAdvanceDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlaySimDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents ImageTips As System.Windows.Forms.ImageList
    Friend WithEvents butTeamHistory As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
