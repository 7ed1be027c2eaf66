<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGameScreenMod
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGameScreenMod))
        Me.AwayStatsGrid = New System.Windows.Forms.DataGridView
        Me.HomeStatsGrid = New System.Windows.Forms.DataGridView
        Me.labHomeStats = New System.Windows.Forms.Label
        Me.labAwayStats = New System.Windows.Forms.Label
        Me.labFouls1 = New System.Windows.Forms.Label
        Me.labFouls0 = New System.Windows.Forms.Label
        Me.labTeam1 = New System.Windows.Forms.Label
        Me.labTeam0 = New System.Windows.Forms.Label
        Me.txtPBP = New System.Windows.Forms.TextBox
        Me.lab3PPct1 = New System.Windows.Forms.Label
        Me.lab3P1 = New System.Windows.Forms.Label
        Me.labFTPct1 = New System.Windows.Forms.Label
        Me.labFT1 = New System.Windows.Forms.Label
        Me.labFGPct1 = New System.Windows.Forms.Label
        Me.labFG1 = New System.Windows.Forms.Label
        Me.labTurnovers1 = New System.Windows.Forms.Label
        Me.labSteals1 = New System.Windows.Forms.Label
        Me.labBlocks1 = New System.Windows.Forms.Label
        Me.labRebs1 = New System.Windows.Forms.Label
        Me.labOffRebs1 = New System.Windows.Forms.Label
        Me.lab3PPct0 = New System.Windows.Forms.Label
        Me.lab3P0 = New System.Windows.Forms.Label
        Me.labFTPct0 = New System.Windows.Forms.Label
        Me.labFT0 = New System.Windows.Forms.Label
        Me.labFGPct0 = New System.Windows.Forms.Label
        Me.labFG0 = New System.Windows.Forms.Label
        Me.labTurnovers0 = New System.Windows.Forms.Label
        Me.labSteals0 = New System.Windows.Forms.Label
        Me.labBlocks0 = New System.Windows.Forms.Label
        Me.labRebs0 = New System.Windows.Forms.Label
        Me.labOffRebs0 = New System.Windows.Forms.Label
        Me.imgHomeLogo = New System.Windows.Forms.PictureBox
        Me.imgAwayLogo = New System.Windows.Forms.PictureBox
        Me.HomeSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AwaySource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.AwayStatsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HomeStatsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomeLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HomeSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AwaySource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AwayStatsGrid
        '
        Me.AwayStatsGrid.AllowUserToAddRows = False
        Me.AwayStatsGrid.AllowUserToDeleteRows = False
        Me.AwayStatsGrid.AllowUserToResizeColumns = False
        Me.AwayStatsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.AwayStatsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.AwayStatsGrid.BackgroundColor = System.Drawing.Color.Black
        Me.AwayStatsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.AwayStatsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AwayStatsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.AwayStatsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AwayStatsGrid.ColumnHeadersVisible = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AwayStatsGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.AwayStatsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.AwayStatsGrid.GridColor = System.Drawing.Color.Black
        Me.AwayStatsGrid.Location = New System.Drawing.Point(10, 428)
        Me.AwayStatsGrid.MultiSelect = False
        Me.AwayStatsGrid.Name = "AwayStatsGrid"
        Me.AwayStatsGrid.ReadOnly = True
        Me.AwayStatsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AwayStatsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.AwayStatsGrid.RowHeadersVisible = False
        Me.AwayStatsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AwayStatsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AwayStatsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AwayStatsGrid.Size = New System.Drawing.Size(416, 120)
        Me.AwayStatsGrid.TabIndex = 334
        '
        'HomeStatsGrid
        '
        Me.HomeStatsGrid.AllowUserToAddRows = False
        Me.HomeStatsGrid.AllowUserToDeleteRows = False
        Me.HomeStatsGrid.AllowUserToResizeColumns = False
        Me.HomeStatsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        Me.HomeStatsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.HomeStatsGrid.BackgroundColor = System.Drawing.Color.Black
        Me.HomeStatsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.HomeStatsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HomeStatsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.HomeStatsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HomeStatsGrid.ColumnHeadersVisible = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HomeStatsGrid.DefaultCellStyle = DataGridViewCellStyle7
        Me.HomeStatsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.HomeStatsGrid.GridColor = System.Drawing.Color.Black
        Me.HomeStatsGrid.Location = New System.Drawing.Point(10, 583)
        Me.HomeStatsGrid.MultiSelect = False
        Me.HomeStatsGrid.Name = "HomeStatsGrid"
        Me.HomeStatsGrid.ReadOnly = True
        Me.HomeStatsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HomeStatsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.HomeStatsGrid.RowHeadersVisible = False
        Me.HomeStatsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.HomeStatsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HomeStatsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HomeStatsGrid.Size = New System.Drawing.Size(416, 120)
        Me.HomeStatsGrid.TabIndex = 337
        '
        'labHomeStats
        '
        Me.labHomeStats.AutoSize = True
        Me.labHomeStats.BackColor = System.Drawing.Color.Transparent
        Me.labHomeStats.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeStats.ForeColor = System.Drawing.Color.White
        Me.labHomeStats.Location = New System.Drawing.Point(2, 553)
        Me.labHomeStats.Name = "labHomeStats"
        Me.labHomeStats.Size = New System.Drawing.Size(104, 14)
        Me.labHomeStats.TabIndex = 336
        Me.labHomeStats.Text = "Home Team Stats"
        '
        'labAwayStats
        '
        Me.labAwayStats.AutoSize = True
        Me.labAwayStats.BackColor = System.Drawing.Color.Transparent
        Me.labAwayStats.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayStats.ForeColor = System.Drawing.Color.White
        Me.labAwayStats.Location = New System.Drawing.Point(2, 398)
        Me.labAwayStats.Name = "labAwayStats"
        Me.labAwayStats.Size = New System.Drawing.Size(102, 14)
        Me.labAwayStats.TabIndex = 335
        Me.labAwayStats.Text = "Away Team Stats"
        '
        'labFouls1
        '
        Me.labFouls1.BackColor = System.Drawing.Color.Transparent
        Me.labFouls1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFouls1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labFouls1.Location = New System.Drawing.Point(148, 210)
        Me.labFouls1.Name = "labFouls1"
        Me.labFouls1.Size = New System.Drawing.Size(35, 14)
        Me.labFouls1.TabIndex = 331
        Me.labFouls1.Text = "0"
        Me.labFouls1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labFouls0
        '
        Me.labFouls0.BackColor = System.Drawing.Color.Transparent
        Me.labFouls0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFouls0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labFouls0.Location = New System.Drawing.Point(260, 210)
        Me.labFouls0.Name = "labFouls0"
        Me.labFouls0.Size = New System.Drawing.Size(35, 14)
        Me.labFouls0.TabIndex = 330
        Me.labFouls0.Text = "0"
        '
        'labTeam1
        '
        Me.labTeam1.BackColor = System.Drawing.Color.Transparent
        Me.labTeam1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam1.ForeColor = System.Drawing.Color.White
        Me.labTeam1.Location = New System.Drawing.Point(4, 173)
        Me.labTeam1.Name = "labTeam1"
        Me.labTeam1.Size = New System.Drawing.Size(140, 14)
        Me.labTeam1.TabIndex = 327
        Me.labTeam1.Text = "AWAY"
        Me.labTeam1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labTeam0
        '
        Me.labTeam0.BackColor = System.Drawing.Color.Transparent
        Me.labTeam0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam0.ForeColor = System.Drawing.Color.White
        Me.labTeam0.Location = New System.Drawing.Point(294, 173)
        Me.labTeam0.Name = "labTeam0"
        Me.labTeam0.Size = New System.Drawing.Size(140, 14)
        Me.labTeam0.TabIndex = 326
        Me.labTeam0.Text = "HOME"
        Me.labTeam0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtPBP
        '
        Me.txtPBP.AcceptsReturn = True
        Me.txtPBP.BackColor = System.Drawing.Color.Black
        Me.txtPBP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPBP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPBP.ForeColor = System.Drawing.Color.White
        Me.txtPBP.Location = New System.Drawing.Point(5, 253)
        Me.txtPBP.Multiline = True
        Me.txtPBP.Name = "txtPBP"
        Me.txtPBP.ReadOnly = True
        Me.txtPBP.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPBP.Size = New System.Drawing.Size(432, 113)
        Me.txtPBP.TabIndex = 325
        '
        'lab3PPct1
        '
        Me.lab3PPct1.BackColor = System.Drawing.Color.Transparent
        Me.lab3PPct1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab3PPct1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lab3PPct1.Location = New System.Drawing.Point(148, 194)
        Me.lab3PPct1.Name = "lab3PPct1"
        Me.lab3PPct1.Size = New System.Drawing.Size(35, 14)
        Me.lab3PPct1.TabIndex = 324
        Me.lab3PPct1.Text = "0"
        Me.lab3PPct1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lab3P1
        '
        Me.lab3P1.BackColor = System.Drawing.Color.Transparent
        Me.lab3P1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab3P1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lab3P1.Location = New System.Drawing.Point(148, 178)
        Me.lab3P1.Name = "lab3P1"
        Me.lab3P1.Size = New System.Drawing.Size(35, 14)
        Me.lab3P1.TabIndex = 323
        Me.lab3P1.Text = "0"
        Me.lab3P1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labFTPct1
        '
        Me.labFTPct1.BackColor = System.Drawing.Color.Transparent
        Me.labFTPct1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFTPct1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labFTPct1.Location = New System.Drawing.Point(148, 162)
        Me.labFTPct1.Name = "labFTPct1"
        Me.labFTPct1.Size = New System.Drawing.Size(35, 14)
        Me.labFTPct1.TabIndex = 322
        Me.labFTPct1.Text = "0"
        Me.labFTPct1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labFT1
        '
        Me.labFT1.BackColor = System.Drawing.Color.Transparent
        Me.labFT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFT1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labFT1.Location = New System.Drawing.Point(148, 144)
        Me.labFT1.Name = "labFT1"
        Me.labFT1.Size = New System.Drawing.Size(35, 14)
        Me.labFT1.TabIndex = 321
        Me.labFT1.Text = "0"
        Me.labFT1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labFGPct1
        '
        Me.labFGPct1.BackColor = System.Drawing.Color.Transparent
        Me.labFGPct1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFGPct1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labFGPct1.Location = New System.Drawing.Point(148, 127)
        Me.labFGPct1.Name = "labFGPct1"
        Me.labFGPct1.Size = New System.Drawing.Size(35, 14)
        Me.labFGPct1.TabIndex = 320
        Me.labFGPct1.Text = "0"
        Me.labFGPct1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labFG1
        '
        Me.labFG1.BackColor = System.Drawing.Color.Transparent
        Me.labFG1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFG1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labFG1.Location = New System.Drawing.Point(148, 109)
        Me.labFG1.Name = "labFG1"
        Me.labFG1.Size = New System.Drawing.Size(35, 14)
        Me.labFG1.TabIndex = 319
        Me.labFG1.Text = "0"
        Me.labFG1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTurnovers1
        '
        Me.labTurnovers1.BackColor = System.Drawing.Color.Transparent
        Me.labTurnovers1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTurnovers1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTurnovers1.Location = New System.Drawing.Point(148, 92)
        Me.labTurnovers1.Name = "labTurnovers1"
        Me.labTurnovers1.Size = New System.Drawing.Size(35, 14)
        Me.labTurnovers1.TabIndex = 318
        Me.labTurnovers1.Text = "0"
        Me.labTurnovers1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labSteals1
        '
        Me.labSteals1.BackColor = System.Drawing.Color.Transparent
        Me.labSteals1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSteals1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labSteals1.Location = New System.Drawing.Point(148, 76)
        Me.labSteals1.Name = "labSteals1"
        Me.labSteals1.Size = New System.Drawing.Size(35, 14)
        Me.labSteals1.TabIndex = 317
        Me.labSteals1.Text = "0"
        Me.labSteals1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labBlocks1
        '
        Me.labBlocks1.BackColor = System.Drawing.Color.Transparent
        Me.labBlocks1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlocks1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labBlocks1.Location = New System.Drawing.Point(148, 59)
        Me.labBlocks1.Name = "labBlocks1"
        Me.labBlocks1.Size = New System.Drawing.Size(35, 14)
        Me.labBlocks1.TabIndex = 316
        Me.labBlocks1.Text = "0"
        Me.labBlocks1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labRebs1
        '
        Me.labRebs1.BackColor = System.Drawing.Color.Transparent
        Me.labRebs1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRebs1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRebs1.Location = New System.Drawing.Point(148, 42)
        Me.labRebs1.Name = "labRebs1"
        Me.labRebs1.Size = New System.Drawing.Size(35, 14)
        Me.labRebs1.TabIndex = 315
        Me.labRebs1.Text = "0"
        Me.labRebs1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labOffRebs1
        '
        Me.labOffRebs1.BackColor = System.Drawing.Color.Transparent
        Me.labOffRebs1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOffRebs1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labOffRebs1.Location = New System.Drawing.Point(148, 25)
        Me.labOffRebs1.Name = "labOffRebs1"
        Me.labOffRebs1.Size = New System.Drawing.Size(35, 14)
        Me.labOffRebs1.TabIndex = 314
        Me.labOffRebs1.Text = "0"
        Me.labOffRebs1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lab3PPct0
        '
        Me.lab3PPct0.BackColor = System.Drawing.Color.Transparent
        Me.lab3PPct0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab3PPct0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lab3PPct0.Location = New System.Drawing.Point(260, 194)
        Me.lab3PPct0.Name = "lab3PPct0"
        Me.lab3PPct0.Size = New System.Drawing.Size(35, 14)
        Me.lab3PPct0.TabIndex = 313
        Me.lab3PPct0.Text = "0"
        '
        'lab3P0
        '
        Me.lab3P0.BackColor = System.Drawing.Color.Transparent
        Me.lab3P0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab3P0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lab3P0.Location = New System.Drawing.Point(260, 178)
        Me.lab3P0.Name = "lab3P0"
        Me.lab3P0.Size = New System.Drawing.Size(35, 14)
        Me.lab3P0.TabIndex = 312
        Me.lab3P0.Text = "0"
        '
        'labFTPct0
        '
        Me.labFTPct0.BackColor = System.Drawing.Color.Transparent
        Me.labFTPct0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFTPct0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labFTPct0.Location = New System.Drawing.Point(260, 162)
        Me.labFTPct0.Name = "labFTPct0"
        Me.labFTPct0.Size = New System.Drawing.Size(35, 14)
        Me.labFTPct0.TabIndex = 311
        Me.labFTPct0.Text = "0"
        '
        'labFT0
        '
        Me.labFT0.BackColor = System.Drawing.Color.Transparent
        Me.labFT0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFT0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labFT0.Location = New System.Drawing.Point(260, 144)
        Me.labFT0.Name = "labFT0"
        Me.labFT0.Size = New System.Drawing.Size(35, 14)
        Me.labFT0.TabIndex = 310
        Me.labFT0.Text = "0"
        '
        'labFGPct0
        '
        Me.labFGPct0.BackColor = System.Drawing.Color.Transparent
        Me.labFGPct0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFGPct0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labFGPct0.Location = New System.Drawing.Point(260, 127)
        Me.labFGPct0.Name = "labFGPct0"
        Me.labFGPct0.Size = New System.Drawing.Size(35, 14)
        Me.labFGPct0.TabIndex = 309
        Me.labFGPct0.Text = "0"
        '
        'labFG0
        '
        Me.labFG0.BackColor = System.Drawing.Color.Transparent
        Me.labFG0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFG0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labFG0.Location = New System.Drawing.Point(260, 109)
        Me.labFG0.Name = "labFG0"
        Me.labFG0.Size = New System.Drawing.Size(35, 14)
        Me.labFG0.TabIndex = 308
        Me.labFG0.Text = "0"
        '
        'labTurnovers0
        '
        Me.labTurnovers0.BackColor = System.Drawing.Color.Transparent
        Me.labTurnovers0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTurnovers0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTurnovers0.Location = New System.Drawing.Point(260, 92)
        Me.labTurnovers0.Name = "labTurnovers0"
        Me.labTurnovers0.Size = New System.Drawing.Size(35, 14)
        Me.labTurnovers0.TabIndex = 307
        Me.labTurnovers0.Text = "0"
        '
        'labSteals0
        '
        Me.labSteals0.BackColor = System.Drawing.Color.Transparent
        Me.labSteals0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSteals0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labSteals0.Location = New System.Drawing.Point(260, 76)
        Me.labSteals0.Name = "labSteals0"
        Me.labSteals0.Size = New System.Drawing.Size(35, 14)
        Me.labSteals0.TabIndex = 306
        Me.labSteals0.Text = "0"
        '
        'labBlocks0
        '
        Me.labBlocks0.BackColor = System.Drawing.Color.Transparent
        Me.labBlocks0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlocks0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labBlocks0.Location = New System.Drawing.Point(260, 59)
        Me.labBlocks0.Name = "labBlocks0"
        Me.labBlocks0.Size = New System.Drawing.Size(35, 14)
        Me.labBlocks0.TabIndex = 305
        Me.labBlocks0.Text = "0"
        '
        'labRebs0
        '
        Me.labRebs0.BackColor = System.Drawing.Color.Transparent
        Me.labRebs0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRebs0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRebs0.Location = New System.Drawing.Point(260, 42)
        Me.labRebs0.Name = "labRebs0"
        Me.labRebs0.Size = New System.Drawing.Size(35, 14)
        Me.labRebs0.TabIndex = 304
        Me.labRebs0.Text = "0"
        '
        'labOffRebs0
        '
        Me.labOffRebs0.BackColor = System.Drawing.Color.Transparent
        Me.labOffRebs0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOffRebs0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labOffRebs0.Location = New System.Drawing.Point(260, 25)
        Me.labOffRebs0.Name = "labOffRebs0"
        Me.labOffRebs0.Size = New System.Drawing.Size(35, 14)
        Me.labOffRebs0.TabIndex = 303
        Me.labOffRebs0.Text = "0"
        '
        'imgHomeLogo
        '
        Me.imgHomeLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgHomeLogo.Location = New System.Drawing.Point(295, 31)
        Me.imgHomeLogo.Name = "imgHomeLogo"
        Me.imgHomeLogo.Size = New System.Drawing.Size(125, 125)
        Me.imgHomeLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomeLogo.TabIndex = 302
        Me.imgHomeLogo.TabStop = False
        '
        'imgAwayLogo
        '
        Me.imgAwayLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayLogo.Location = New System.Drawing.Point(20, 31)
        Me.imgAwayLogo.Name = "imgAwayLogo"
        Me.imgAwayLogo.Size = New System.Drawing.Size(125, 125)
        Me.imgAwayLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayLogo.TabIndex = 301
        Me.imgAwayLogo.TabStop = False
        '
        'frmGameScreenMod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(440, 706)
        Me.ControlBox = False
        Me.Controls.Add(Me.AwayStatsGrid)
        Me.Controls.Add(Me.HomeStatsGrid)
        Me.Controls.Add(Me.labHomeStats)
        Me.Controls.Add(Me.labAwayStats)
        Me.Controls.Add(Me.labFouls1)
        Me.Controls.Add(Me.labFouls0)
        Me.Controls.Add(Me.labTeam1)
        Me.Controls.Add(Me.labTeam0)
        Me.Controls.Add(Me.txtPBP)
        Me.Controls.Add(Me.lab3PPct1)
        Me.Controls.Add(Me.lab3P1)
        Me.Controls.Add(Me.labFTPct1)
        Me.Controls.Add(Me.labFT1)
        Me.Controls.Add(Me.labFGPct1)
        Me.Controls.Add(Me.labFG1)
        Me.Controls.Add(Me.labTurnovers1)
        Me.Controls.Add(Me.labSteals1)
        Me.Controls.Add(Me.labBlocks1)
        Me.Controls.Add(Me.labRebs1)
        Me.Controls.Add(Me.labOffRebs1)
        Me.Controls.Add(Me.lab3PPct0)
        Me.Controls.Add(Me.lab3P0)
        Me.Controls.Add(Me.labFTPct0)
        Me.Controls.Add(Me.labFT0)
        Me.Controls.Add(Me.labFGPct0)
        Me.Controls.Add(Me.labFG0)
        Me.Controls.Add(Me.labTurnovers0)
        Me.Controls.Add(Me.labSteals0)
        Me.Controls.Add(Me.labBlocks0)
        Me.Controls.Add(Me.labRebs0)
        Me.Controls.Add(Me.labOffRebs0)
        Me.Controls.Add(Me.imgHomeLogo)
        Me.Controls.Add(Me.imgAwayLogo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmGameScreenMod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DDS:PB2 Game Recap"
        CType(Me.AwayStatsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HomeStatsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomeLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HomeSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AwaySource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AwayStatsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents HomeStatsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents labHomeStats As System.Windows.Forms.Label
    Friend WithEvents labAwayStats As System.Windows.Forms.Label
    Friend WithEvents labFouls1 As System.Windows.Forms.Label
    Friend WithEvents labFouls0 As System.Windows.Forms.Label
    Friend WithEvents labTeam1 As System.Windows.Forms.Label
    Friend WithEvents labTeam0 As System.Windows.Forms.Label
    Friend WithEvents txtPBP As System.Windows.Forms.TextBox
    Friend WithEvents lab3PPct1 As System.Windows.Forms.Label
    Friend WithEvents lab3P1 As System.Windows.Forms.Label
    Friend WithEvents labFTPct1 As System.Windows.Forms.Label
    Friend WithEvents labFT1 As System.Windows.Forms.Label
    Friend WithEvents labFGPct1 As System.Windows.Forms.Label
    Friend WithEvents labFG1 As System.Windows.Forms.Label
    Friend WithEvents labTurnovers1 As System.Windows.Forms.Label
    Friend WithEvents labSteals1 As System.Windows.Forms.Label
    Friend WithEvents labBlocks1 As System.Windows.Forms.Label
    Friend WithEvents labRebs1 As System.Windows.Forms.Label
    Friend WithEvents labOffRebs1 As System.Windows.Forms.Label
    Friend WithEvents lab3PPct0 As System.Windows.Forms.Label
    Friend WithEvents lab3P0 As System.Windows.Forms.Label
    Friend WithEvents labFTPct0 As System.Windows.Forms.Label
    Friend WithEvents labFT0 As System.Windows.Forms.Label
    Friend WithEvents labFGPct0 As System.Windows.Forms.Label
    Friend WithEvents labFG0 As System.Windows.Forms.Label
    Friend WithEvents labTurnovers0 As System.Windows.Forms.Label
    Friend WithEvents labSteals0 As System.Windows.Forms.Label
    Friend WithEvents labBlocks0 As System.Windows.Forms.Label
    Friend WithEvents labRebs0 As System.Windows.Forms.Label
    Friend WithEvents labOffRebs0 As System.Windows.Forms.Label
    Friend WithEvents imgHomeLogo As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayLogo As System.Windows.Forms.PictureBox
    Friend WithEvents HomeSource As System.Windows.Forms.BindingSource
    Friend WithEvents AwaySource As System.Windows.Forms.BindingSource
End Class
