<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLeagueLeaders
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLeagueLeaders))
        Me.cmbStat = New System.Windows.Forms.ComboBox
        Me.cmbLeagues = New System.Windows.Forms.ComboBox
        Me.StatGrid = New System.Windows.Forms.DataGridView
        Me.chkPosition1 = New System.Windows.Forms.CheckBox
        Me.chkPosition5 = New System.Windows.Forms.CheckBox
        Me.chkPosition4 = New System.Windows.Forms.CheckBox
        Me.chkPosition3 = New System.Windows.Forms.CheckBox
        Me.chkPosition2 = New System.Windows.Forms.CheckBox
        Me.chk50 = New System.Windows.Forms.CheckBox
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.chkRookie = New System.Windows.Forms.CheckBox
        Me.chkNonrookie = New System.Windows.Forms.CheckBox
        Me.labStatType = New System.Windows.Forms.Label
        Me.labPlayerTeam = New System.Windows.Forms.Label
        Me.labPlayerInfo = New System.Windows.Forms.Label
        Me.labPlayerName = New System.Windows.Forms.Label
        Me.imgPlayer = New System.Windows.Forms.PictureBox
        Me.labPlayerStat = New System.Windows.Forms.Label
        Me.imgTeamLogo = New System.Windows.Forms.PictureBox
        Me.chkIndiv = New System.Windows.Forms.CheckBox
        Me.chkTeam = New System.Windows.Forms.CheckBox
        Me.chkOppTeam = New System.Windows.Forms.CheckBox
        Me.chkPlayoffs = New System.Windows.Forms.CheckBox
        Me.chkRegSeason = New System.Windows.Forms.CheckBox
        Me.chkPerGame = New System.Windows.Forms.CheckBox
        Me.chkStatTotal = New System.Windows.Forms.CheckBox
        Me.fraTeam = New System.Windows.Forms.Panel
        Me.labTeamStat = New System.Windows.Forms.Label
        Me.labTeamStatType = New System.Windows.Forms.Label
        Me.labTeamName = New System.Windows.Forms.Label
        Me.imgTeamLogo2 = New System.Windows.Forms.PictureBox
        Me.StatGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fraPlayer = New System.Windows.Forms.PictureBox
        CType(Me.StatGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTeam.SuspendLayout()
        CType(Me.imgTeamLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbStat
        '
        Me.cmbStat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStat.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbStat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStat.FormattingEnabled = True
        Me.cmbStat.Location = New System.Drawing.Point(31, 87)
        Me.cmbStat.Name = "cmbStat"
        Me.cmbStat.Size = New System.Drawing.Size(269, 22)
        Me.cmbStat.TabIndex = 3
        '
        'cmbLeagues
        '
        Me.cmbLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeagues.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLeagues.FormattingEnabled = True
        Me.cmbLeagues.Location = New System.Drawing.Point(357, 541)
        Me.cmbLeagues.Name = "cmbLeagues"
        Me.cmbLeagues.Size = New System.Drawing.Size(194, 22)
        Me.cmbLeagues.TabIndex = 4
        '
        'StatGrid
        '
        Me.StatGrid.AllowUserToAddRows = False
        Me.StatGrid.AllowUserToDeleteRows = False
        Me.StatGrid.AllowUserToResizeColumns = False
        Me.StatGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.StatGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.StatGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.StatGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.StatGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.StatGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StatGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.StatGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StatGrid.ColumnHeadersVisible = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StatGrid.DefaultCellStyle = DataGridViewCellStyle4
        Me.StatGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.StatGrid.Location = New System.Drawing.Point(26, 169)
        Me.StatGrid.MultiSelect = False
        Me.StatGrid.Name = "StatGrid"
        Me.StatGrid.ReadOnly = True
        Me.StatGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StatGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.StatGrid.RowHeadersVisible = False
        Me.StatGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.StatGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.StatGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StatGrid.Size = New System.Drawing.Size(279, 402)
        Me.StatGrid.TabIndex = 228
        '
        'chkPosition1
        '
        Me.chkPosition1.AutoSize = True
        Me.chkPosition1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition1.Checked = True
        Me.chkPosition1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition1.Location = New System.Drawing.Point(351, 114)
        Me.chkPosition1.Name = "chkPosition1"
        Me.chkPosition1.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition1.TabIndex = 229
        Me.chkPosition1.UseVisualStyleBackColor = False
        '
        'chkPosition5
        '
        Me.chkPosition5.AutoSize = True
        Me.chkPosition5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition5.Checked = True
        Me.chkPosition5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition5.Location = New System.Drawing.Point(539, 114)
        Me.chkPosition5.Name = "chkPosition5"
        Me.chkPosition5.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition5.TabIndex = 233
        Me.chkPosition5.UseVisualStyleBackColor = False
        '
        'chkPosition4
        '
        Me.chkPosition4.AutoSize = True
        Me.chkPosition4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition4.Checked = True
        Me.chkPosition4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition4.Location = New System.Drawing.Point(493, 114)
        Me.chkPosition4.Name = "chkPosition4"
        Me.chkPosition4.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition4.TabIndex = 232
        Me.chkPosition4.UseVisualStyleBackColor = False
        '
        'chkPosition3
        '
        Me.chkPosition3.AutoSize = True
        Me.chkPosition3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition3.Checked = True
        Me.chkPosition3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition3.Location = New System.Drawing.Point(447, 114)
        Me.chkPosition3.Name = "chkPosition3"
        Me.chkPosition3.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition3.TabIndex = 231
        Me.chkPosition3.UseVisualStyleBackColor = False
        '
        'chkPosition2
        '
        Me.chkPosition2.AutoSize = True
        Me.chkPosition2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition2.Checked = True
        Me.chkPosition2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition2.Location = New System.Drawing.Point(396, 114)
        Me.chkPosition2.Name = "chkPosition2"
        Me.chkPosition2.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition2.TabIndex = 230
        Me.chkPosition2.UseVisualStyleBackColor = False
        '
        'chk50
        '
        Me.chk50.AutoSize = True
        Me.chk50.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk50.Location = New System.Drawing.Point(395, 214)
        Me.chk50.Name = "chk50"
        Me.chk50.Size = New System.Drawing.Size(15, 14)
        Me.chk50.TabIndex = 237
        Me.chk50.UseVisualStyleBackColor = False
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkAll.Checked = True
        Me.chkAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAll.Location = New System.Drawing.Point(351, 214)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(15, 14)
        Me.chkAll.TabIndex = 236
        Me.chkAll.UseVisualStyleBackColor = False
        '
        'chkRookie
        '
        Me.chkRookie.AutoSize = True
        Me.chkRookie.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkRookie.Checked = True
        Me.chkRookie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRookie.Location = New System.Drawing.Point(351, 165)
        Me.chkRookie.Name = "chkRookie"
        Me.chkRookie.Size = New System.Drawing.Size(15, 14)
        Me.chkRookie.TabIndex = 235
        Me.chkRookie.UseVisualStyleBackColor = False
        '
        'chkNonrookie
        '
        Me.chkNonrookie.AutoSize = True
        Me.chkNonrookie.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkNonrookie.Checked = True
        Me.chkNonrookie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNonrookie.Location = New System.Drawing.Point(465, 165)
        Me.chkNonrookie.Name = "chkNonrookie"
        Me.chkNonrookie.Size = New System.Drawing.Size(15, 14)
        Me.chkNonrookie.TabIndex = 234
        Me.chkNonrookie.UseVisualStyleBackColor = False
        '
        'labStatType
        '
        Me.labStatType.AutoSize = True
        Me.labStatType.BackColor = System.Drawing.Color.Transparent
        Me.labStatType.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStatType.ForeColor = System.Drawing.Color.White
        Me.labStatType.Location = New System.Drawing.Point(650, 204)
        Me.labStatType.Name = "labStatType"
        Me.labStatType.Size = New System.Drawing.Size(263, 29)
        Me.labStatType.TabIndex = 242
        Me.labStatType.Text = "Rebounds Per Game :"
        '
        'labPlayerTeam
        '
        Me.labPlayerTeam.AutoSize = True
        Me.labPlayerTeam.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerTeam.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerTeam.ForeColor = System.Drawing.Color.White
        Me.labPlayerTeam.Location = New System.Drawing.Point(740, 170)
        Me.labPlayerTeam.Name = "labPlayerTeam"
        Me.labPlayerTeam.Size = New System.Drawing.Size(51, 19)
        Me.labPlayerTeam.TabIndex = 241
        Me.labPlayerTeam.Text = "Team"
        '
        'labPlayerInfo
        '
        Me.labPlayerInfo.AutoSize = True
        Me.labPlayerInfo.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerInfo.ForeColor = System.Drawing.Color.White
        Me.labPlayerInfo.Location = New System.Drawing.Point(740, 149)
        Me.labPlayerInfo.Name = "labPlayerInfo"
        Me.labPlayerInfo.Size = New System.Drawing.Size(72, 19)
        Me.labPlayerInfo.TabIndex = 240
        Me.labPlayerInfo.Text = "Position"
        '
        'labPlayerName
        '
        Me.labPlayerName.AutoSize = True
        Me.labPlayerName.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerName.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName.ForeColor = System.Drawing.Color.White
        Me.labPlayerName.Location = New System.Drawing.Point(740, 105)
        Me.labPlayerName.Name = "labPlayerName"
        Me.labPlayerName.Size = New System.Drawing.Size(135, 24)
        Me.labPlayerName.TabIndex = 239
        Me.labPlayerName.Text = "Player Name"
        '
        'imgPlayer
        '
        Me.imgPlayer.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer.Location = New System.Drawing.Point(657, 95)
        Me.imgPlayer.Name = "imgPlayer"
        Me.imgPlayer.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer.TabIndex = 238
        Me.imgPlayer.TabStop = False
        '
        'labPlayerStat
        '
        Me.labPlayerStat.AutoSize = True
        Me.labPlayerStat.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerStat.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerStat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPlayerStat.Location = New System.Drawing.Point(910, 204)
        Me.labPlayerStat.Name = "labPlayerStat"
        Me.labPlayerStat.Size = New System.Drawing.Size(59, 29)
        Me.labPlayerStat.TabIndex = 243
        Me.labPlayerStat.Text = "00.0"
        '
        'imgTeamLogo
        '
        Me.imgTeamLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgTeamLogo.Location = New System.Drawing.Point(947, 69)
        Me.imgTeamLogo.Name = "imgTeamLogo"
        Me.imgTeamLogo.Size = New System.Drawing.Size(50, 50)
        Me.imgTeamLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo.TabIndex = 244
        Me.imgTeamLogo.TabStop = False
        '
        'chkIndiv
        '
        Me.chkIndiv.AutoSize = True
        Me.chkIndiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkIndiv.Checked = True
        Me.chkIndiv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIndiv.Location = New System.Drawing.Point(351, 280)
        Me.chkIndiv.Name = "chkIndiv"
        Me.chkIndiv.Size = New System.Drawing.Size(15, 14)
        Me.chkIndiv.TabIndex = 245
        Me.chkIndiv.UseVisualStyleBackColor = False
        '
        'chkTeam
        '
        Me.chkTeam.AutoSize = True
        Me.chkTeam.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkTeam.Location = New System.Drawing.Point(351, 301)
        Me.chkTeam.Name = "chkTeam"
        Me.chkTeam.Size = New System.Drawing.Size(15, 14)
        Me.chkTeam.TabIndex = 246
        Me.chkTeam.UseVisualStyleBackColor = False
        '
        'chkOppTeam
        '
        Me.chkOppTeam.AutoSize = True
        Me.chkOppTeam.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkOppTeam.Location = New System.Drawing.Point(351, 322)
        Me.chkOppTeam.Name = "chkOppTeam"
        Me.chkOppTeam.Size = New System.Drawing.Size(15, 14)
        Me.chkOppTeam.TabIndex = 247
        Me.chkOppTeam.UseVisualStyleBackColor = False
        '
        'chkPlayoffs
        '
        Me.chkPlayoffs.AutoSize = True
        Me.chkPlayoffs.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayoffs.Location = New System.Drawing.Point(351, 466)
        Me.chkPlayoffs.Name = "chkPlayoffs"
        Me.chkPlayoffs.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayoffs.TabIndex = 249
        Me.chkPlayoffs.UseVisualStyleBackColor = False
        '
        'chkRegSeason
        '
        Me.chkRegSeason.AutoSize = True
        Me.chkRegSeason.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkRegSeason.Checked = True
        Me.chkRegSeason.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRegSeason.Location = New System.Drawing.Point(351, 444)
        Me.chkRegSeason.Name = "chkRegSeason"
        Me.chkRegSeason.Size = New System.Drawing.Size(15, 14)
        Me.chkRegSeason.TabIndex = 248
        Me.chkRegSeason.UseVisualStyleBackColor = False
        '
        'chkPerGame
        '
        Me.chkPerGame.AutoSize = True
        Me.chkPerGame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPerGame.Checked = True
        Me.chkPerGame.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPerGame.Location = New System.Drawing.Point(351, 393)
        Me.chkPerGame.Name = "chkPerGame"
        Me.chkPerGame.Size = New System.Drawing.Size(15, 14)
        Me.chkPerGame.TabIndex = 251
        Me.chkPerGame.UseVisualStyleBackColor = False
        '
        'chkStatTotal
        '
        Me.chkStatTotal.AutoSize = True
        Me.chkStatTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkStatTotal.Location = New System.Drawing.Point(351, 373)
        Me.chkStatTotal.Name = "chkStatTotal"
        Me.chkStatTotal.Size = New System.Drawing.Size(15, 14)
        Me.chkStatTotal.TabIndex = 250
        Me.chkStatTotal.UseVisualStyleBackColor = False
        '
        'fraTeam
        '
        Me.fraTeam.BackgroundImage = CType(resources.GetObject("fraTeam.BackgroundImage"), System.Drawing.Image)
        Me.fraTeam.Controls.Add(Me.labTeamStat)
        Me.fraTeam.Controls.Add(Me.labTeamStatType)
        Me.fraTeam.Controls.Add(Me.labTeamName)
        Me.fraTeam.Controls.Add(Me.imgTeamLogo2)
        Me.fraTeam.Location = New System.Drawing.Point(635, 58)
        Me.fraTeam.Name = "fraTeam"
        Me.fraTeam.Size = New System.Drawing.Size(367, 183)
        Me.fraTeam.TabIndex = 252
        Me.fraTeam.Visible = False
        '
        'labTeamStat
        '
        Me.labTeamStat.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStat.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeamStat.Location = New System.Drawing.Point(172, 102)
        Me.labTeamStat.Name = "labTeamStat"
        Me.labTeamStat.Size = New System.Drawing.Size(192, 44)
        Me.labTeamStat.TabIndex = 248
        Me.labTeamStat.Text = "00.0"
        Me.labTeamStat.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labTeamStatType
        '
        Me.labTeamStatType.BackColor = System.Drawing.Color.Transparent
        Me.labTeamStatType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamStatType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeamStatType.Location = New System.Drawing.Point(172, 75)
        Me.labTeamStatType.Name = "labTeamStatType"
        Me.labTeamStatType.Size = New System.Drawing.Size(192, 15)
        Me.labTeamStatType.TabIndex = 247
        Me.labTeamStatType.Text = "Team"
        Me.labTeamStatType.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labTeamName
        '
        Me.labTeamName.BackColor = System.Drawing.Color.Transparent
        Me.labTeamName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamName.ForeColor = System.Drawing.Color.White
        Me.labTeamName.Location = New System.Drawing.Point(172, 35)
        Me.labTeamName.Name = "labTeamName"
        Me.labTeamName.Size = New System.Drawing.Size(192, 19)
        Me.labTeamName.TabIndex = 246
        Me.labTeamName.Text = "Team Name"
        Me.labTeamName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgTeamLogo2
        '
        Me.imgTeamLogo2.BackColor = System.Drawing.Color.Transparent
        Me.imgTeamLogo2.Location = New System.Drawing.Point(41, 32)
        Me.imgTeamLogo2.Name = "imgTeamLogo2"
        Me.imgTeamLogo2.Size = New System.Drawing.Size(125, 125)
        Me.imgTeamLogo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo2.TabIndex = 245
        Me.imgTeamLogo2.TabStop = False
        '
        'fraPlayer
        '
        Me.fraPlayer.Image = CType(resources.GetObject("fraPlayer.Image"), System.Drawing.Image)
        Me.fraPlayer.Location = New System.Drawing.Point(635, 58)
        Me.fraPlayer.Name = "fraPlayer"
        Me.fraPlayer.Size = New System.Drawing.Size(367, 183)
        Me.fraPlayer.TabIndex = 253
        Me.fraPlayer.TabStop = False
        '
        'frmLeagueLeaders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.Controls.Add(Me.fraTeam)
        Me.Controls.Add(Me.chkPerGame)
        Me.Controls.Add(Me.chkStatTotal)
        Me.Controls.Add(Me.chkPlayoffs)
        Me.Controls.Add(Me.chkRegSeason)
        Me.Controls.Add(Me.chkOppTeam)
        Me.Controls.Add(Me.chkTeam)
        Me.Controls.Add(Me.chkIndiv)
        Me.Controls.Add(Me.imgTeamLogo)
        Me.Controls.Add(Me.labPlayerStat)
        Me.Controls.Add(Me.labStatType)
        Me.Controls.Add(Me.labPlayerTeam)
        Me.Controls.Add(Me.labPlayerInfo)
        Me.Controls.Add(Me.labPlayerName)
        Me.Controls.Add(Me.imgPlayer)
        Me.Controls.Add(Me.chk50)
        Me.Controls.Add(Me.chkAll)
        Me.Controls.Add(Me.chkRookie)
        Me.Controls.Add(Me.chkNonrookie)
        Me.Controls.Add(Me.chkPosition1)
        Me.Controls.Add(Me.chkPosition5)
        Me.Controls.Add(Me.chkPosition4)
        Me.Controls.Add(Me.chkPosition3)
        Me.Controls.Add(Me.chkPosition2)
        Me.Controls.Add(Me.StatGrid)
        Me.Controls.Add(Me.cmbLeagues)
        Me.Controls.Add(Me.cmbStat)
        Me.Controls.Add(Me.fraPlayer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLeagueLeaders"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.StatGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraTeam.ResumeLayout(False)
        CType(Me.imgTeamLogo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbStat As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLeagues As System.Windows.Forms.ComboBox
    Friend WithEvents StatGrid As System.Windows.Forms.DataGridView
    Friend WithEvents chkPosition1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosition5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosition4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosition3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosition2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk50 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkRookie As System.Windows.Forms.CheckBox
    Friend WithEvents chkNonrookie As System.Windows.Forms.CheckBox
    Friend WithEvents labStatType As System.Windows.Forms.Label
    Friend WithEvents labPlayerTeam As System.Windows.Forms.Label
    Friend WithEvents labPlayerInfo As System.Windows.Forms.Label
    Friend WithEvents labPlayerName As System.Windows.Forms.Label
    Friend WithEvents imgPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents labPlayerStat As System.Windows.Forms.Label
    Friend WithEvents imgTeamLogo As System.Windows.Forms.PictureBox
    Friend WithEvents chkIndiv As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeam As System.Windows.Forms.CheckBox
    Friend WithEvents chkOppTeam As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayoffs As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegSeason As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerGame As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatTotal As System.Windows.Forms.CheckBox
    Friend WithEvents fraTeam As System.Windows.Forms.Panel
    Friend WithEvents labTeamStat As System.Windows.Forms.Label
    Friend WithEvents labTeamStatType As System.Windows.Forms.Label
    Friend WithEvents labTeamName As System.Windows.Forms.Label
    Friend WithEvents imgTeamLogo2 As System.Windows.Forms.PictureBox
    Friend WithEvents StatGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents fraPlayer As System.Windows.Forms.PictureBox
End Class
