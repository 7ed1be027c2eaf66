Partial Class frmCommishOffice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCommishOffice))
Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
Me.butExpansion = New System.Windows.Forms.Button()
Me.fraExpansionTeamAdd = New System.Windows.Forms.Panel()
Me.butNoExpand = New System.Windows.Forms.Button()
Me.butAddTeams = New System.Windows.Forms.Button()
Me.butOtherTeam = New System.Windows.Forms.Button()
Me.fraCover = New System.Windows.Forms.Panel()
Me.cmbTeam2GM = New System.Windows.Forms.ComboBox()
Me.txtCityID2 = New System.Windows.Forms.TextBox()
Me.txtCityPop2 = New System.Windows.Forms.TextBox()
Me.txtCityName2 = New System.Windows.Forms.TextBox()
Me.txtSecondColor2 = New System.Windows.Forms.TextBox()
Me.txtAltJersey2 = New System.Windows.Forms.TextBox()
Me.txtAwayJersey2 = New System.Windows.Forms.TextBox()
Me.txtHomeJersey2 = New System.Windows.Forms.TextBox()
Me.txtPrimeColor2 = New System.Windows.Forms.TextBox()
Me.txtCourt2 = New System.Windows.Forms.TextBox()
Me.txtLogo2 = New System.Windows.Forms.TextBox()
Me.butAltJersey2 = New System.Windows.Forms.Button()
Me.butAwayJersey2 = New System.Windows.Forms.Button()
Me.butHomeJersey2 = New System.Windows.Forms.Button()
Me.butCourt2 = New System.Windows.Forms.Button()
Me.imgAltJersey2 = New System.Windows.Forms.PictureBox()
Me.imgAwayJersey2 = New System.Windows.Forms.PictureBox()
Me.imgHomeJersey2 = New System.Windows.Forms.PictureBox()
Me.imgCourt2 = New System.Windows.Forms.PictureBox()
Me.labSecondColor2 = New System.Windows.Forms.Label()
Me.labPrimeColor2 = New System.Windows.Forms.Label()
Me.txtSuites2 = New System.Windows.Forms.TextBox()
Me.txtYearBuilt2 = New System.Windows.Forms.TextBox()
Me.txtCapacity2 = New System.Windows.Forms.TextBox()
Me.txtArena2 = New System.Windows.Forms.TextBox()
Me.txtAbbrev2 = New System.Windows.Forms.TextBox()
Me.cmbAffiliate2 = New System.Windows.Forms.ComboBox()
Me.txtTeamName2 = New System.Windows.Forms.TextBox()
Me.butSelectLogo2 = New System.Windows.Forms.Button()
Me.imgTeamLogo2 = New System.Windows.Forms.PictureBox()
Me.cmbTeam1GM = New System.Windows.Forms.ComboBox()
Me.txtCityID1 = New System.Windows.Forms.TextBox()
Me.txtCityPop1 = New System.Windows.Forms.TextBox()
Me.txtCityName1 = New System.Windows.Forms.TextBox()
Me.txtSecondColor1 = New System.Windows.Forms.TextBox()
Me.txtAltJersey1 = New System.Windows.Forms.TextBox()
Me.txtAwayJersey1 = New System.Windows.Forms.TextBox()
Me.txtHomeJersey1 = New System.Windows.Forms.TextBox()
Me.txtPrimeColor1 = New System.Windows.Forms.TextBox()
Me.txtCourt1 = New System.Windows.Forms.TextBox()
Me.txtLogo1 = New System.Windows.Forms.TextBox()
Me.butAltJersey1 = New System.Windows.Forms.Button()
Me.butAwayJersey1 = New System.Windows.Forms.Button()
Me.butHomeJersey1 = New System.Windows.Forms.Button()
Me.butCourt1 = New System.Windows.Forms.Button()
Me.imgAltJersey1 = New System.Windows.Forms.PictureBox()
Me.imgAwayJersey1 = New System.Windows.Forms.PictureBox()
Me.imgHomeJersey1 = New System.Windows.Forms.PictureBox()
Me.imgCourt1 = New System.Windows.Forms.PictureBox()
Me.labSecondColor1 = New System.Windows.Forms.Label()
Me.labPrimeColor1 = New System.Windows.Forms.Label()
Me.txtSuites1 = New System.Windows.Forms.TextBox()
Me.txtYearBuilt1 = New System.Windows.Forms.TextBox()
Me.txtCapacity1 = New System.Windows.Forms.TextBox()
Me.txtArena1 = New System.Windows.Forms.TextBox()
Me.txtAbbrev1 = New System.Windows.Forms.TextBox()
Me.cmbAffiliate1 = New System.Windows.Forms.ComboBox()
Me.txtTeamName1 = New System.Windows.Forms.TextBox()
Me.butSelectLogo1 = New System.Windows.Forms.Button()
Me.imgTeamLogo1 = New System.Windows.Forms.PictureBox()
Me.butTeams = New System.Windows.Forms.Button()
Me.txtLuxuryCap = New System.Windows.Forms.TextBox()
Me.txtSalCap = New System.Windows.Forms.TextBox()
Me.chkAllowFire = New System.Windows.Forms.CheckBox()
Me.chkNoForeign = New System.Windows.Forms.CheckBox()
Me.chkAllowHS = New System.Windows.Forms.CheckBox()
Me.chkNoTradeRestriction = New System.Windows.Forms.CheckBox()
Me.chkRatings10 = New System.Windows.Forms.CheckBox()
Me.chkRatings100 = New System.Windows.Forms.CheckBox()
Me.fraEmail = New System.Windows.Forms.Panel()
Me.EmailGrid = New System.Windows.Forms.DataGridView()
Me.txtEmail = New System.Windows.Forms.TextBox()
Me.butNext = New System.Windows.Forms.Button()
Me.butLast = New System.Windows.Forms.Button()
Me.butDelete = New System.Windows.Forms.Button()
Me.butAction3 = New System.Windows.Forms.Button()
Me.butAction2 = New System.Windows.Forms.Button()
Me.butAction1 = New System.Windows.Forms.Button()
Me.labDate = New System.Windows.Forms.Label()
Me.labSubject = New System.Windows.Forms.Label()
Me.labFrom = New System.Windows.Forms.Label()
Me.butCloseEmail = New System.Windows.Forms.Button()
Me.labNewEmail = New System.Windows.Forms.Label()
Me.butEmail = New System.Windows.Forms.Button()
Me.EmailGridSource = New System.Windows.Forms.BindingSource(Me.components)
Me.butHTML = New System.Windows.Forms.Button()
Me.butExportDB = New System.Windows.Forms.Button()
Me.butImportDB = New System.Windows.Forms.Button()
Me.fraHTML = New System.Windows.Forms.Panel()
Me.chkHumanOnly = New System.Windows.Forms.CheckBox()
Me.chkIndiv = New System.Windows.Forms.CheckBox()
Me.chkBoxScore2 = New System.Windows.Forms.CheckBox()
Me.chkBoxScore1 = New System.Windows.Forms.CheckBox()
Me.chkBoxScore0 = New System.Windows.Forms.CheckBox()
Me.butCloseHTML = New System.Windows.Forms.Button()
Me.butMakeHTML = New System.Windows.Forms.Button()
Me.cmbGMs = New System.Windows.Forms.ComboBox()
Me.txtPassword = New System.Windows.Forms.TextBox()
Me.cmbChangeTeams = New System.Windows.Forms.ComboBox()
Me.butSave = New System.Windows.Forms.Button()
Me.chkRemove = New System.Windows.Forms.CheckBox()
Me.chkChangeTeam = New System.Windows.Forms.CheckBox()
Me.butNewGM = New System.Windows.Forms.Button()
Me.fraNewGM = New System.Windows.Forms.Panel()
Me.imgLogo = New System.Windows.Forms.PictureBox()
Me.cmbTeams = New System.Windows.Forms.ComboBox()
Me.imgFlag = New System.Windows.Forms.PictureBox()
Me.cmbCountry = New System.Windows.Forms.ComboBox()
Me.cmbDifficulty = New System.Windows.Forms.ComboBox()
Me.txtFullCtD = New System.Windows.Forms.TextBox()
Me.txtZoneD = New System.Windows.Forms.TextBox()
Me.txtDefCrash = New System.Windows.Forms.TextBox()
Me.txtOffCrash = New System.Windows.Forms.TextBox()
Me.txtOffPace = New System.Windows.Forms.TextBox()
Me.txtDefIntensity = New System.Windows.Forms.TextBox()
Me.txtPlayerPref = New System.Windows.Forms.TextBox()
Me.txtRotation = New System.Windows.Forms.TextBox()
Me.imgFullCtD = New System.Windows.Forms.PictureBox()
Me.imgZoneD = New System.Windows.Forms.PictureBox()
Me.imgDefCrash = New System.Windows.Forms.PictureBox()
Me.imgOffCrash = New System.Windows.Forms.PictureBox()
Me.imgOffPace = New System.Windows.Forms.PictureBox()
Me.imgDefIntensity = New System.Windows.Forms.PictureBox()
Me.imgPlayerPref = New System.Windows.Forms.PictureBox()
Me.imgRotation = New System.Windows.Forms.PictureBox()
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
Me.chkRandom = New System.Windows.Forms.CheckBox()
Me.cmbPersonality = New System.Windows.Forms.ComboBox()
Me.cmbIntegrity = New System.Windows.Forms.ComboBox()
Me.cmbDiscipline = New System.Windows.Forms.ComboBox()
Me.cmbGreed = New System.Windows.Forms.ComboBox()
Me.cmbAmbition = New System.Windows.Forms.ComboBox()
Me.txtAge = New System.Windows.Forms.TextBox()
Me.TextBox1 = New System.Windows.Forms.TextBox()
Me.txtLastName = New System.Windows.Forms.TextBox()
Me.txtFirstName = New System.Windows.Forms.TextBox()
Me.butBrowse = New System.Windows.Forms.Button()
Me.imgUser = New System.Windows.Forms.PictureBox()
Me.butCancelGM = New System.Windows.Forms.Button()
Me.butSaveGM = New System.Windows.Forms.Button()
Me.txtFTPSite = New System.Windows.Forms.TextBox()
Me.txtFTPUser = New System.Windows.Forms.TextBox()
Me.txtFTPPassword = New System.Windows.Forms.TextBox()
Me.butUpdateFTP = New System.Windows.Forms.Button()
Me.butDownload = New System.Windows.Forms.Button()
Me.butUpdateCap = New System.Windows.Forms.Button()
Me.butUpdateLux = New System.Windows.Forms.Button()
Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
Me.fraExpansionTeamAdd.SuspendLayout()
Me.fraCover.SuspendLayout()
CType(Me.imgAltJersey2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgAwayJersey2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgHomeJersey2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgCourt2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgTeamLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgAltJersey1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgAwayJersey1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgHomeJersey1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgCourt1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgTeamLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.fraEmail.SuspendLayout()
CType(Me.EmailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.EmailGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
Me.fraHTML.SuspendLayout()
Me.fraNewGM.SuspendLayout()
CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgFlag, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgFullCtD, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgZoneD, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgDefCrash, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgOffCrash, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgOffPace, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgDefIntensity, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgPlayerPref, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgRotation, System.ComponentModel.ISupportInitialize).BeginInit()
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
CType(Me.imgUser, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'butExpansion
'
Me.butExpansion.FlatAppearance.BorderSize = 0
Me.butExpansion.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butExpansion.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butExpansion.Location = New System.Drawing.Point(37, 429)
Me.butExpansion.Name = "butExpansion"
Me.butExpansion.Size = New System.Drawing.Size(101, 21)
Me.butExpansion.TabIndex = 113
Me.butExpansion.Text = "Begin Expansion"
Me.butExpansion.UseVisualStyleBackColor = True
'
'fraExpansionTeamAdd
'
Me.fraExpansionTeamAdd.BackColor = System.Drawing.Color.Gray
Me.fraExpansionTeamAdd.BackgroundImage = CType(resources.GetObject("fraExpansionTeamAdd.BackgroundImage"), System.Drawing.Image)
Me.fraExpansionTeamAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
Me.fraExpansionTeamAdd.Controls.Add(Me.butNoExpand)
Me.fraExpansionTeamAdd.Controls.Add(Me.butAddTeams)
Me.fraExpansionTeamAdd.Controls.Add(Me.butOtherTeam)
Me.fraExpansionTeamAdd.Controls.Add(Me.fraCover)
Me.fraExpansionTeamAdd.Controls.Add(Me.cmbTeam1GM)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtCityID1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtCityPop1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtCityName1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtSecondColor1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtAltJersey1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtAwayJersey1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtHomeJersey1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtPrimeColor1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtCourt1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtLogo1)
Me.fraExpansionTeamAdd.Controls.Add(Me.butAltJersey1)
Me.fraExpansionTeamAdd.Controls.Add(Me.butAwayJersey1)
Me.fraExpansionTeamAdd.Controls.Add(Me.butHomeJersey1)
Me.fraExpansionTeamAdd.Controls.Add(Me.butCourt1)
Me.fraExpansionTeamAdd.Controls.Add(Me.imgAltJersey1)
Me.fraExpansionTeamAdd.Controls.Add(Me.imgAwayJersey1)
Me.fraExpansionTeamAdd.Controls.Add(Me.imgHomeJersey1)
Me.fraExpansionTeamAdd.Controls.Add(Me.imgCourt1)
Me.fraExpansionTeamAdd.Controls.Add(Me.labSecondColor1)
Me.fraExpansionTeamAdd.Controls.Add(Me.labPrimeColor1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtSuites1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtYearBuilt1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtCapacity1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtArena1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtAbbrev1)
Me.fraExpansionTeamAdd.Controls.Add(Me.cmbAffiliate1)
Me.fraExpansionTeamAdd.Controls.Add(Me.txtTeamName1)
Me.fraExpansionTeamAdd.Controls.Add(Me.butSelectLogo1)
Me.fraExpansionTeamAdd.Controls.Add(Me.imgTeamLogo1)
Me.fraExpansionTeamAdd.Location = New System.Drawing.Point(68, 39)
Me.fraExpansionTeamAdd.Name = "fraExpansionTeamAdd"
Me.fraExpansionTeamAdd.Size = New System.Drawing.Size(935, 500)
Me.fraExpansionTeamAdd.TabIndex = 114
Me.fraExpansionTeamAdd.Visible = False
'
'butNoExpand
'
Me.butNoExpand.FlatAppearance.BorderSize = 0
Me.butNoExpand.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butNoExpand.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butNoExpand.Location = New System.Drawing.Point(475, 439)
Me.butNoExpand.Name = "butNoExpand"
Me.butNoExpand.Size = New System.Drawing.Size(101, 21)
Me.butNoExpand.TabIndex = 115
Me.butNoExpand.Text = "Cancel Expansion"
Me.butNoExpand.UseVisualStyleBackColor = True
'
'butAddTeams
'
Me.butAddTeams.FlatAppearance.BorderSize = 0
Me.butAddTeams.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butAddTeams.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butAddTeams.Location = New System.Drawing.Point(363, 439)
Me.butAddTeams.Name = "butAddTeams"
Me.butAddTeams.Size = New System.Drawing.Size(101, 21)
Me.butAddTeams.TabIndex = 114
Me.butAddTeams.Text = "Finalize Team(s)"
Me.butAddTeams.UseVisualStyleBackColor = True
'
'butOtherTeam
'
Me.butOtherTeam.FlatAppearance.BorderSize = 0
Me.butOtherTeam.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butOtherTeam.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butOtherTeam.Location = New System.Drawing.Point(576, 24)
Me.butOtherTeam.Name = "butOtherTeam"
Me.butOtherTeam.Size = New System.Drawing.Size(51, 21)
Me.butOtherTeam.TabIndex = 222
Me.butOtherTeam.Text = "Next"
Me.butOtherTeam.UseVisualStyleBackColor = True
'
'fraCover
'
Me.fraCover.BackColor = System.Drawing.Color.Black
Me.fraCover.BackgroundImage = CType(resources.GetObject("fraCover.BackgroundImage"), System.Drawing.Image)
Me.fraCover.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
Me.fraCover.Controls.Add(Me.cmbTeam2GM)
Me.fraCover.Controls.Add(Me.txtCityID2)
Me.fraCover.Controls.Add(Me.txtCityPop2)
Me.fraCover.Controls.Add(Me.txtCityName2)
Me.fraCover.Controls.Add(Me.txtSecondColor2)
Me.fraCover.Controls.Add(Me.txtAltJersey2)
Me.fraCover.Controls.Add(Me.txtAwayJersey2)
Me.fraCover.Controls.Add(Me.txtHomeJersey2)
Me.fraCover.Controls.Add(Me.txtPrimeColor2)
Me.fraCover.Controls.Add(Me.txtCourt2)
Me.fraCover.Controls.Add(Me.txtLogo2)
Me.fraCover.Controls.Add(Me.butAltJersey2)
Me.fraCover.Controls.Add(Me.butAwayJersey2)
Me.fraCover.Controls.Add(Me.butHomeJersey2)
Me.fraCover.Controls.Add(Me.butCourt2)
Me.fraCover.Controls.Add(Me.imgAltJersey2)
Me.fraCover.Controls.Add(Me.imgAwayJersey2)
Me.fraCover.Controls.Add(Me.imgHomeJersey2)
Me.fraCover.Controls.Add(Me.imgCourt2)
Me.fraCover.Controls.Add(Me.labSecondColor2)
Me.fraCover.Controls.Add(Me.labPrimeColor2)
Me.fraCover.Controls.Add(Me.txtSuites2)
Me.fraCover.Controls.Add(Me.txtYearBuilt2)
Me.fraCover.Controls.Add(Me.txtCapacity2)
Me.fraCover.Controls.Add(Me.txtArena2)
Me.fraCover.Controls.Add(Me.txtAbbrev2)
Me.fraCover.Controls.Add(Me.cmbAffiliate2)
Me.fraCover.Controls.Add(Me.txtTeamName2)
Me.fraCover.Controls.Add(Me.butSelectLogo2)
Me.fraCover.Controls.Add(Me.imgTeamLogo2)
Me.fraCover.Location = New System.Drawing.Point(0, 0)
Me.fraCover.Name = "fraCover"
Me.fraCover.Size = New System.Drawing.Size(935, 500)
Me.fraCover.TabIndex = 200
Me.fraCover.Visible = False
'
'cmbTeam2GM
'
Me.cmbTeam2GM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbTeam2GM.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.cmbTeam2GM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbTeam2GM.FormattingEnabled = True
Me.cmbTeam2GM.Location = New System.Drawing.Point(130, 103)
Me.cmbTeam2GM.Name = "cmbTeam2GM"
Me.cmbTeam2GM.Size = New System.Drawing.Size(138, 22)
Me.cmbTeam2GM.TabIndex = 254
'
'txtCityID2
'
Me.txtCityID2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtCityID2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtCityID2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCityID2.Location = New System.Drawing.Point(83, 478)
Me.txtCityID2.Name = "txtCityID2"
Me.txtCityID2.Size = New System.Drawing.Size(40, 20)
Me.txtCityID2.TabIndex = 253
Me.txtCityID2.Text = "0"
Me.txtCityID2.Visible = False
'
'txtCityPop2
'
Me.txtCityPop2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtCityPop2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtCityPop2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCityPop2.Location = New System.Drawing.Point(140, 164)
Me.txtCityPop2.Name = "txtCityPop2"
Me.txtCityPop2.Size = New System.Drawing.Size(62, 20)
Me.txtCityPop2.TabIndex = 252
'
'txtCityName2
'
Me.txtCityName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtCityName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtCityName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCityName2.Location = New System.Drawing.Point(109, 134)
Me.txtCityName2.Name = "txtCityName2"
Me.txtCityName2.Size = New System.Drawing.Size(138, 20)
Me.txtCityName2.TabIndex = 251
'
'txtSecondColor2
'
Me.txtSecondColor2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtSecondColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtSecondColor2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtSecondColor2.Location = New System.Drawing.Point(37, 478)
Me.txtSecondColor2.Name = "txtSecondColor2"
Me.txtSecondColor2.Size = New System.Drawing.Size(40, 20)
Me.txtSecondColor2.TabIndex = 250
Me.txtSecondColor2.Text = "scolor"
Me.txtSecondColor2.Visible = False
'
'txtAltJersey2
'
Me.txtAltJersey2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtAltJersey2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtAltJersey2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtAltJersey2.Location = New System.Drawing.Point(83, 452)
Me.txtAltJersey2.Name = "txtAltJersey2"
Me.txtAltJersey2.Size = New System.Drawing.Size(40, 20)
Me.txtAltJersey2.TabIndex = 249
Me.txtAltJersey2.Text = "altjers"
Me.txtAltJersey2.Visible = False
'
'txtAwayJersey2
'
Me.txtAwayJersey2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtAwayJersey2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtAwayJersey2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtAwayJersey2.Location = New System.Drawing.Point(83, 426)
Me.txtAwayJersey2.Name = "txtAwayJersey2"
Me.txtAwayJersey2.Size = New System.Drawing.Size(40, 20)
Me.txtAwayJersey2.TabIndex = 248
Me.txtAwayJersey2.Text = "ajers"
Me.txtAwayJersey2.Visible = False
'
'txtHomeJersey2
'
Me.txtHomeJersey2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtHomeJersey2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtHomeJersey2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtHomeJersey2.Location = New System.Drawing.Point(83, 400)
Me.txtHomeJersey2.Name = "txtHomeJersey2"
Me.txtHomeJersey2.Size = New System.Drawing.Size(40, 20)
Me.txtHomeJersey2.TabIndex = 247
Me.txtHomeJersey2.Text = "hjers"
Me.txtHomeJersey2.Visible = False
'
'txtPrimeColor2
'
Me.txtPrimeColor2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtPrimeColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtPrimeColor2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtPrimeColor2.Location = New System.Drawing.Point(37, 452)
Me.txtPrimeColor2.Name = "txtPrimeColor2"
Me.txtPrimeColor2.Size = New System.Drawing.Size(40, 20)
Me.txtPrimeColor2.TabIndex = 246
Me.txtPrimeColor2.Text = "pcolor"
Me.txtPrimeColor2.Visible = False
'
'txtCourt2
'
Me.txtCourt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtCourt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtCourt2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCourt2.Location = New System.Drawing.Point(37, 426)
Me.txtCourt2.Name = "txtCourt2"
Me.txtCourt2.Size = New System.Drawing.Size(40, 20)
Me.txtCourt2.TabIndex = 245
Me.txtCourt2.Text = "court"
Me.txtCourt2.Visible = False
'
'txtLogo2
'
Me.txtLogo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtLogo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtLogo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtLogo2.Location = New System.Drawing.Point(37, 400)
Me.txtLogo2.Name = "txtLogo2"
Me.txtLogo2.Size = New System.Drawing.Size(40, 20)
Me.txtLogo2.TabIndex = 244
Me.txtLogo2.Text = "logo"
Me.txtLogo2.Visible = False
'
'butAltJersey2
'
Me.butAltJersey2.FlatAppearance.BorderSize = 0
Me.butAltJersey2.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butAltJersey2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butAltJersey2.Location = New System.Drawing.Point(803, 241)
Me.butAltJersey2.Name = "butAltJersey2"
Me.butAltJersey2.Size = New System.Drawing.Size(101, 21)
Me.butAltJersey2.TabIndex = 243
Me.butAltJersey2.Text = "Choose Alternate"
Me.butAltJersey2.UseVisualStyleBackColor = True
'
'butAwayJersey2
'
Me.butAwayJersey2.FlatAppearance.BorderSize = 0
Me.butAwayJersey2.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butAwayJersey2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butAwayJersey2.Location = New System.Drawing.Point(803, 190)
Me.butAwayJersey2.Name = "butAwayJersey2"
Me.butAwayJersey2.Size = New System.Drawing.Size(101, 21)
Me.butAwayJersey2.TabIndex = 242
Me.butAwayJersey2.Text = "Choose Away"
Me.butAwayJersey2.UseVisualStyleBackColor = True
'
'butHomeJersey2
'
Me.butHomeJersey2.FlatAppearance.BorderSize = 0
Me.butHomeJersey2.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butHomeJersey2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butHomeJersey2.Location = New System.Drawing.Point(803, 137)
Me.butHomeJersey2.Name = "butHomeJersey2"
Me.butHomeJersey2.Size = New System.Drawing.Size(101, 21)
Me.butHomeJersey2.TabIndex = 241
Me.butHomeJersey2.Text = "Choose Home"
Me.butHomeJersey2.UseVisualStyleBackColor = True
'
'butCourt2
'
Me.butCourt2.FlatAppearance.BorderSize = 0
Me.butCourt2.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butCourt2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butCourt2.Location = New System.Drawing.Point(565, 240)
Me.butCourt2.Name = "butCourt2"
Me.butCourt2.Size = New System.Drawing.Size(101, 21)
Me.butCourt2.TabIndex = 240
Me.butCourt2.Text = "Choose Court"
Me.butCourt2.UseVisualStyleBackColor = True
'
'imgAltJersey2
'
Me.imgAltJersey2.BackColor = System.Drawing.Color.Transparent
Me.imgAltJersey2.Location = New System.Drawing.Point(745, 232)
Me.imgAltJersey2.Name = "imgAltJersey2"
Me.imgAltJersey2.Size = New System.Drawing.Size(40, 40)
Me.imgAltJersey2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.imgAltJersey2.TabIndex = 237
Me.imgAltJersey2.TabStop = False
'
'imgAwayJersey2
'
Me.imgAwayJersey2.BackColor = System.Drawing.Color.Transparent
Me.imgAwayJersey2.Location = New System.Drawing.Point(745, 181)
Me.imgAwayJersey2.Name = "imgAwayJersey2"
Me.imgAwayJersey2.Size = New System.Drawing.Size(40, 40)
Me.imgAwayJersey2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.imgAwayJersey2.TabIndex = 236
Me.imgAwayJersey2.TabStop = False
'
'imgHomeJersey2
'
Me.imgHomeJersey2.BackColor = System.Drawing.Color.Transparent
Me.imgHomeJersey2.Location = New System.Drawing.Point(745, 128)
Me.imgHomeJersey2.Name = "imgHomeJersey2"
Me.imgHomeJersey2.Size = New System.Drawing.Size(40, 40)
Me.imgHomeJersey2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.imgHomeJersey2.TabIndex = 235
Me.imgHomeJersey2.TabStop = False
'
'imgCourt2
'
Me.imgCourt2.BackColor = System.Drawing.Color.Transparent
Me.imgCourt2.Location = New System.Drawing.Point(535, 131)
Me.imgCourt2.Name = "imgCourt2"
Me.imgCourt2.Size = New System.Drawing.Size(160, 100)
Me.imgCourt2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.imgCourt2.TabIndex = 234
Me.imgCourt2.TabStop = False
'
'labSecondColor2
'
Me.labSecondColor2.BackColor = System.Drawing.Color.Yellow
Me.labSecondColor2.Location = New System.Drawing.Point(546, 310)
Me.labSecondColor2.Name = "labSecondColor2"
Me.labSecondColor2.Size = New System.Drawing.Size(38, 24)
Me.labSecondColor2.TabIndex = 233
'
'labPrimeColor2
'
Me.labPrimeColor2.BackColor = System.Drawing.Color.Green
Me.labPrimeColor2.Location = New System.Drawing.Point(546, 279)
Me.labPrimeColor2.Name = "labPrimeColor2"
Me.labPrimeColor2.Size = New System.Drawing.Size(38, 24)
Me.labPrimeColor2.TabIndex = 232
'
'txtSuites2
'
Me.txtSuites2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtSuites2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtSuites2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtSuites2.Location = New System.Drawing.Point(188, 373)
Me.txtSuites2.Name = "txtSuites2"
Me.txtSuites2.Size = New System.Drawing.Size(62, 20)
Me.txtSuites2.TabIndex = 231
Me.txtSuites2.Text = "150"
'
'txtYearBuilt2
'
Me.txtYearBuilt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtYearBuilt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtYearBuilt2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtYearBuilt2.Location = New System.Drawing.Point(147, 313)
Me.txtYearBuilt2.Name = "txtYearBuilt2"
Me.txtYearBuilt2.Size = New System.Drawing.Size(62, 20)
Me.txtYearBuilt2.TabIndex = 230
Me.txtYearBuilt2.Text = "2009"
'
'txtCapacity2
'
Me.txtCapacity2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtCapacity2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtCapacity2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCapacity2.Location = New System.Drawing.Point(140, 344)
Me.txtCapacity2.Name = "txtCapacity2"
Me.txtCapacity2.Size = New System.Drawing.Size(55, 20)
Me.txtCapacity2.TabIndex = 229
Me.txtCapacity2.Text = "15000"
'
'txtArena2
'
Me.txtArena2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtArena2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtArena2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtArena2.Location = New System.Drawing.Point(121, 283)
Me.txtArena2.Name = "txtArena2"
Me.txtArena2.Size = New System.Drawing.Size(188, 20)
Me.txtArena2.TabIndex = 228
'
'txtAbbrev2
'
Me.txtAbbrev2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtAbbrev2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtAbbrev2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtAbbrev2.Location = New System.Drawing.Point(160, 224)
Me.txtAbbrev2.Name = "txtAbbrev2"
Me.txtAbbrev2.Size = New System.Drawing.Size(40, 20)
Me.txtAbbrev2.TabIndex = 227
'
'cmbAffiliate2
'
Me.cmbAffiliate2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbAffiliate2.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.cmbAffiliate2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbAffiliate2.FormattingEnabled = True
Me.cmbAffiliate2.Location = New System.Drawing.Point(171, 253)
Me.cmbAffiliate2.Name = "cmbAffiliate2"
Me.cmbAffiliate2.Size = New System.Drawing.Size(138, 22)
Me.cmbAffiliate2.TabIndex = 226
'
'txtTeamName2
'
Me.txtTeamName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtTeamName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtTeamName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtTeamName2.Location = New System.Drawing.Point(140, 193)
Me.txtTeamName2.Name = "txtTeamName2"
Me.txtTeamName2.Size = New System.Drawing.Size(138, 20)
Me.txtTeamName2.TabIndex = 225
'
'butSelectLogo2
'
Me.butSelectLogo2.FlatAppearance.BorderSize = 0
Me.butSelectLogo2.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butSelectLogo2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butSelectLogo2.Location = New System.Drawing.Point(402, 239)
Me.butSelectLogo2.Name = "butSelectLogo2"
Me.butSelectLogo2.Size = New System.Drawing.Size(101, 21)
Me.butSelectLogo2.TabIndex = 224
Me.butSelectLogo2.Text = "Choose Logo"
Me.butSelectLogo2.UseVisualStyleBackColor = True
'
'imgTeamLogo2
'
Me.imgTeamLogo2.BackColor = System.Drawing.Color.Transparent
Me.imgTeamLogo2.Location = New System.Drawing.Point(402, 131)
Me.imgTeamLogo2.Name = "imgTeamLogo2"
Me.imgTeamLogo2.Size = New System.Drawing.Size(100, 100)
Me.imgTeamLogo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.imgTeamLogo2.TabIndex = 223
Me.imgTeamLogo2.TabStop = False
'
'cmbTeam1GM
'
Me.cmbTeam1GM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbTeam1GM.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.cmbTeam1GM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbTeam1GM.FormattingEnabled = True
Me.cmbTeam1GM.Location = New System.Drawing.Point(130, 103)
Me.cmbTeam1GM.Name = "cmbTeam1GM"
Me.cmbTeam1GM.Size = New System.Drawing.Size(138, 22)
Me.cmbTeam1GM.TabIndex = 221
'
'txtCityID1
'
Me.txtCityID1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtCityID1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtCityID1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCityID1.Location = New System.Drawing.Point(85, 477)
Me.txtCityID1.Name = "txtCityID1"
Me.txtCityID1.Size = New System.Drawing.Size(40, 20)
Me.txtCityID1.TabIndex = 219
Me.txtCityID1.Text = "0"
Me.txtCityID1.Visible = False
'
'txtCityPop1
'
Me.txtCityPop1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtCityPop1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtCityPop1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCityPop1.Location = New System.Drawing.Point(140, 164)
Me.txtCityPop1.Name = "txtCityPop1"
Me.txtCityPop1.Size = New System.Drawing.Size(62, 20)
Me.txtCityPop1.TabIndex = 216
'
'txtCityName1
'
Me.txtCityName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtCityName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtCityName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCityName1.Location = New System.Drawing.Point(109, 134)
Me.txtCityName1.Name = "txtCityName1"
Me.txtCityName1.Size = New System.Drawing.Size(138, 20)
Me.txtCityName1.TabIndex = 215
'
'txtSecondColor1
'
Me.txtSecondColor1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtSecondColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtSecondColor1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtSecondColor1.Location = New System.Drawing.Point(39, 477)
Me.txtSecondColor1.Name = "txtSecondColor1"
Me.txtSecondColor1.Size = New System.Drawing.Size(40, 20)
Me.txtSecondColor1.TabIndex = 207
Me.txtSecondColor1.Text = "scolor"
Me.txtSecondColor1.Visible = False
'
'txtAltJersey1
'
Me.txtAltJersey1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtAltJersey1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtAltJersey1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtAltJersey1.Location = New System.Drawing.Point(85, 451)
Me.txtAltJersey1.Name = "txtAltJersey1"
Me.txtAltJersey1.Size = New System.Drawing.Size(40, 20)
Me.txtAltJersey1.TabIndex = 206
Me.txtAltJersey1.Text = "altjers"
Me.txtAltJersey1.Visible = False
'
'txtAwayJersey1
'
Me.txtAwayJersey1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtAwayJersey1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtAwayJersey1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtAwayJersey1.Location = New System.Drawing.Point(85, 425)
Me.txtAwayJersey1.Name = "txtAwayJersey1"
Me.txtAwayJersey1.Size = New System.Drawing.Size(40, 20)
Me.txtAwayJersey1.TabIndex = 205
Me.txtAwayJersey1.Text = "ajers"
Me.txtAwayJersey1.Visible = False
'
'txtHomeJersey1
'
Me.txtHomeJersey1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtHomeJersey1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtHomeJersey1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtHomeJersey1.Location = New System.Drawing.Point(85, 399)
Me.txtHomeJersey1.Name = "txtHomeJersey1"
Me.txtHomeJersey1.Size = New System.Drawing.Size(40, 20)
Me.txtHomeJersey1.TabIndex = 204
Me.txtHomeJersey1.Text = "hjers"
Me.txtHomeJersey1.Visible = False
'
'txtPrimeColor1
'
Me.txtPrimeColor1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtPrimeColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtPrimeColor1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtPrimeColor1.Location = New System.Drawing.Point(39, 451)
Me.txtPrimeColor1.Name = "txtPrimeColor1"
Me.txtPrimeColor1.Size = New System.Drawing.Size(40, 20)
Me.txtPrimeColor1.TabIndex = 203
Me.txtPrimeColor1.Text = "pcolor"
Me.txtPrimeColor1.Visible = False
'
'txtCourt1
'
Me.txtCourt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtCourt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtCourt1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCourt1.Location = New System.Drawing.Point(39, 425)
Me.txtCourt1.Name = "txtCourt1"
Me.txtCourt1.Size = New System.Drawing.Size(40, 20)
Me.txtCourt1.TabIndex = 202
Me.txtCourt1.Text = "court"
Me.txtCourt1.Visible = False
'
'txtLogo1
'
Me.txtLogo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtLogo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtLogo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtLogo1.Location = New System.Drawing.Point(39, 399)
Me.txtLogo1.Name = "txtLogo1"
Me.txtLogo1.Size = New System.Drawing.Size(40, 20)
Me.txtLogo1.TabIndex = 201
Me.txtLogo1.Text = "logo"
Me.txtLogo1.Visible = False
'
'butAltJersey1
'
Me.butAltJersey1.FlatAppearance.BorderSize = 0
Me.butAltJersey1.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butAltJersey1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butAltJersey1.Location = New System.Drawing.Point(803, 241)
Me.butAltJersey1.Name = "butAltJersey1"
Me.butAltJersey1.Size = New System.Drawing.Size(101, 21)
Me.butAltJersey1.TabIndex = 179
Me.butAltJersey1.Text = "Choose Alternate"
Me.butAltJersey1.UseVisualStyleBackColor = True
'
'butAwayJersey1
'
Me.butAwayJersey1.FlatAppearance.BorderSize = 0
Me.butAwayJersey1.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butAwayJersey1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butAwayJersey1.Location = New System.Drawing.Point(803, 190)
Me.butAwayJersey1.Name = "butAwayJersey1"
Me.butAwayJersey1.Size = New System.Drawing.Size(101, 21)
Me.butAwayJersey1.TabIndex = 178
Me.butAwayJersey1.Text = "Choose Away"
Me.butAwayJersey1.UseVisualStyleBackColor = True
'
'butHomeJersey1
'
Me.butHomeJersey1.FlatAppearance.BorderSize = 0
Me.butHomeJersey1.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butHomeJersey1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butHomeJersey1.Location = New System.Drawing.Point(803, 137)
Me.butHomeJersey1.Name = "butHomeJersey1"
Me.butHomeJersey1.Size = New System.Drawing.Size(101, 21)
Me.butHomeJersey1.TabIndex = 177
Me.butHomeJersey1.Text = "Choose Home"
Me.butHomeJersey1.UseVisualStyleBackColor = True
'
'butCourt1
'
Me.butCourt1.FlatAppearance.BorderSize = 0
Me.butCourt1.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butCourt1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butCourt1.Location = New System.Drawing.Point(565, 240)
Me.butCourt1.Name = "butCourt1"
Me.butCourt1.Size = New System.Drawing.Size(101, 21)
Me.butCourt1.TabIndex = 176
Me.butCourt1.Text = "Choose Court"
Me.butCourt1.UseVisualStyleBackColor = True
'
'imgAltJersey1
'
Me.imgAltJersey1.BackColor = System.Drawing.Color.Transparent
Me.imgAltJersey1.Location = New System.Drawing.Point(745, 232)
Me.imgAltJersey1.Name = "imgAltJersey1"
Me.imgAltJersey1.Size = New System.Drawing.Size(40, 40)
Me.imgAltJersey1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.imgAltJersey1.TabIndex = 173
Me.imgAltJersey1.TabStop = False
'
'imgAwayJersey1
'
Me.imgAwayJersey1.BackColor = System.Drawing.Color.Transparent
Me.imgAwayJersey1.Location = New System.Drawing.Point(745, 181)
Me.imgAwayJersey1.Name = "imgAwayJersey1"
Me.imgAwayJersey1.Size = New System.Drawing.Size(40, 40)
Me.imgAwayJersey1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.imgAwayJersey1.TabIndex = 172
Me.imgAwayJersey1.TabStop = False
'
'imgHomeJersey1
'
Me.imgHomeJersey1.BackColor = System.Drawing.Color.Transparent
Me.imgHomeJersey1.Location = New System.Drawing.Point(745, 128)
Me.imgHomeJersey1.Name = "imgHomeJersey1"
Me.imgHomeJersey1.Size = New System.Drawing.Size(40, 40)
Me.imgHomeJersey1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.imgHomeJersey1.TabIndex = 171
Me.imgHomeJersey1.TabStop = False
'
'imgCourt1
'
Me.imgCourt1.BackColor = System.Drawing.Color.Transparent
Me.imgCourt1.Location = New System.Drawing.Point(535, 131)
Me.imgCourt1.Name = "imgCourt1"
Me.imgCourt1.Size = New System.Drawing.Size(160, 100)
Me.imgCourt1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.imgCourt1.TabIndex = 170
Me.imgCourt1.TabStop = False
'
'labSecondColor1
'
Me.labSecondColor1.BackColor = System.Drawing.Color.Yellow
Me.labSecondColor1.Location = New System.Drawing.Point(546, 310)
Me.labSecondColor1.Name = "labSecondColor1"
Me.labSecondColor1.Size = New System.Drawing.Size(38, 24)
Me.labSecondColor1.TabIndex = 169
'
'labPrimeColor1
'
Me.labPrimeColor1.BackColor = System.Drawing.Color.Green
Me.labPrimeColor1.Location = New System.Drawing.Point(546, 279)
Me.labPrimeColor1.Name = "labPrimeColor1"
Me.labPrimeColor1.Size = New System.Drawing.Size(38, 24)
Me.labPrimeColor1.TabIndex = 168
'
'txtSuites1
'
Me.txtSuites1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtSuites1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtSuites1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtSuites1.Location = New System.Drawing.Point(188, 373)
Me.txtSuites1.Name = "txtSuites1"
Me.txtSuites1.Size = New System.Drawing.Size(62, 20)
Me.txtSuites1.TabIndex = 167
Me.txtSuites1.Text = "150"
'
'txtYearBuilt1
'
Me.txtYearBuilt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtYearBuilt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtYearBuilt1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtYearBuilt1.Location = New System.Drawing.Point(147, 313)
Me.txtYearBuilt1.Name = "txtYearBuilt1"
Me.txtYearBuilt1.Size = New System.Drawing.Size(62, 20)
Me.txtYearBuilt1.TabIndex = 166
Me.txtYearBuilt1.Text = "2009"
'
'txtCapacity1
'
Me.txtCapacity1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtCapacity1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtCapacity1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCapacity1.Location = New System.Drawing.Point(140, 344)
Me.txtCapacity1.Name = "txtCapacity1"
Me.txtCapacity1.Size = New System.Drawing.Size(55, 20)
Me.txtCapacity1.TabIndex = 165
Me.txtCapacity1.Text = "15000"
'
'txtArena1
'
Me.txtArena1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtArena1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtArena1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtArena1.Location = New System.Drawing.Point(121, 283)
Me.txtArena1.Name = "txtArena1"
Me.txtArena1.Size = New System.Drawing.Size(188, 20)
Me.txtArena1.TabIndex = 164
'
'txtAbbrev1
'
Me.txtAbbrev1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtAbbrev1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtAbbrev1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtAbbrev1.Location = New System.Drawing.Point(160, 224)
Me.txtAbbrev1.Name = "txtAbbrev1"
Me.txtAbbrev1.Size = New System.Drawing.Size(40, 20)
Me.txtAbbrev1.TabIndex = 163
'
'cmbAffiliate1
'
Me.cmbAffiliate1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbAffiliate1.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.cmbAffiliate1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbAffiliate1.FormattingEnabled = True
Me.cmbAffiliate1.Location = New System.Drawing.Point(171, 253)
Me.cmbAffiliate1.Name = "cmbAffiliate1"
Me.cmbAffiliate1.Size = New System.Drawing.Size(138, 22)
Me.cmbAffiliate1.TabIndex = 162
'
'txtTeamName1
'
Me.txtTeamName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtTeamName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtTeamName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtTeamName1.Location = New System.Drawing.Point(140, 193)
Me.txtTeamName1.Name = "txtTeamName1"
Me.txtTeamName1.Size = New System.Drawing.Size(138, 20)
Me.txtTeamName1.TabIndex = 160
'
'butSelectLogo1
'
Me.butSelectLogo1.FlatAppearance.BorderSize = 0
Me.butSelectLogo1.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butSelectLogo1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butSelectLogo1.Location = New System.Drawing.Point(402, 239)
Me.butSelectLogo1.Name = "butSelectLogo1"
Me.butSelectLogo1.Size = New System.Drawing.Size(101, 21)
Me.butSelectLogo1.TabIndex = 158
Me.butSelectLogo1.Text = "Choose Logo"
Me.butSelectLogo1.UseVisualStyleBackColor = True
'
'imgTeamLogo1
'
Me.imgTeamLogo1.BackColor = System.Drawing.Color.Transparent
Me.imgTeamLogo1.Location = New System.Drawing.Point(402, 131)
Me.imgTeamLogo1.Name = "imgTeamLogo1"
Me.imgTeamLogo1.Size = New System.Drawing.Size(100, 100)
Me.imgTeamLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.imgTeamLogo1.TabIndex = 156
Me.imgTeamLogo1.TabStop = False
'
'butTeams
'
Me.butTeams.FlatAppearance.BorderSize = 0
Me.butTeams.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butTeams.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butTeams.Location = New System.Drawing.Point(474, 194)
Me.butTeams.Name = "butTeams"
Me.butTeams.Size = New System.Drawing.Size(101, 21)
Me.butTeams.TabIndex = 115
Me.butTeams.Text = "Import Files"
Me.butTeams.UseVisualStyleBackColor = True
'
'txtLuxuryCap
'
Me.txtLuxuryCap.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtLuxuryCap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtLuxuryCap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtLuxuryCap.Location = New System.Drawing.Point(151, 344)
Me.txtLuxuryCap.Name = "txtLuxuryCap"
Me.txtLuxuryCap.Size = New System.Drawing.Size(139, 20)
Me.txtLuxuryCap.TabIndex = 117
Me.txtLuxuryCap.Text = "71150000"
'
'txtSalCap
'
Me.txtSalCap.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtSalCap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtSalCap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtSalCap.Location = New System.Drawing.Point(151, 311)
Me.txtSalCap.Name = "txtSalCap"
Me.txtSalCap.Size = New System.Drawing.Size(139, 20)
Me.txtSalCap.TabIndex = 116
Me.txtSalCap.Text = "5868000"
'
'chkAllowFire
'
Me.chkAllowFire.AutoSize = True
Me.chkAllowFire.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkAllowFire.Location = New System.Drawing.Point(48, 225)
Me.chkAllowFire.Name = "chkAllowFire"
Me.chkAllowFire.Size = New System.Drawing.Size(15, 14)
Me.chkAllowFire.TabIndex = 122
Me.chkAllowFire.UseVisualStyleBackColor = False
'
'chkNoForeign
'
Me.chkNoForeign.AutoSize = True
Me.chkNoForeign.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkNoForeign.Location = New System.Drawing.Point(48, 193)
Me.chkNoForeign.Name = "chkNoForeign"
Me.chkNoForeign.Size = New System.Drawing.Size(15, 14)
Me.chkNoForeign.TabIndex = 120
Me.chkNoForeign.UseVisualStyleBackColor = False
'
'chkAllowHS
'
Me.chkAllowHS.AutoSize = True
Me.chkAllowHS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkAllowHS.Location = New System.Drawing.Point(48, 162)
Me.chkAllowHS.Name = "chkAllowHS"
Me.chkAllowHS.Size = New System.Drawing.Size(15, 14)
Me.chkAllowHS.TabIndex = 119
Me.chkAllowHS.UseVisualStyleBackColor = False
'
'chkNoTradeRestriction
'
Me.chkNoTradeRestriction.AutoSize = True
Me.chkNoTradeRestriction.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkNoTradeRestriction.Location = New System.Drawing.Point(48, 132)
Me.chkNoTradeRestriction.Name = "chkNoTradeRestriction"
Me.chkNoTradeRestriction.Size = New System.Drawing.Size(15, 14)
Me.chkNoTradeRestriction.TabIndex = 118
Me.chkNoTradeRestriction.UseVisualStyleBackColor = False
'
'chkRatings10
'
Me.chkRatings10.AutoSize = True
Me.chkRatings10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkRatings10.Location = New System.Drawing.Point(48, 253)
Me.chkRatings10.Name = "chkRatings10"
Me.chkRatings10.Size = New System.Drawing.Size(15, 14)
Me.chkRatings10.TabIndex = 123
Me.chkRatings10.UseVisualStyleBackColor = False
'
'chkRatings100
'
Me.chkRatings100.AutoSize = True
Me.chkRatings100.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkRatings100.Location = New System.Drawing.Point(48, 284)
Me.chkRatings100.Name = "chkRatings100"
Me.chkRatings100.Size = New System.Drawing.Size(15, 14)
Me.chkRatings100.TabIndex = 124
Me.chkRatings100.UseVisualStyleBackColor = False
'
'fraEmail
'
Me.fraEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
Me.fraEmail.BackgroundImage = CType(resources.GetObject("fraEmail.BackgroundImage"), System.Drawing.Image)
Me.fraEmail.Controls.Add(Me.EmailGrid)
Me.fraEmail.Controls.Add(Me.txtEmail)
Me.fraEmail.Controls.Add(Me.butNext)
Me.fraEmail.Controls.Add(Me.butLast)
Me.fraEmail.Controls.Add(Me.butDelete)
Me.fraEmail.Controls.Add(Me.butAction3)
Me.fraEmail.Controls.Add(Me.butAction2)
Me.fraEmail.Controls.Add(Me.butAction1)
Me.fraEmail.Controls.Add(Me.labDate)
Me.fraEmail.Controls.Add(Me.labSubject)
Me.fraEmail.Controls.Add(Me.labFrom)
Me.fraEmail.Controls.Add(Me.butCloseEmail)
Me.fraEmail.Location = New System.Drawing.Point(435, 415)
Me.fraEmail.Name = "fraEmail"
Me.fraEmail.Size = New System.Drawing.Size(948, 530)
Me.fraEmail.TabIndex = 125
Me.fraEmail.Visible = False
'
'EmailGrid
'
Me.EmailGrid.AllowUserToAddRows = False
Me.EmailGrid.AllowUserToDeleteRows = False
Me.EmailGrid.AllowUserToResizeColumns = False
Me.EmailGrid.AllowUserToResizeRows = False
DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.DimGray
DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
Me.EmailGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
Me.EmailGrid.BackgroundColor = System.Drawing.Color.Black
Me.EmailGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
Me.EmailGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
DataGridViewCellStyle2.BackColor = System.Drawing.Color.Black
DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.DimGray
DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
Me.EmailGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
Me.EmailGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.EmailGrid.ColumnHeadersVisible = False
DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.DimGray
DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
Me.EmailGrid.DefaultCellStyle = DataGridViewCellStyle3
Me.EmailGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
Me.EmailGrid.GridColor = System.Drawing.Color.Black
Me.EmailGrid.Location = New System.Drawing.Point(46, 131)
Me.EmailGrid.MultiSelect = False
Me.EmailGrid.Name = "EmailGrid"
Me.EmailGrid.ReadOnly = True
Me.EmailGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
DataGridViewCellStyle4.BackColor = System.Drawing.Color.Black
DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.DimGray
DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
Me.EmailGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
Me.EmailGrid.RowHeadersVisible = False
Me.EmailGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
Me.EmailGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
Me.EmailGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
Me.EmailGrid.Size = New System.Drawing.Size(855, 80)
Me.EmailGrid.TabIndex = 228
'
'txtEmail
'
Me.txtEmail.AcceptsReturn = True
Me.txtEmail.BackColor = System.Drawing.Color.Black
Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.txtEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtEmail.ForeColor = System.Drawing.Color.White
Me.txtEmail.Location = New System.Drawing.Point(46, 299)
Me.txtEmail.Multiline = True
Me.txtEmail.Name = "txtEmail"
Me.txtEmail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
Me.txtEmail.Size = New System.Drawing.Size(857, 142)
Me.txtEmail.TabIndex = 79
Me.txtEmail.Text = "Here is some sample text for the box"
'
'butNext
'
Me.butNext.FlatAppearance.BorderSize = 0
Me.butNext.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butNext.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butNext.Location = New System.Drawing.Point(811, 479)
Me.butNext.Name = "butNext"
Me.butNext.Size = New System.Drawing.Size(101, 21)
Me.butNext.TabIndex = 78
Me.butNext.Text = "Next Message"
Me.butNext.UseVisualStyleBackColor = True
'
'butLast
'
Me.butLast.FlatAppearance.BorderSize = 0
Me.butLast.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butLast.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butLast.Location = New System.Drawing.Point(693, 479)
Me.butLast.Name = "butLast"
Me.butLast.Size = New System.Drawing.Size(101, 21)
Me.butLast.TabIndex = 77
Me.butLast.Text = "Last Message"
Me.butLast.UseVisualStyleBackColor = True
'
'butDelete
'
Me.butDelete.FlatAppearance.BorderSize = 0
Me.butDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butDelete.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butDelete.Location = New System.Drawing.Point(576, 479)
Me.butDelete.Name = "butDelete"
Me.butDelete.Size = New System.Drawing.Size(101, 21)
Me.butDelete.TabIndex = 76
Me.butDelete.Text = "Delete Email"
Me.butDelete.UseVisualStyleBackColor = True
'
'butAction3
'
Me.butAction3.Enabled = False
Me.butAction3.FlatAppearance.BorderSize = 0
Me.butAction3.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butAction3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butAction3.Location = New System.Drawing.Point(808, 272)
Me.butAction3.Name = "butAction3"
Me.butAction3.Size = New System.Drawing.Size(95, 21)
Me.butAction3.TabIndex = 75
Me.butAction3.UseVisualStyleBackColor = True
'
'butAction2
'
Me.butAction2.Enabled = False
Me.butAction2.FlatAppearance.BorderSize = 0
Me.butAction2.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butAction2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butAction2.Location = New System.Drawing.Point(697, 272)
Me.butAction2.Name = "butAction2"
Me.butAction2.Size = New System.Drawing.Size(95, 21)
Me.butAction2.TabIndex = 74
Me.butAction2.UseVisualStyleBackColor = True
'
'butAction1
'
Me.butAction1.Enabled = False
Me.butAction1.FlatAppearance.BorderSize = 0
Me.butAction1.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butAction1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butAction1.Location = New System.Drawing.Point(586, 272)
Me.butAction1.Name = "butAction1"
Me.butAction1.Size = New System.Drawing.Size(95, 21)
Me.butAction1.TabIndex = 73
Me.butAction1.UseVisualStyleBackColor = True
'
'labDate
'
Me.labDate.AutoSize = True
Me.labDate.BackColor = System.Drawing.Color.Transparent
Me.labDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.labDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
Me.labDate.Location = New System.Drawing.Point(589, 255)
Me.labDate.Name = "labDate"
Me.labDate.Size = New System.Drawing.Size(31, 14)
Me.labDate.TabIndex = 46
Me.labDate.Text = "Date"
'
'labSubject
'
Me.labSubject.AutoSize = True
Me.labSubject.BackColor = System.Drawing.Color.Transparent
Me.labSubject.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.labSubject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
Me.labSubject.Location = New System.Drawing.Point(103, 276)
Me.labSubject.Name = "labSubject"
Me.labSubject.Size = New System.Drawing.Size(48, 14)
Me.labSubject.TabIndex = 45
Me.labSubject.Text = "Subject"
'
'labFrom
'
Me.labFrom.AutoSize = True
Me.labFrom.BackColor = System.Drawing.Color.Transparent
Me.labFrom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.labFrom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
Me.labFrom.Location = New System.Drawing.Point(100, 255)
Me.labFrom.Name = "labFrom"
Me.labFrom.Size = New System.Drawing.Size(36, 14)
Me.labFrom.TabIndex = 44
Me.labFrom.Text = "From"
'
'butCloseEmail
'
Me.butCloseEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
Me.butCloseEmail.BackgroundImage = CType(resources.GetObject("butCloseEmail.BackgroundImage"), System.Drawing.Image)
Me.butCloseEmail.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
Me.butCloseEmail.FlatAppearance.BorderSize = 0
Me.butCloseEmail.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
Me.butCloseEmail.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
Me.butCloseEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.butCloseEmail.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.butCloseEmail.ForeColor = System.Drawing.Color.Red
Me.butCloseEmail.Location = New System.Drawing.Point(902, 13)
Me.butCloseEmail.Name = "butCloseEmail"
Me.butCloseEmail.Size = New System.Drawing.Size(30, 30)
Me.butCloseEmail.TabIndex = 43
Me.butCloseEmail.UseVisualStyleBackColor = False
'
'labNewEmail
'
Me.labNewEmail.AutoSize = True
Me.labNewEmail.BackColor = System.Drawing.Color.Transparent
Me.labNewEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.labNewEmail.ForeColor = System.Drawing.Color.Yellow
Me.labNewEmail.Location = New System.Drawing.Point(587, 525)
Me.labNewEmail.Name = "labNewEmail"
Me.labNewEmail.Size = New System.Drawing.Size(15, 16)
Me.labNewEmail.TabIndex = 0
Me.labNewEmail.Text = "0"
'
'butEmail
'
Me.butEmail.FlatAppearance.BorderSize = 0
Me.butEmail.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butEmail.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butEmail.Location = New System.Drawing.Point(501, 549)
Me.butEmail.Name = "butEmail"
Me.butEmail.Size = New System.Drawing.Size(101, 21)
Me.butEmail.TabIndex = 126
Me.butEmail.Text = "Check Email"
Me.butEmail.UseVisualStyleBackColor = True
'
'butHTML
'
Me.butHTML.FlatAppearance.BorderSize = 0
Me.butHTML.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butHTML.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butHTML.Location = New System.Drawing.Point(474, 227)
Me.butHTML.Name = "butHTML"
Me.butHTML.Size = New System.Drawing.Size(101, 21)
Me.butHTML.TabIndex = 127
Me.butHTML.Text = "Create HTML"
Me.butHTML.UseVisualStyleBackColor = True
'
'butExportDB
'
Me.butExportDB.FlatAppearance.BorderSize = 0
Me.butExportDB.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butExportDB.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butExportDB.Location = New System.Drawing.Point(37, 514)
Me.butExportDB.Name = "butExportDB"
Me.butExportDB.Size = New System.Drawing.Size(101, 21)
Me.butExportDB.TabIndex = 128
Me.butExportDB.Text = "Export Database"
Me.butExportDB.UseVisualStyleBackColor = True
'
'butImportDB
'
Me.butImportDB.FlatAppearance.BorderSize = 0
Me.butImportDB.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butImportDB.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butImportDB.Location = New System.Drawing.Point(37, 551)
Me.butImportDB.Name = "butImportDB"
Me.butImportDB.Size = New System.Drawing.Size(101, 21)
Me.butImportDB.TabIndex = 129
Me.butImportDB.Text = "Import Database"
Me.butImportDB.UseVisualStyleBackColor = True
'
'fraHTML
'
Me.fraHTML.BackColor = System.Drawing.Color.Gray
Me.fraHTML.BackgroundImage = CType(resources.GetObject("fraHTML.BackgroundImage"), System.Drawing.Image)
Me.fraHTML.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
Me.fraHTML.Controls.Add(Me.chkHumanOnly)
Me.fraHTML.Controls.Add(Me.chkIndiv)
Me.fraHTML.Controls.Add(Me.chkBoxScore2)
Me.fraHTML.Controls.Add(Me.chkBoxScore1)
Me.fraHTML.Controls.Add(Me.chkBoxScore0)
Me.fraHTML.Controls.Add(Me.butCloseHTML)
Me.fraHTML.Controls.Add(Me.butMakeHTML)
Me.fraHTML.Location = New System.Drawing.Point(557, 44)
Me.fraHTML.Name = "fraHTML"
Me.fraHTML.Size = New System.Drawing.Size(553, 339)
Me.fraHTML.TabIndex = 372
Me.fraHTML.Visible = False
'
'chkHumanOnly
'
Me.chkHumanOnly.AutoSize = True
Me.chkHumanOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkHumanOnly.Location = New System.Drawing.Point(39, 215)
Me.chkHumanOnly.Name = "chkHumanOnly"
Me.chkHumanOnly.Size = New System.Drawing.Size(15, 14)
Me.chkHumanOnly.TabIndex = 123
Me.chkHumanOnly.UseVisualStyleBackColor = False
'
'chkIndiv
'
Me.chkIndiv.AutoSize = True
Me.chkIndiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkIndiv.Checked = True
Me.chkIndiv.CheckState = System.Windows.Forms.CheckState.Checked
Me.chkIndiv.Location = New System.Drawing.Point(39, 195)
Me.chkIndiv.Name = "chkIndiv"
Me.chkIndiv.Size = New System.Drawing.Size(15, 14)
Me.chkIndiv.TabIndex = 122
Me.chkIndiv.UseVisualStyleBackColor = False
'
'chkBoxScore2
'
Me.chkBoxScore2.AutoSize = True
Me.chkBoxScore2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkBoxScore2.Location = New System.Drawing.Point(39, 143)
Me.chkBoxScore2.Name = "chkBoxScore2"
Me.chkBoxScore2.Size = New System.Drawing.Size(15, 14)
Me.chkBoxScore2.TabIndex = 121
Me.chkBoxScore2.UseVisualStyleBackColor = False
'
'chkBoxScore1
'
Me.chkBoxScore1.AutoSize = True
Me.chkBoxScore1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkBoxScore1.Location = New System.Drawing.Point(39, 123)
Me.chkBoxScore1.Name = "chkBoxScore1"
Me.chkBoxScore1.Size = New System.Drawing.Size(15, 14)
Me.chkBoxScore1.TabIndex = 120
Me.chkBoxScore1.UseVisualStyleBackColor = False
'
'chkBoxScore0
'
Me.chkBoxScore0.AutoSize = True
Me.chkBoxScore0.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkBoxScore0.Checked = True
Me.chkBoxScore0.CheckState = System.Windows.Forms.CheckState.Checked
Me.chkBoxScore0.Location = New System.Drawing.Point(39, 103)
Me.chkBoxScore0.Name = "chkBoxScore0"
Me.chkBoxScore0.Size = New System.Drawing.Size(15, 14)
Me.chkBoxScore0.TabIndex = 119
Me.chkBoxScore0.UseVisualStyleBackColor = False
'
'butCloseHTML
'
Me.butCloseHTML.FlatAppearance.BorderSize = 0
Me.butCloseHTML.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butCloseHTML.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butCloseHTML.Location = New System.Drawing.Point(409, 293)
Me.butCloseHTML.Name = "butCloseHTML"
Me.butCloseHTML.Size = New System.Drawing.Size(101, 21)
Me.butCloseHTML.TabIndex = 109
Me.butCloseHTML.Text = "Cancel"
Me.butCloseHTML.UseVisualStyleBackColor = True
'
'butMakeHTML
'
Me.butMakeHTML.FlatAppearance.BorderSize = 0
Me.butMakeHTML.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butMakeHTML.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butMakeHTML.Location = New System.Drawing.Point(293, 293)
Me.butMakeHTML.Name = "butMakeHTML"
Me.butMakeHTML.Size = New System.Drawing.Size(101, 21)
Me.butMakeHTML.TabIndex = 108
Me.butMakeHTML.Text = "Continue"
Me.butMakeHTML.UseVisualStyleBackColor = True
'
'cmbGMs
'
Me.cmbGMs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbGMs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbGMs.FormattingEnabled = True
Me.cmbGMs.Location = New System.Drawing.Point(543, 363)
Me.cmbGMs.Name = "cmbGMs"
Me.cmbGMs.Size = New System.Drawing.Size(139, 22)
Me.cmbGMs.TabIndex = 373
'
'txtPassword
'
Me.txtPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtPassword.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtPassword.Location = New System.Drawing.Point(543, 391)
Me.txtPassword.Name = "txtPassword"
Me.txtPassword.Size = New System.Drawing.Size(139, 20)
Me.txtPassword.TabIndex = 374
Me.txtPassword.Text = "password"
'
'cmbChangeTeams
'
Me.cmbChangeTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbChangeTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbChangeTeams.FormattingEnabled = True
Me.cmbChangeTeams.Location = New System.Drawing.Point(543, 416)
Me.cmbChangeTeams.Name = "cmbChangeTeams"
Me.cmbChangeTeams.Size = New System.Drawing.Size(139, 22)
Me.cmbChangeTeams.TabIndex = 375
'
'butSave
'
Me.butSave.FlatAppearance.BorderSize = 0
Me.butSave.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butSave.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butSave.Location = New System.Drawing.Point(627, 482)
Me.butSave.Name = "butSave"
Me.butSave.Size = New System.Drawing.Size(101, 21)
Me.butSave.TabIndex = 376
Me.butSave.Text = "Save Changes"
Me.butSave.UseVisualStyleBackColor = True
'
'chkRemove
'
Me.chkRemove.AutoSize = True
Me.chkRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkRemove.Location = New System.Drawing.Point(496, 473)
Me.chkRemove.Name = "chkRemove"
Me.chkRemove.Size = New System.Drawing.Size(15, 14)
Me.chkRemove.TabIndex = 378
Me.chkRemove.UseVisualStyleBackColor = False
'
'chkChangeTeam
'
Me.chkChangeTeam.AutoSize = True
Me.chkChangeTeam.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkChangeTeam.Location = New System.Drawing.Point(496, 449)
Me.chkChangeTeam.Name = "chkChangeTeam"
Me.chkChangeTeam.Size = New System.Drawing.Size(15, 14)
Me.chkChangeTeam.TabIndex = 377
Me.chkChangeTeam.UseVisualStyleBackColor = False
'
'butNewGM
'
Me.butNewGM.FlatAppearance.BorderSize = 0
Me.butNewGM.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butNewGM.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butNewGM.Location = New System.Drawing.Point(474, 271)
Me.butNewGM.Name = "butNewGM"
Me.butNewGM.Size = New System.Drawing.Size(101, 21)
Me.butNewGM.TabIndex = 379
Me.butNewGM.Text = "Add New GM"
Me.butNewGM.UseVisualStyleBackColor = True
'
'fraNewGM
'
Me.fraNewGM.BackColor = System.Drawing.Color.Gray
Me.fraNewGM.BackgroundImage = CType(resources.GetObject("fraNewGM.BackgroundImage"), System.Drawing.Image)
Me.fraNewGM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.fraNewGM.Controls.Add(Me.imgLogo)
Me.fraNewGM.Controls.Add(Me.cmbTeams)
Me.fraNewGM.Controls.Add(Me.imgFlag)
Me.fraNewGM.Controls.Add(Me.cmbCountry)
Me.fraNewGM.Controls.Add(Me.cmbDifficulty)
Me.fraNewGM.Controls.Add(Me.txtFullCtD)
Me.fraNewGM.Controls.Add(Me.txtZoneD)
Me.fraNewGM.Controls.Add(Me.txtDefCrash)
Me.fraNewGM.Controls.Add(Me.txtOffCrash)
Me.fraNewGM.Controls.Add(Me.txtOffPace)
Me.fraNewGM.Controls.Add(Me.txtDefIntensity)
Me.fraNewGM.Controls.Add(Me.txtPlayerPref)
Me.fraNewGM.Controls.Add(Me.txtRotation)
Me.fraNewGM.Controls.Add(Me.imgFullCtD)
Me.fraNewGM.Controls.Add(Me.imgZoneD)
Me.fraNewGM.Controls.Add(Me.imgDefCrash)
Me.fraNewGM.Controls.Add(Me.imgOffCrash)
Me.fraNewGM.Controls.Add(Me.imgOffPace)
Me.fraNewGM.Controls.Add(Me.imgDefIntensity)
Me.fraNewGM.Controls.Add(Me.imgPlayerPref)
Me.fraNewGM.Controls.Add(Me.imgRotation)
Me.fraNewGM.Controls.Add(Me.imgStrategy_POT)
Me.fraNewGM.Controls.Add(Me.imgDevPlayers_POT)
Me.fraNewGM.Controls.Add(Me.imgEvalPot_POT)
Me.fraNewGM.Controls.Add(Me.imgEvalDef_POT)
Me.fraNewGM.Controls.Add(Me.imgEvalOff_POT)
Me.fraNewGM.Controls.Add(Me.txtEvalOff)
Me.fraNewGM.Controls.Add(Me.imgStrategy)
Me.fraNewGM.Controls.Add(Me.imgDevPlayers)
Me.fraNewGM.Controls.Add(Me.imgEvalPot)
Me.fraNewGM.Controls.Add(Me.imgEvalDef)
Me.fraNewGM.Controls.Add(Me.imgEvalOff)
Me.fraNewGM.Controls.Add(Me.txtStrategy_POT)
Me.fraNewGM.Controls.Add(Me.txtDevPlayers_POT)
Me.fraNewGM.Controls.Add(Me.txtEvalPot_POT)
Me.fraNewGM.Controls.Add(Me.txtEvalDef_POT)
Me.fraNewGM.Controls.Add(Me.txtEvalOff_POT)
Me.fraNewGM.Controls.Add(Me.txtStrategy)
Me.fraNewGM.Controls.Add(Me.txtDevPlayers)
Me.fraNewGM.Controls.Add(Me.txtEvalPot)
Me.fraNewGM.Controls.Add(Me.txtEvalDef)
Me.fraNewGM.Controls.Add(Me.chkRandom)
Me.fraNewGM.Controls.Add(Me.cmbPersonality)
Me.fraNewGM.Controls.Add(Me.cmbIntegrity)
Me.fraNewGM.Controls.Add(Me.cmbDiscipline)
Me.fraNewGM.Controls.Add(Me.cmbGreed)
Me.fraNewGM.Controls.Add(Me.cmbAmbition)
Me.fraNewGM.Controls.Add(Me.txtAge)
Me.fraNewGM.Controls.Add(Me.TextBox1)
Me.fraNewGM.Controls.Add(Me.txtLastName)
Me.fraNewGM.Controls.Add(Me.txtFirstName)
Me.fraNewGM.Controls.Add(Me.butBrowse)
Me.fraNewGM.Controls.Add(Me.imgUser)
Me.fraNewGM.Controls.Add(Me.butCancelGM)
Me.fraNewGM.Controls.Add(Me.butSaveGM)
Me.fraNewGM.Location = New System.Drawing.Point(641, 12)
Me.fraNewGM.Name = "fraNewGM"
Me.fraNewGM.Size = New System.Drawing.Size(1014, 591)
Me.fraNewGM.TabIndex = 380
Me.fraNewGM.Visible = False
'
'imgLogo
'
Me.imgLogo.BackColor = System.Drawing.Color.Transparent
Me.imgLogo.Location = New System.Drawing.Point(62, 254)
Me.imgLogo.Name = "imgLogo"
Me.imgLogo.Size = New System.Drawing.Size(50, 50)
Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.imgLogo.TabIndex = 174
Me.imgLogo.TabStop = False
'
'cmbTeams
'
Me.cmbTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbTeams.FormattingEnabled = True
Me.cmbTeams.Location = New System.Drawing.Point(36, 320)
Me.cmbTeams.Name = "cmbTeams"
Me.cmbTeams.Size = New System.Drawing.Size(105, 22)
Me.cmbTeams.TabIndex = 173
'
'imgFlag
'
Me.imgFlag.BackColor = System.Drawing.Color.Transparent
Me.imgFlag.Location = New System.Drawing.Point(356, 195)
Me.imgFlag.Name = "imgFlag"
Me.imgFlag.Size = New System.Drawing.Size(31, 22)
Me.imgFlag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.imgFlag.TabIndex = 172
Me.imgFlag.TabStop = False
'
'cmbCountry
'
Me.cmbCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbCountry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbCountry.FormattingEnabled = True
Me.cmbCountry.Location = New System.Drawing.Point(234, 193)
Me.cmbCountry.Name = "cmbCountry"
Me.cmbCountry.Size = New System.Drawing.Size(116, 22)
Me.cmbCountry.TabIndex = 171
'
'cmbDifficulty
'
Me.cmbDifficulty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbDifficulty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbDifficulty.FormattingEnabled = True
Me.cmbDifficulty.Location = New System.Drawing.Point(631, 206)
Me.cmbDifficulty.Name = "cmbDifficulty"
Me.cmbDifficulty.Size = New System.Drawing.Size(137, 22)
Me.cmbDifficulty.TabIndex = 170
'
'txtFullCtD
'
Me.txtFullCtD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtFullCtD.Location = New System.Drawing.Point(706, 509)
Me.txtFullCtD.Name = "txtFullCtD"
Me.txtFullCtD.Size = New System.Drawing.Size(29, 20)
Me.txtFullCtD.TabIndex = 169
Me.txtFullCtD.Text = "0"
'
'txtZoneD
'
Me.txtZoneD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtZoneD.Location = New System.Drawing.Point(957, 509)
Me.txtZoneD.Name = "txtZoneD"
Me.txtZoneD.Size = New System.Drawing.Size(29, 20)
Me.txtZoneD.TabIndex = 168
Me.txtZoneD.Text = "0"
'
'txtDefCrash
'
Me.txtDefCrash.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtDefCrash.Location = New System.Drawing.Point(471, 509)
Me.txtDefCrash.Name = "txtDefCrash"
Me.txtDefCrash.Size = New System.Drawing.Size(29, 20)
Me.txtDefCrash.TabIndex = 167
Me.txtDefCrash.Text = "0"
'
'txtOffCrash
'
Me.txtOffCrash.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtOffCrash.Location = New System.Drawing.Point(711, 412)
Me.txtOffCrash.Name = "txtOffCrash"
Me.txtOffCrash.Size = New System.Drawing.Size(29, 20)
Me.txtOffCrash.TabIndex = 166
Me.txtOffCrash.Text = "0"
'
'txtOffPace
'
Me.txtOffPace.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtOffPace.Location = New System.Drawing.Point(952, 412)
Me.txtOffPace.Name = "txtOffPace"
Me.txtOffPace.Size = New System.Drawing.Size(29, 20)
Me.txtOffPace.TabIndex = 165
Me.txtOffPace.Text = "0"
'
'txtDefIntensity
'
Me.txtDefIntensity.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtDefIntensity.Location = New System.Drawing.Point(230, 509)
Me.txtDefIntensity.Name = "txtDefIntensity"
Me.txtDefIntensity.Size = New System.Drawing.Size(29, 20)
Me.txtDefIntensity.TabIndex = 164
Me.txtDefIntensity.Text = "0"
'
'txtPlayerPref
'
Me.txtPlayerPref.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtPlayerPref.Location = New System.Drawing.Point(471, 412)
Me.txtPlayerPref.Name = "txtPlayerPref"
Me.txtPlayerPref.Size = New System.Drawing.Size(29, 20)
Me.txtPlayerPref.TabIndex = 163
Me.txtPlayerPref.Text = "0"
'
'txtRotation
'
Me.txtRotation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtRotation.Location = New System.Drawing.Point(230, 412)
Me.txtRotation.Name = "txtRotation"
Me.txtRotation.Size = New System.Drawing.Size(29, 20)
Me.txtRotation.TabIndex = 162
Me.txtRotation.Text = "0"
'
'imgFullCtD
'
Me.imgFullCtD.Image = CType(resources.GetObject("imgFullCtD.Image"), System.Drawing.Image)
Me.imgFullCtD.Location = New System.Drawing.Point(572, 515)
Me.imgFullCtD.Name = "imgFullCtD"
Me.imgFullCtD.Size = New System.Drawing.Size(75, 6)
Me.imgFullCtD.TabIndex = 161
Me.imgFullCtD.TabStop = False
'
'imgZoneD
'
Me.imgZoneD.Image = CType(resources.GetObject("imgZoneD.Image"), System.Drawing.Image)
Me.imgZoneD.Location = New System.Drawing.Point(818, 515)
Me.imgZoneD.Name = "imgZoneD"
Me.imgZoneD.Size = New System.Drawing.Size(75, 6)
Me.imgZoneD.TabIndex = 160
Me.imgZoneD.TabStop = False
'
'imgDefCrash
'
Me.imgDefCrash.Image = CType(resources.GetObject("imgDefCrash.Image"), System.Drawing.Image)
Me.imgDefCrash.Location = New System.Drawing.Point(332, 515)
Me.imgDefCrash.Name = "imgDefCrash"
Me.imgDefCrash.Size = New System.Drawing.Size(75, 6)
Me.imgDefCrash.TabIndex = 159
Me.imgDefCrash.TabStop = False
'
'imgOffCrash
'
Me.imgOffCrash.Image = CType(resources.GetObject("imgOffCrash.Image"), System.Drawing.Image)
Me.imgOffCrash.Location = New System.Drawing.Point(572, 419)
Me.imgOffCrash.Name = "imgOffCrash"
Me.imgOffCrash.Size = New System.Drawing.Size(75, 6)
Me.imgOffCrash.TabIndex = 158
Me.imgOffCrash.TabStop = False
'
'imgOffPace
'
Me.imgOffPace.Image = CType(resources.GetObject("imgOffPace.Image"), System.Drawing.Image)
Me.imgOffPace.Location = New System.Drawing.Point(818, 419)
Me.imgOffPace.Name = "imgOffPace"
Me.imgOffPace.Size = New System.Drawing.Size(75, 6)
Me.imgOffPace.TabIndex = 157
Me.imgOffPace.TabStop = False
'
'imgDefIntensity
'
Me.imgDefIntensity.Image = CType(resources.GetObject("imgDefIntensity.Image"), System.Drawing.Image)
Me.imgDefIntensity.Location = New System.Drawing.Point(91, 515)
Me.imgDefIntensity.Name = "imgDefIntensity"
Me.imgDefIntensity.Size = New System.Drawing.Size(75, 6)
Me.imgDefIntensity.TabIndex = 156
Me.imgDefIntensity.TabStop = False
'
'imgPlayerPref
'
Me.imgPlayerPref.Image = CType(resources.GetObject("imgPlayerPref.Image"), System.Drawing.Image)
Me.imgPlayerPref.Location = New System.Drawing.Point(332, 419)
Me.imgPlayerPref.Name = "imgPlayerPref"
Me.imgPlayerPref.Size = New System.Drawing.Size(75, 6)
Me.imgPlayerPref.TabIndex = 155
Me.imgPlayerPref.TabStop = False
'
'imgRotation
'
Me.imgRotation.Image = CType(resources.GetObject("imgRotation.Image"), System.Drawing.Image)
Me.imgRotation.Location = New System.Drawing.Point(91, 419)
Me.imgRotation.Name = "imgRotation"
Me.imgRotation.Size = New System.Drawing.Size(75, 6)
Me.imgRotation.TabIndex = 154
Me.imgRotation.TabStop = False
'
'imgStrategy_POT
'
Me.imgStrategy_POT.Image = CType(resources.GetObject("imgStrategy_POT.Image"), System.Drawing.Image)
Me.imgStrategy_POT.Location = New System.Drawing.Point(817, 332)
Me.imgStrategy_POT.Name = "imgStrategy_POT"
Me.imgStrategy_POT.Size = New System.Drawing.Size(57, 6)
Me.imgStrategy_POT.TabIndex = 153
Me.imgStrategy_POT.TabStop = False
'
'imgDevPlayers_POT
'
Me.imgDevPlayers_POT.Image = CType(resources.GetObject("imgDevPlayers_POT.Image"), System.Drawing.Image)
Me.imgDevPlayers_POT.Location = New System.Drawing.Point(817, 310)
Me.imgDevPlayers_POT.Name = "imgDevPlayers_POT"
Me.imgDevPlayers_POT.Size = New System.Drawing.Size(57, 6)
Me.imgDevPlayers_POT.TabIndex = 152
Me.imgDevPlayers_POT.TabStop = False
'
'imgEvalPot_POT
'
Me.imgEvalPot_POT.Image = CType(resources.GetObject("imgEvalPot_POT.Image"), System.Drawing.Image)
Me.imgEvalPot_POT.Location = New System.Drawing.Point(817, 288)
Me.imgEvalPot_POT.Name = "imgEvalPot_POT"
Me.imgEvalPot_POT.Size = New System.Drawing.Size(57, 6)
Me.imgEvalPot_POT.TabIndex = 151
Me.imgEvalPot_POT.TabStop = False
'
'imgEvalDef_POT
'
Me.imgEvalDef_POT.Image = CType(resources.GetObject("imgEvalDef_POT.Image"), System.Drawing.Image)
Me.imgEvalDef_POT.Location = New System.Drawing.Point(817, 266)
Me.imgEvalDef_POT.Name = "imgEvalDef_POT"
Me.imgEvalDef_POT.Size = New System.Drawing.Size(57, 6)
Me.imgEvalDef_POT.TabIndex = 150
Me.imgEvalDef_POT.TabStop = False
'
'imgEvalOff_POT
'
Me.imgEvalOff_POT.Image = CType(resources.GetObject("imgEvalOff_POT.Image"), System.Drawing.Image)
Me.imgEvalOff_POT.Location = New System.Drawing.Point(817, 244)
Me.imgEvalOff_POT.Name = "imgEvalOff_POT"
Me.imgEvalOff_POT.Size = New System.Drawing.Size(57, 6)
Me.imgEvalOff_POT.TabIndex = 149
Me.imgEvalOff_POT.TabStop = False
'
'txtEvalOff
'
Me.txtEvalOff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtEvalOff.Location = New System.Drawing.Point(755, 238)
Me.txtEvalOff.Name = "txtEvalOff"
Me.txtEvalOff.Size = New System.Drawing.Size(29, 20)
Me.txtEvalOff.TabIndex = 148
Me.txtEvalOff.Text = "0"
'
'imgStrategy
'
Me.imgStrategy.Image = CType(resources.GetObject("imgStrategy.Image"), System.Drawing.Image)
Me.imgStrategy.Location = New System.Drawing.Point(627, 332)
Me.imgStrategy.Name = "imgStrategy"
Me.imgStrategy.Size = New System.Drawing.Size(57, 6)
Me.imgStrategy.TabIndex = 147
Me.imgStrategy.TabStop = False
'
'imgDevPlayers
'
Me.imgDevPlayers.Image = CType(resources.GetObject("imgDevPlayers.Image"), System.Drawing.Image)
Me.imgDevPlayers.Location = New System.Drawing.Point(627, 310)
Me.imgDevPlayers.Name = "imgDevPlayers"
Me.imgDevPlayers.Size = New System.Drawing.Size(57, 6)
Me.imgDevPlayers.TabIndex = 146
Me.imgDevPlayers.TabStop = False
'
'imgEvalPot
'
Me.imgEvalPot.Image = CType(resources.GetObject("imgEvalPot.Image"), System.Drawing.Image)
Me.imgEvalPot.Location = New System.Drawing.Point(627, 289)
Me.imgEvalPot.Name = "imgEvalPot"
Me.imgEvalPot.Size = New System.Drawing.Size(57, 6)
Me.imgEvalPot.TabIndex = 145
Me.imgEvalPot.TabStop = False
'
'imgEvalDef
'
Me.imgEvalDef.Image = CType(resources.GetObject("imgEvalDef.Image"), System.Drawing.Image)
Me.imgEvalDef.Location = New System.Drawing.Point(627, 267)
Me.imgEvalDef.Name = "imgEvalDef"
Me.imgEvalDef.Size = New System.Drawing.Size(57, 6)
Me.imgEvalDef.TabIndex = 144
Me.imgEvalDef.TabStop = False
'
'imgEvalOff
'
Me.imgEvalOff.Image = CType(resources.GetObject("imgEvalOff.Image"), System.Drawing.Image)
Me.imgEvalOff.Location = New System.Drawing.Point(627, 245)
Me.imgEvalOff.Name = "imgEvalOff"
Me.imgEvalOff.Size = New System.Drawing.Size(57, 6)
Me.imgEvalOff.TabIndex = 143
Me.imgEvalOff.TabStop = False
'
'txtStrategy_POT
'
Me.txtStrategy_POT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtStrategy_POT.Location = New System.Drawing.Point(945, 326)
Me.txtStrategy_POT.Name = "txtStrategy_POT"
Me.txtStrategy_POT.Size = New System.Drawing.Size(29, 20)
Me.txtStrategy_POT.TabIndex = 142
Me.txtStrategy_POT.Text = "100"
'
'txtDevPlayers_POT
'
Me.txtDevPlayers_POT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtDevPlayers_POT.Location = New System.Drawing.Point(945, 302)
Me.txtDevPlayers_POT.Name = "txtDevPlayers_POT"
Me.txtDevPlayers_POT.Size = New System.Drawing.Size(29, 20)
Me.txtDevPlayers_POT.TabIndex = 141
Me.txtDevPlayers_POT.Text = "100"
'
'txtEvalPot_POT
'
Me.txtEvalPot_POT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtEvalPot_POT.Location = New System.Drawing.Point(945, 281)
Me.txtEvalPot_POT.Name = "txtEvalPot_POT"
Me.txtEvalPot_POT.Size = New System.Drawing.Size(29, 20)
Me.txtEvalPot_POT.TabIndex = 140
Me.txtEvalPot_POT.Text = "100"
'
'txtEvalDef_POT
'
Me.txtEvalDef_POT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtEvalDef_POT.Location = New System.Drawing.Point(945, 260)
Me.txtEvalDef_POT.Name = "txtEvalDef_POT"
Me.txtEvalDef_POT.Size = New System.Drawing.Size(29, 20)
Me.txtEvalDef_POT.TabIndex = 139
Me.txtEvalDef_POT.Text = "100"
'
'txtEvalOff_POT
'
Me.txtEvalOff_POT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtEvalOff_POT.Location = New System.Drawing.Point(945, 236)
Me.txtEvalOff_POT.Name = "txtEvalOff_POT"
Me.txtEvalOff_POT.Size = New System.Drawing.Size(29, 20)
Me.txtEvalOff_POT.TabIndex = 138
Me.txtEvalOff_POT.Text = "100"
'
'txtStrategy
'
Me.txtStrategy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtStrategy.Location = New System.Drawing.Point(755, 324)
Me.txtStrategy.Name = "txtStrategy"
Me.txtStrategy.Size = New System.Drawing.Size(29, 20)
Me.txtStrategy.TabIndex = 137
Me.txtStrategy.Text = "0"
'
'txtDevPlayers
'
Me.txtDevPlayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtDevPlayers.Location = New System.Drawing.Point(755, 302)
Me.txtDevPlayers.Name = "txtDevPlayers"
Me.txtDevPlayers.Size = New System.Drawing.Size(29, 20)
Me.txtDevPlayers.TabIndex = 136
Me.txtDevPlayers.Text = "0"
'
'txtEvalPot
'
Me.txtEvalPot.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtEvalPot.Location = New System.Drawing.Point(755, 281)
Me.txtEvalPot.Name = "txtEvalPot"
Me.txtEvalPot.Size = New System.Drawing.Size(29, 20)
Me.txtEvalPot.TabIndex = 135
Me.txtEvalPot.Text = "0"
'
'txtEvalDef
'
Me.txtEvalDef.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtEvalDef.Location = New System.Drawing.Point(755, 260)
Me.txtEvalDef.Name = "txtEvalDef"
Me.txtEvalDef.Size = New System.Drawing.Size(29, 20)
Me.txtEvalDef.TabIndex = 134
Me.txtEvalDef.Text = "0"
'
'chkRandom
'
Me.chkRandom.AutoSize = True
Me.chkRandom.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.chkRandom.Location = New System.Drawing.Point(812, 208)
Me.chkRandom.Name = "chkRandom"
Me.chkRandom.Size = New System.Drawing.Size(15, 14)
Me.chkRandom.TabIndex = 133
Me.chkRandom.UseVisualStyleBackColor = False
'
'cmbPersonality
'
Me.cmbPersonality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbPersonality.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbPersonality.FormattingEnabled = True
Me.cmbPersonality.Location = New System.Drawing.Point(234, 320)
Me.cmbPersonality.Name = "cmbPersonality"
Me.cmbPersonality.Size = New System.Drawing.Size(178, 22)
Me.cmbPersonality.TabIndex = 132
'
'cmbIntegrity
'
Me.cmbIntegrity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbIntegrity.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbIntegrity.FormattingEnabled = True
Me.cmbIntegrity.Location = New System.Drawing.Point(234, 294)
Me.cmbIntegrity.Name = "cmbIntegrity"
Me.cmbIntegrity.Size = New System.Drawing.Size(178, 22)
Me.cmbIntegrity.TabIndex = 131
'
'cmbDiscipline
'
Me.cmbDiscipline.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbDiscipline.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbDiscipline.FormattingEnabled = True
Me.cmbDiscipline.Location = New System.Drawing.Point(234, 269)
Me.cmbDiscipline.Name = "cmbDiscipline"
Me.cmbDiscipline.Size = New System.Drawing.Size(178, 22)
Me.cmbDiscipline.TabIndex = 130
'
'cmbGreed
'
Me.cmbGreed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbGreed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbGreed.FormattingEnabled = True
Me.cmbGreed.Location = New System.Drawing.Point(234, 244)
Me.cmbGreed.Name = "cmbGreed"
Me.cmbGreed.Size = New System.Drawing.Size(178, 22)
Me.cmbGreed.TabIndex = 129
'
'cmbAmbition
'
Me.cmbAmbition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbAmbition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmbAmbition.FormattingEnabled = True
Me.cmbAmbition.Location = New System.Drawing.Point(234, 219)
Me.cmbAmbition.Name = "cmbAmbition"
Me.cmbAmbition.Size = New System.Drawing.Size(178, 22)
Me.cmbAmbition.TabIndex = 128
'
'txtAge
'
Me.txtAge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtAge.Location = New System.Drawing.Point(234, 170)
Me.txtAge.Name = "txtAge"
Me.txtAge.Size = New System.Drawing.Size(36, 20)
Me.txtAge.TabIndex = 127
Me.txtAge.Text = "35" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
'
'TextBox1
'
Me.TextBox1.Enabled = False
Me.TextBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TextBox1.Location = New System.Drawing.Point(343, 170)
Me.TextBox1.Name = "TextBox1"
Me.TextBox1.Size = New System.Drawing.Size(70, 20)
Me.TextBox1.TabIndex = 126
Me.TextBox1.Text = "password"
'
'txtLastName
'
Me.txtLastName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtLastName.Location = New System.Drawing.Point(234, 145)
Me.txtLastName.Name = "txtLastName"
Me.txtLastName.Size = New System.Drawing.Size(178, 20)
Me.txtLastName.TabIndex = 125
Me.txtLastName.Text = "Lastname"
'
'txtFirstName
'
Me.txtFirstName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtFirstName.Location = New System.Drawing.Point(234, 120)
Me.txtFirstName.Name = "txtFirstName"
Me.txtFirstName.Size = New System.Drawing.Size(178, 20)
Me.txtFirstName.TabIndex = 124
Me.txtFirstName.Text = "Firstname"
'
'butBrowse
'
Me.butBrowse.FlatAppearance.BorderSize = 0
Me.butBrowse.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butBrowse.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butBrowse.Location = New System.Drawing.Point(36, 215)
Me.butBrowse.Name = "butBrowse"
Me.butBrowse.Size = New System.Drawing.Size(105, 22)
Me.butBrowse.TabIndex = 123
Me.butBrowse.Text = "Browse"
Me.butBrowse.UseVisualStyleBackColor = True
'
'imgUser
'
Me.imgUser.BackColor = System.Drawing.Color.Transparent
Me.imgUser.Location = New System.Drawing.Point(57, 115)
Me.imgUser.Name = "imgUser"
Me.imgUser.Size = New System.Drawing.Size(65, 90)
Me.imgUser.TabIndex = 122
Me.imgUser.TabStop = False
'
'butCancelGM
'
Me.butCancelGM.FlatAppearance.BorderSize = 0
Me.butCancelGM.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butCancelGM.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butCancelGM.Location = New System.Drawing.Point(897, 27)
Me.butCancelGM.Name = "butCancelGM"
Me.butCancelGM.Size = New System.Drawing.Size(101, 21)
Me.butCancelGM.TabIndex = 109
Me.butCancelGM.Text = "Cancel"
Me.butCancelGM.UseVisualStyleBackColor = True
'
'butSaveGM
'
Me.butSaveGM.FlatAppearance.BorderSize = 0
Me.butSaveGM.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butSaveGM.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butSaveGM.Location = New System.Drawing.Point(787, 27)
Me.butSaveGM.Name = "butSaveGM"
Me.butSaveGM.Size = New System.Drawing.Size(101, 21)
Me.butSaveGM.TabIndex = 108
Me.butSaveGM.Text = "Save GM"
Me.butSaveGM.UseVisualStyleBackColor = True
'
'txtFTPSite
'
Me.txtFTPSite.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtFTPSite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtFTPSite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtFTPSite.Location = New System.Drawing.Point(852, 365)
Me.txtFTPSite.Name = "txtFTPSite"
Me.txtFTPSite.Size = New System.Drawing.Size(139, 20)
Me.txtFTPSite.TabIndex = 381
Me.txtFTPSite.Text = "site"
'
'txtFTPUser
'
Me.txtFTPUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtFTPUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtFTPUser.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtFTPUser.Location = New System.Drawing.Point(813, 390)
Me.txtFTPUser.Name = "txtFTPUser"
Me.txtFTPUser.Size = New System.Drawing.Size(139, 20)
Me.txtFTPUser.TabIndex = 382
Me.txtFTPUser.Text = "user"
'
'txtFTPPassword
'
Me.txtFTPPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.txtFTPPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtFTPPassword.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtFTPPassword.Location = New System.Drawing.Point(842, 415)
Me.txtFTPPassword.Name = "txtFTPPassword"
Me.txtFTPPassword.Size = New System.Drawing.Size(139, 20)
Me.txtFTPPassword.TabIndex = 383
Me.txtFTPPassword.Text = "password"
'
'butUpdateFTP
'
Me.butUpdateFTP.FlatAppearance.BorderSize = 0
Me.butUpdateFTP.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butUpdateFTP.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butUpdateFTP.Location = New System.Drawing.Point(880, 482)
Me.butUpdateFTP.Name = "butUpdateFTP"
Me.butUpdateFTP.Size = New System.Drawing.Size(101, 21)
Me.butUpdateFTP.TabIndex = 384
Me.butUpdateFTP.Text = "Update FTP"
Me.butUpdateFTP.UseVisualStyleBackColor = True
'
'butDownload
'
Me.butDownload.FlatAppearance.BorderSize = 0
Me.butDownload.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butDownload.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butDownload.Location = New System.Drawing.Point(474, 136)
Me.butDownload.Name = "butDownload"
Me.butDownload.Size = New System.Drawing.Size(101, 21)
Me.butDownload.TabIndex = 385
Me.butDownload.Text = "Download Files"
Me.butDownload.UseVisualStyleBackColor = True
'
'butUpdateCap
'
Me.butUpdateCap.FlatAppearance.BorderSize = 0
Me.butUpdateCap.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butUpdateCap.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butUpdateCap.Location = New System.Drawing.Point(296, 310)
Me.butUpdateCap.Name = "butUpdateCap"
Me.butUpdateCap.Size = New System.Drawing.Size(65, 22)
Me.butUpdateCap.TabIndex = 386
Me.butUpdateCap.Text = "Update"
Me.butUpdateCap.UseVisualStyleBackColor = True
'
'butUpdateLux
'
Me.butUpdateLux.FlatAppearance.BorderSize = 0
Me.butUpdateLux.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.butUpdateLux.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
Me.butUpdateLux.Location = New System.Drawing.Point(296, 343)
Me.butUpdateLux.Name = "butUpdateLux"
Me.butUpdateLux.Size = New System.Drawing.Size(65, 22)
Me.butUpdateLux.TabIndex = 387
Me.butUpdateLux.Text = "Update"
Me.butUpdateLux.UseVisualStyleBackColor = True
'
'frmCommishOffice
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
Me.ClientSize = New System.Drawing.Size(1014, 591)
Me.Controls.Add(Me.fraExpansionTeamAdd)
Me.Controls.Add(Me.fraNewGM)
Me.Controls.Add(Me.fraEmail)
Me.Controls.Add(Me.fraHTML)
Me.Controls.Add(Me.butDownload)
Me.Controls.Add(Me.butUpdateFTP)
Me.Controls.Add(Me.txtFTPPassword)
Me.Controls.Add(Me.txtFTPUser)
Me.Controls.Add(Me.txtFTPSite)
Me.Controls.Add(Me.butNewGM)
Me.Controls.Add(Me.chkRemove)
Me.Controls.Add(Me.chkChangeTeam)
Me.Controls.Add(Me.labNewEmail)
Me.Controls.Add(Me.butSave)
Me.Controls.Add(Me.cmbChangeTeams)
Me.Controls.Add(Me.txtPassword)
Me.Controls.Add(Me.cmbGMs)
Me.Controls.Add(Me.butImportDB)
Me.Controls.Add(Me.butExportDB)
Me.Controls.Add(Me.butHTML)
Me.Controls.Add(Me.butEmail)
Me.Controls.Add(Me.chkRatings100)
Me.Controls.Add(Me.chkRatings10)
Me.Controls.Add(Me.chkAllowFire)
Me.Controls.Add(Me.chkNoForeign)
Me.Controls.Add(Me.chkAllowHS)
Me.Controls.Add(Me.chkNoTradeRestriction)
Me.Controls.Add(Me.txtLuxuryCap)
Me.Controls.Add(Me.txtSalCap)
Me.Controls.Add(Me.butTeams)
Me.Controls.Add(Me.butExpansion)
Me.Controls.Add(Me.butUpdateCap)
Me.Controls.Add(Me.butUpdateLux)
Me.DoubleBuffered = True
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
Me.Location = New System.Drawing.Point(-1000, -1000)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmCommishOffice"
Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
Me.fraExpansionTeamAdd.ResumeLayout(False)
Me.fraExpansionTeamAdd.PerformLayout()
Me.fraCover.ResumeLayout(False)
Me.fraCover.PerformLayout()
CType(Me.imgAltJersey2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgAwayJersey2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgHomeJersey2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgCourt2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgTeamLogo2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgAltJersey1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgAwayJersey1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgHomeJersey1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgCourt1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgTeamLogo1, System.ComponentModel.ISupportInitialize).EndInit()
Me.fraEmail.ResumeLayout(False)
Me.fraEmail.PerformLayout()
CType(Me.EmailGrid, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.EmailGridSource, System.ComponentModel.ISupportInitialize).EndInit()
Me.fraHTML.ResumeLayout(False)
Me.fraHTML.PerformLayout()
Me.fraNewGM.ResumeLayout(False)
Me.fraNewGM.PerformLayout()
CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgFlag, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgFullCtD, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgZoneD, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgDefCrash, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgOffCrash, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgOffPace, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgDefIntensity, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgPlayerPref, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgRotation, System.ComponentModel.ISupportInitialize).EndInit()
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
CType(Me.imgUser, System.ComponentModel.ISupportInitialize).EndInit()
' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
Me.MdiParent = frmBackground
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub

End Class
