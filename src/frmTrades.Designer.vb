Partial Class frmTrades
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTrades))
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Team1TradeGrid = New System.Windows.Forms.DataGridView
        Me.Team2TradeGrid = New System.Windows.Forms.DataGridView
        Me.txtWord = New System.Windows.Forms.TextBox
        Me.butClose = New System.Windows.Forms.Button
        Me.butMakeTrade = New System.Windows.Forms.Button
        Me.cmbTeam1 = New System.Windows.Forms.ComboBox
        Me.cmbTeam2 = New System.Windows.Forms.ComboBox
        Me.imgGreenDiamond = New System.Windows.Forms.PictureBox
        Me.imgPlayer0 = New System.Windows.Forms.PictureBox
        Me.imgRightArrow1 = New System.Windows.Forms.PictureBox
        Me.imgRightArrow2 = New System.Windows.Forms.PictureBox
        Me.imgLeftArrow1 = New System.Windows.Forms.PictureBox
        Me.imgLeftArrow2 = New System.Windows.Forms.PictureBox
        Me.imgPlayer1 = New System.Windows.Forms.PictureBox
        Me.imgTeamLogo0 = New System.Windows.Forms.PictureBox
        Me.imgTeamLogo1 = New System.Windows.Forms.PictureBox
        Me.labAge0 = New System.Windows.Forms.Label
        Me.labPPG0 = New System.Windows.Forms.Label
        Me.labBLK0 = New System.Windows.Forms.Label
        Me.labAPG0 = New System.Windows.Forms.Label
        Me.labDEF0 = New System.Windows.Forms.Label
        Me.labORPG0 = New System.Windows.Forms.Label
        Me.labDRPG0 = New System.Windows.Forms.Label
        Me.labSPG0 = New System.Windows.Forms.Label
        Me.labFGI0 = New System.Windows.Forms.Label
        Me.labDRFL0 = New System.Windows.Forms.Label
        Me.labDRB0 = New System.Windows.Forms.Label
        Me.labHeight0 = New System.Windows.Forms.Label
        Me.labWeight0 = New System.Windows.Forms.Label
        Me.labBPG0 = New System.Windows.Forms.Label
        Me.labPlayer0 = New System.Windows.Forms.Label
        Me.labPosition0 = New System.Windows.Forms.Label
        Me.labMPG0 = New System.Windows.Forms.Label
        Me.labFGJ0 = New System.Windows.Forms.Label
        Me.labSTL0 = New System.Windows.Forms.Label
        Me.labPAS0 = New System.Windows.Forms.Label
        Me.labORB0 = New System.Windows.Forms.Label
        Me.labSCR0 = New System.Windows.Forms.Label
        Me.labHDL0 = New System.Windows.Forms.Label
        Me.labFT0 = New System.Windows.Forms.Label
        Me.labTOPG0 = New System.Windows.Forms.Label
        Me.labRPG0 = New System.Windows.Forms.Label
        Me.labRPG1 = New System.Windows.Forms.Label
        Me.labMPG1 = New System.Windows.Forms.Label
        Me.labSTL1 = New System.Windows.Forms.Label
        Me.labPAS1 = New System.Windows.Forms.Label
        Me.labORB1 = New System.Windows.Forms.Label
        Me.labSCR1 = New System.Windows.Forms.Label
        Me.labHDL1 = New System.Windows.Forms.Label
        Me.labFT1 = New System.Windows.Forms.Label
        Me.labFGJ1 = New System.Windows.Forms.Label
        Me.labTOPG1 = New System.Windows.Forms.Label
        Me.labPosition1 = New System.Windows.Forms.Label
        Me.labPlayer1 = New System.Windows.Forms.Label
        Me.labBPG1 = New System.Windows.Forms.Label
        Me.labWeight1 = New System.Windows.Forms.Label
        Me.labHeight1 = New System.Windows.Forms.Label
        Me.labDRFL1 = New System.Windows.Forms.Label
        Me.labDRB1 = New System.Windows.Forms.Label
        Me.labFGI1 = New System.Windows.Forms.Label
        Me.labSPG1 = New System.Windows.Forms.Label
        Me.labDRPG1 = New System.Windows.Forms.Label
        Me.labORPG1 = New System.Windows.Forms.Label
        Me.labDEF1 = New System.Windows.Forms.Label
        Me.labAPG1 = New System.Windows.Forms.Label
        Me.labBLK1 = New System.Windows.Forms.Label
        Me.labPPG1 = New System.Windows.Forms.Label
        Me.labAge1 = New System.Windows.Forms.Label
        Me.labSalaryCheck = New System.Windows.Forms.Label
        Me.labTeam1Cap = New System.Windows.Forms.Label
        Me.labTeam1Salary = New System.Windows.Forms.Label
        Me.labTeam2Salary = New System.Windows.Forms.Label
        Me.labTeam2Cap = New System.Windows.Forms.Label
        Me.Team1TradeBlock = New System.Windows.Forms.DataGridView
        Me.Team1Grid = New System.Windows.Forms.DataGridView
        Me.Team2Grid = New System.Windows.Forms.DataGridView
        Me.Team2TradeBlock = New System.Windows.Forms.DataGridView
        Me.txtCPUOffer = New System.Windows.Forms.TextBox
        Me.txtTeam1NumTrade = New System.Windows.Forms.TextBox
        Me.txtTeam1Value = New System.Windows.Forms.TextBox
        Me.txtSelectedPlayer = New System.Windows.Forms.TextBox
        Me.txtTeam2NumTrade = New System.Windows.Forms.TextBox
        Me.txtTeam2Value = New System.Windows.Forms.TextBox
        Me.Team1GridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Team1TradeBlockSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Team1TradeGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Team2GridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Team2TradeBlockSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Team2TradeGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.butTeam1AddTrade = New System.Windows.Forms.Button
        Me.butTeam1RemoveTrade = New System.Windows.Forms.Button
        Me.butTeam1AddBlock = New System.Windows.Forms.Button
        Me.butTeam1RemoveBlock = New System.Windows.Forms.Button
        Me.butTeam2AddTrade = New System.Windows.Forms.Button
        Me.butTeam2RemoveTrade = New System.Windows.Forms.Button
        Me.butTeam2AddBlock = New System.Windows.Forms.Button
        Me.butTeam2RemoveBlock = New System.Windows.Forms.Button
        CType(Me.Team1TradeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team2TradeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgGreenDiamond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRightArrow1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRightArrow2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLeftArrow1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLeftArrow2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team1TradeBlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team1Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team2Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team2TradeBlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team1GridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team1TradeBlockSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team1TradeGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team2GridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team2TradeBlockSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team2TradeGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Team1TradeGrid
        '
        Me.Team1TradeGrid.AllowDrop = True
        Me.Team1TradeGrid.AllowUserToAddRows = False
        Me.Team1TradeGrid.AllowUserToDeleteRows = False
        Me.Team1TradeGrid.AllowUserToResizeColumns = False
        Me.Team1TradeGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Team1TradeGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Team1TradeGrid.BackgroundColor = System.Drawing.Color.Black
        Me.Team1TradeGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Team1TradeGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Team1TradeGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.Team1TradeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Team1TradeGrid.ColumnHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Team1TradeGrid.DefaultCellStyle = DataGridViewCellStyle5
        Me.Team1TradeGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Team1TradeGrid.GridColor = System.Drawing.Color.Black
        Me.Team1TradeGrid.Location = New System.Drawing.Point(271, 283)
        Me.Team1TradeGrid.MultiSelect = False
        Me.Team1TradeGrid.Name = "Team1TradeGrid"
        Me.Team1TradeGrid.ReadOnly = True
        Me.Team1TradeGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Team1TradeGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Team1TradeGrid.RowHeadersVisible = False
        Me.Team1TradeGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Team1TradeGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Team1TradeGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Team1TradeGrid.Size = New System.Drawing.Size(235, 92)
        Me.Team1TradeGrid.TabIndex = 335
        '
        'Team2TradeGrid
        '
        Me.Team2TradeGrid.AllowDrop = True
        Me.Team2TradeGrid.AllowUserToAddRows = False
        Me.Team2TradeGrid.AllowUserToDeleteRows = False
        Me.Team2TradeGrid.AllowUserToResizeColumns = False
        Me.Team2TradeGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Team2TradeGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.Team2TradeGrid.BackgroundColor = System.Drawing.Color.Black
        Me.Team2TradeGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Team2TradeGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Team2TradeGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.Team2TradeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Team2TradeGrid.ColumnHeadersVisible = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Team2TradeGrid.DefaultCellStyle = DataGridViewCellStyle9
        Me.Team2TradeGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Team2TradeGrid.GridColor = System.Drawing.Color.Black
        Me.Team2TradeGrid.Location = New System.Drawing.Point(508, 283)
        Me.Team2TradeGrid.MultiSelect = False
        Me.Team2TradeGrid.Name = "Team2TradeGrid"
        Me.Team2TradeGrid.ReadOnly = True
        Me.Team2TradeGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Team2TradeGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.Team2TradeGrid.RowHeadersVisible = False
        Me.Team2TradeGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Team2TradeGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Team2TradeGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Team2TradeGrid.Size = New System.Drawing.Size(235, 92)
        Me.Team2TradeGrid.TabIndex = 336
        '
        'txtWord
        '
        Me.txtWord.Location = New System.Drawing.Point(12, 12)
        Me.txtWord.Name = "txtWord"
        Me.txtWord.Size = New System.Drawing.Size(26, 20)
        Me.txtWord.TabIndex = 337
        Me.txtWord.Visible = False
        '
        'butClose
        '
        Me.butClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.butClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.butClose.FlatAppearance.BorderSize = 0
        Me.butClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.butClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.butClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClose.ForeColor = System.Drawing.Color.Red
        Me.butClose.Location = New System.Drawing.Point(958, 7)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(47, 21)
        Me.butClose.TabIndex = 338
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = False
        '
        'butMakeTrade
        '
        Me.butMakeTrade.Enabled = False
        Me.butMakeTrade.FlatAppearance.BorderSize = 0
        Me.butMakeTrade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butMakeTrade.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMakeTrade.Location = New System.Drawing.Point(441, 524)
        Me.butMakeTrade.Name = "butMakeTrade"
        Me.butMakeTrade.Size = New System.Drawing.Size(132, 30)
        Me.butMakeTrade.TabIndex = 339
        Me.butMakeTrade.Text = "Make Trade"
        Me.butMakeTrade.UseVisualStyleBackColor = True
        '
        'cmbTeam1
        '
        Me.cmbTeam1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTeam1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTeam1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTeam1.FormattingEnabled = True
        Me.cmbTeam1.Location = New System.Drawing.Point(110, 80)
        Me.cmbTeam1.Name = "cmbTeam1"
        Me.cmbTeam1.Size = New System.Drawing.Size(152, 22)
        Me.cmbTeam1.TabIndex = 340
        '
        'cmbTeam2
        '
        Me.cmbTeam2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTeam2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTeam2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTeam2.FormattingEnabled = True
        Me.cmbTeam2.Location = New System.Drawing.Point(831, 80)
        Me.cmbTeam2.Name = "cmbTeam2"
        Me.cmbTeam2.Size = New System.Drawing.Size(152, 22)
        Me.cmbTeam2.TabIndex = 341
        '
        'imgGreenDiamond
        '
        Me.imgGreenDiamond.BackColor = System.Drawing.Color.Transparent
        Me.imgGreenDiamond.Image = CType(resources.GetObject("imgGreenDiamond.Image"), System.Drawing.Image)
        Me.imgGreenDiamond.Location = New System.Drawing.Point(551, 484)
        Me.imgGreenDiamond.Name = "imgGreenDiamond"
        Me.imgGreenDiamond.Size = New System.Drawing.Size(20, 20)
        Me.imgGreenDiamond.TabIndex = 343
        Me.imgGreenDiamond.TabStop = False
        Me.imgGreenDiamond.Visible = False
        '
        'imgPlayer0
        '
        Me.imgPlayer0.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer0.Location = New System.Drawing.Point(431, 110)
        Me.imgPlayer0.Name = "imgPlayer0"
        Me.imgPlayer0.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer0.TabIndex = 342
        Me.imgPlayer0.TabStop = False
        '
        'imgRightArrow1
        '
        Me.imgRightArrow1.BackColor = System.Drawing.Color.Transparent
        Me.imgRightArrow1.Image = CType(resources.GetObject("imgRightArrow1.Image"), System.Drawing.Image)
        Me.imgRightArrow1.Location = New System.Drawing.Point(571, 484)
        Me.imgRightArrow1.Name = "imgRightArrow1"
        Me.imgRightArrow1.Size = New System.Drawing.Size(20, 20)
        Me.imgRightArrow1.TabIndex = 344
        Me.imgRightArrow1.TabStop = False
        Me.imgRightArrow1.Visible = False
        '
        'imgRightArrow2
        '
        Me.imgRightArrow2.BackColor = System.Drawing.Color.Transparent
        Me.imgRightArrow2.Image = CType(resources.GetObject("imgRightArrow2.Image"), System.Drawing.Image)
        Me.imgRightArrow2.Location = New System.Drawing.Point(591, 484)
        Me.imgRightArrow2.Name = "imgRightArrow2"
        Me.imgRightArrow2.Size = New System.Drawing.Size(20, 20)
        Me.imgRightArrow2.TabIndex = 345
        Me.imgRightArrow2.TabStop = False
        Me.imgRightArrow2.Visible = False
        '
        'imgLeftArrow1
        '
        Me.imgLeftArrow1.BackColor = System.Drawing.Color.Transparent
        Me.imgLeftArrow1.Image = CType(resources.GetObject("imgLeftArrow1.Image"), System.Drawing.Image)
        Me.imgLeftArrow1.Location = New System.Drawing.Point(531, 484)
        Me.imgLeftArrow1.Name = "imgLeftArrow1"
        Me.imgLeftArrow1.Size = New System.Drawing.Size(20, 20)
        Me.imgLeftArrow1.TabIndex = 346
        Me.imgLeftArrow1.TabStop = False
        Me.imgLeftArrow1.Visible = False
        '
        'imgLeftArrow2
        '
        Me.imgLeftArrow2.BackColor = System.Drawing.Color.Transparent
        Me.imgLeftArrow2.Image = CType(resources.GetObject("imgLeftArrow2.Image"), System.Drawing.Image)
        Me.imgLeftArrow2.Location = New System.Drawing.Point(511, 484)
        Me.imgLeftArrow2.Name = "imgLeftArrow2"
        Me.imgLeftArrow2.Size = New System.Drawing.Size(20, 20)
        Me.imgLeftArrow2.TabIndex = 347
        Me.imgLeftArrow2.TabStop = False
        Me.imgLeftArrow2.Visible = False
        '
        'imgPlayer1
        '
        Me.imgPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer1.Location = New System.Drawing.Point(668, 110)
        Me.imgPlayer1.Name = "imgPlayer1"
        Me.imgPlayer1.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer1.TabIndex = 348
        Me.imgPlayer1.TabStop = False
        '
        'imgTeamLogo0
        '
        Me.imgTeamLogo0.BackColor = System.Drawing.Color.Transparent
        Me.imgTeamLogo0.Location = New System.Drawing.Point(84, 109)
        Me.imgTeamLogo0.Name = "imgTeamLogo0"
        Me.imgTeamLogo0.Size = New System.Drawing.Size(125, 125)
        Me.imgTeamLogo0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo0.TabIndex = 349
        Me.imgTeamLogo0.TabStop = False
        '
        'imgTeamLogo1
        '
        Me.imgTeamLogo1.BackColor = System.Drawing.Color.Transparent
        Me.imgTeamLogo1.Location = New System.Drawing.Point(804, 109)
        Me.imgTeamLogo1.Name = "imgTeamLogo1"
        Me.imgTeamLogo1.Size = New System.Drawing.Size(125, 125)
        Me.imgTeamLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo1.TabIndex = 350
        Me.imgTeamLogo1.TabStop = False
        '
        'labAge0
        '
        Me.labAge0.AutoSize = True
        Me.labAge0.BackColor = System.Drawing.Color.Transparent
        Me.labAge0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAge0.Location = New System.Drawing.Point(401, 127)
        Me.labAge0.Name = "labAge0"
        Me.labAge0.Size = New System.Drawing.Size(13, 14)
        Me.labAge0.TabIndex = 351
        Me.labAge0.Text = "0"
        '
        'labPPG0
        '
        Me.labPPG0.AutoSize = True
        Me.labPPG0.BackColor = System.Drawing.Color.Transparent
        Me.labPPG0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labPPG0.Location = New System.Drawing.Point(313, 172)
        Me.labPPG0.Name = "labPPG0"
        Me.labPPG0.Size = New System.Drawing.Size(22, 14)
        Me.labPPG0.TabIndex = 352
        Me.labPPG0.Text = "0.0"
        '
        'labBLK0
        '
        Me.labBLK0.AutoSize = True
        Me.labBLK0.BackColor = System.Drawing.Color.Transparent
        Me.labBLK0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBLK0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labBLK0.Location = New System.Drawing.Point(392, 245)
        Me.labBLK0.Name = "labBLK0"
        Me.labBLK0.Size = New System.Drawing.Size(13, 14)
        Me.labBLK0.TabIndex = 353
        Me.labBLK0.Text = "0"
        '
        'labAPG0
        '
        Me.labAPG0.AutoSize = True
        Me.labAPG0.BackColor = System.Drawing.Color.Transparent
        Me.labAPG0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labAPG0.Location = New System.Drawing.Point(341, 172)
        Me.labAPG0.Name = "labAPG0"
        Me.labAPG0.Size = New System.Drawing.Size(22, 14)
        Me.labAPG0.TabIndex = 354
        Me.labAPG0.Text = "0.0"
        '
        'labDEF0
        '
        Me.labDEF0.AutoSize = True
        Me.labDEF0.BackColor = System.Drawing.Color.Transparent
        Me.labDEF0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDEF0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labDEF0.Location = New System.Drawing.Point(357, 245)
        Me.labDEF0.Name = "labDEF0"
        Me.labDEF0.Size = New System.Drawing.Size(13, 14)
        Me.labDEF0.TabIndex = 355
        Me.labDEF0.Text = "0"
        '
        'labORPG0
        '
        Me.labORPG0.AutoSize = True
        Me.labORPG0.BackColor = System.Drawing.Color.Transparent
        Me.labORPG0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labORPG0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labORPG0.Location = New System.Drawing.Point(370, 172)
        Me.labORPG0.Name = "labORPG0"
        Me.labORPG0.Size = New System.Drawing.Size(22, 14)
        Me.labORPG0.TabIndex = 356
        Me.labORPG0.Text = "0.0"
        '
        'labDRPG0
        '
        Me.labDRPG0.AutoSize = True
        Me.labDRPG0.BackColor = System.Drawing.Color.Transparent
        Me.labDRPG0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDRPG0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labDRPG0.Location = New System.Drawing.Point(402, 172)
        Me.labDRPG0.Name = "labDRPG0"
        Me.labDRPG0.Size = New System.Drawing.Size(22, 14)
        Me.labDRPG0.TabIndex = 357
        Me.labDRPG0.Text = "0.0"
        '
        'labSPG0
        '
        Me.labSPG0.AutoSize = True
        Me.labSPG0.BackColor = System.Drawing.Color.Transparent
        Me.labSPG0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labSPG0.Location = New System.Drawing.Point(313, 195)
        Me.labSPG0.Name = "labSPG0"
        Me.labSPG0.Size = New System.Drawing.Size(22, 14)
        Me.labSPG0.TabIndex = 358
        Me.labSPG0.Text = "0.0"
        '
        'labFGI0
        '
        Me.labFGI0.AutoSize = True
        Me.labFGI0.BackColor = System.Drawing.Color.Transparent
        Me.labFGI0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFGI0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labFGI0.Location = New System.Drawing.Point(287, 222)
        Me.labFGI0.Name = "labFGI0"
        Me.labFGI0.Size = New System.Drawing.Size(13, 14)
        Me.labFGI0.TabIndex = 359
        Me.labFGI0.Text = "0"
        '
        'labDRFL0
        '
        Me.labDRFL0.AutoSize = True
        Me.labDRFL0.BackColor = System.Drawing.Color.Transparent
        Me.labDRFL0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDRFL0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labDRFL0.Location = New System.Drawing.Point(462, 245)
        Me.labDRFL0.Name = "labDRFL0"
        Me.labDRFL0.Size = New System.Drawing.Size(13, 14)
        Me.labDRFL0.TabIndex = 361
        Me.labDRFL0.Text = "0"
        '
        'labDRB0
        '
        Me.labDRB0.AutoSize = True
        Me.labDRB0.BackColor = System.Drawing.Color.Transparent
        Me.labDRB0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDRB0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labDRB0.Location = New System.Drawing.Point(323, 245)
        Me.labDRB0.Name = "labDRB0"
        Me.labDRB0.Size = New System.Drawing.Size(13, 14)
        Me.labDRB0.TabIndex = 360
        Me.labDRB0.Text = "0"
        '
        'labHeight0
        '
        Me.labHeight0.AutoSize = True
        Me.labHeight0.BackColor = System.Drawing.Color.Transparent
        Me.labHeight0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHeight0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHeight0.Location = New System.Drawing.Point(320, 127)
        Me.labHeight0.Name = "labHeight0"
        Me.labHeight0.Size = New System.Drawing.Size(13, 14)
        Me.labHeight0.TabIndex = 362
        Me.labHeight0.Text = "0"
        '
        'labWeight0
        '
        Me.labWeight0.AutoSize = True
        Me.labWeight0.BackColor = System.Drawing.Color.Transparent
        Me.labWeight0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWeight0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labWeight0.Location = New System.Drawing.Point(320, 143)
        Me.labWeight0.Name = "labWeight0"
        Me.labWeight0.Size = New System.Drawing.Size(13, 14)
        Me.labWeight0.TabIndex = 363
        Me.labWeight0.Text = "0"
        '
        'labBPG0
        '
        Me.labBPG0.AutoSize = True
        Me.labBPG0.BackColor = System.Drawing.Color.Transparent
        Me.labBPG0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labBPG0.Location = New System.Drawing.Point(341, 195)
        Me.labBPG0.Name = "labBPG0"
        Me.labBPG0.Size = New System.Drawing.Size(22, 14)
        Me.labBPG0.TabIndex = 364
        Me.labBPG0.Text = "0.0"
        '
        'labPlayer0
        '
        Me.labPlayer0.AutoSize = True
        Me.labPlayer0.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPlayer0.Location = New System.Drawing.Point(320, 110)
        Me.labPlayer0.Name = "labPlayer0"
        Me.labPlayer0.Size = New System.Drawing.Size(41, 14)
        Me.labPlayer0.TabIndex = 365
        Me.labPlayer0.Text = "Player"
        '
        'labPosition0
        '
        Me.labPosition0.AutoSize = True
        Me.labPosition0.BackColor = System.Drawing.Color.Transparent
        Me.labPosition0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPosition0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPosition0.Location = New System.Drawing.Point(401, 143)
        Me.labPosition0.Name = "labPosition0"
        Me.labPosition0.Size = New System.Drawing.Size(28, 14)
        Me.labPosition0.TabIndex = 366
        Me.labPosition0.Text = "Pos"
        '
        'labMPG0
        '
        Me.labMPG0.AutoSize = True
        Me.labMPG0.BackColor = System.Drawing.Color.Transparent
        Me.labMPG0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMPG0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labMPG0.Location = New System.Drawing.Point(285, 172)
        Me.labMPG0.Name = "labMPG0"
        Me.labMPG0.Size = New System.Drawing.Size(22, 14)
        Me.labMPG0.TabIndex = 367
        Me.labMPG0.Text = "0.0"
        '
        'labFGJ0
        '
        Me.labFGJ0.AutoSize = True
        Me.labFGJ0.BackColor = System.Drawing.Color.Transparent
        Me.labFGJ0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFGJ0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labFGJ0.Location = New System.Drawing.Point(323, 222)
        Me.labFGJ0.Name = "labFGJ0"
        Me.labFGJ0.Size = New System.Drawing.Size(13, 14)
        Me.labFGJ0.TabIndex = 368
        Me.labFGJ0.Text = "0"
        '
        'labSTL0
        '
        Me.labSTL0.AutoSize = True
        Me.labSTL0.BackColor = System.Drawing.Color.Transparent
        Me.labSTL0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSTL0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labSTL0.Location = New System.Drawing.Point(428, 245)
        Me.labSTL0.Name = "labSTL0"
        Me.labSTL0.Size = New System.Drawing.Size(13, 14)
        Me.labSTL0.TabIndex = 374
        Me.labSTL0.Text = "0"
        '
        'labPAS0
        '
        Me.labPAS0.AutoSize = True
        Me.labPAS0.BackColor = System.Drawing.Color.Transparent
        Me.labPAS0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPAS0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labPAS0.Location = New System.Drawing.Point(428, 223)
        Me.labPAS0.Name = "labPAS0"
        Me.labPAS0.Size = New System.Drawing.Size(13, 14)
        Me.labPAS0.TabIndex = 373
        Me.labPAS0.Text = "0"
        '
        'labORB0
        '
        Me.labORB0.AutoSize = True
        Me.labORB0.BackColor = System.Drawing.Color.Transparent
        Me.labORB0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labORB0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labORB0.Location = New System.Drawing.Point(287, 245)
        Me.labORB0.Name = "labORB0"
        Me.labORB0.Size = New System.Drawing.Size(13, 14)
        Me.labORB0.TabIndex = 372
        Me.labORB0.Text = "0"
        '
        'labSCR0
        '
        Me.labSCR0.AutoSize = True
        Me.labSCR0.BackColor = System.Drawing.Color.Transparent
        Me.labSCR0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSCR0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labSCR0.Location = New System.Drawing.Point(392, 223)
        Me.labSCR0.Name = "labSCR0"
        Me.labSCR0.Size = New System.Drawing.Size(13, 14)
        Me.labSCR0.TabIndex = 371
        Me.labSCR0.Text = "0"
        '
        'labHDL0
        '
        Me.labHDL0.AutoSize = True
        Me.labHDL0.BackColor = System.Drawing.Color.Transparent
        Me.labHDL0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHDL0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labHDL0.Location = New System.Drawing.Point(462, 223)
        Me.labHDL0.Name = "labHDL0"
        Me.labHDL0.Size = New System.Drawing.Size(13, 14)
        Me.labHDL0.TabIndex = 370
        Me.labHDL0.Text = "0"
        '
        'labFT0
        '
        Me.labFT0.AutoSize = True
        Me.labFT0.BackColor = System.Drawing.Color.Transparent
        Me.labFT0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFT0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labFT0.Location = New System.Drawing.Point(357, 223)
        Me.labFT0.Name = "labFT0"
        Me.labFT0.Size = New System.Drawing.Size(13, 14)
        Me.labFT0.TabIndex = 369
        Me.labFT0.Text = "0"
        '
        'labTOPG0
        '
        Me.labTOPG0.AutoSize = True
        Me.labTOPG0.BackColor = System.Drawing.Color.Transparent
        Me.labTOPG0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTOPG0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labTOPG0.Location = New System.Drawing.Point(370, 195)
        Me.labTOPG0.Name = "labTOPG0"
        Me.labTOPG0.Size = New System.Drawing.Size(22, 14)
        Me.labTOPG0.TabIndex = 375
        Me.labTOPG0.Text = "0.0"
        '
        'labRPG0
        '
        Me.labRPG0.AutoSize = True
        Me.labRPG0.BackColor = System.Drawing.Color.Transparent
        Me.labRPG0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labRPG0.Location = New System.Drawing.Point(285, 195)
        Me.labRPG0.Name = "labRPG0"
        Me.labRPG0.Size = New System.Drawing.Size(22, 14)
        Me.labRPG0.TabIndex = 376
        Me.labRPG0.Text = "0.0"
        '
        'labRPG1
        '
        Me.labRPG1.AutoSize = True
        Me.labRPG1.BackColor = System.Drawing.Color.Transparent
        Me.labRPG1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labRPG1.Location = New System.Drawing.Point(522, 195)
        Me.labRPG1.Name = "labRPG1"
        Me.labRPG1.Size = New System.Drawing.Size(22, 14)
        Me.labRPG1.TabIndex = 402
        Me.labRPG1.Text = "0.0"
        '
        'labMPG1
        '
        Me.labMPG1.AutoSize = True
        Me.labMPG1.BackColor = System.Drawing.Color.Transparent
        Me.labMPG1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMPG1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labMPG1.Location = New System.Drawing.Point(522, 172)
        Me.labMPG1.Name = "labMPG1"
        Me.labMPG1.Size = New System.Drawing.Size(22, 14)
        Me.labMPG1.TabIndex = 401
        Me.labMPG1.Text = "0.0"
        '
        'labSTL1
        '
        Me.labSTL1.AutoSize = True
        Me.labSTL1.BackColor = System.Drawing.Color.Transparent
        Me.labSTL1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSTL1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labSTL1.Location = New System.Drawing.Point(665, 245)
        Me.labSTL1.Name = "labSTL1"
        Me.labSTL1.Size = New System.Drawing.Size(13, 14)
        Me.labSTL1.TabIndex = 400
        Me.labSTL1.Text = "0"
        '
        'labPAS1
        '
        Me.labPAS1.AutoSize = True
        Me.labPAS1.BackColor = System.Drawing.Color.Transparent
        Me.labPAS1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPAS1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labPAS1.Location = New System.Drawing.Point(665, 223)
        Me.labPAS1.Name = "labPAS1"
        Me.labPAS1.Size = New System.Drawing.Size(13, 14)
        Me.labPAS1.TabIndex = 399
        Me.labPAS1.Text = "0"
        '
        'labORB1
        '
        Me.labORB1.AutoSize = True
        Me.labORB1.BackColor = System.Drawing.Color.Transparent
        Me.labORB1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labORB1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labORB1.Location = New System.Drawing.Point(525, 245)
        Me.labORB1.Name = "labORB1"
        Me.labORB1.Size = New System.Drawing.Size(13, 14)
        Me.labORB1.TabIndex = 398
        Me.labORB1.Text = "0"
        '
        'labSCR1
        '
        Me.labSCR1.AutoSize = True
        Me.labSCR1.BackColor = System.Drawing.Color.Transparent
        Me.labSCR1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSCR1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labSCR1.Location = New System.Drawing.Point(628, 223)
        Me.labSCR1.Name = "labSCR1"
        Me.labSCR1.Size = New System.Drawing.Size(13, 14)
        Me.labSCR1.TabIndex = 397
        Me.labSCR1.Text = "0"
        '
        'labHDL1
        '
        Me.labHDL1.AutoSize = True
        Me.labHDL1.BackColor = System.Drawing.Color.Transparent
        Me.labHDL1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHDL1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labHDL1.Location = New System.Drawing.Point(698, 223)
        Me.labHDL1.Name = "labHDL1"
        Me.labHDL1.Size = New System.Drawing.Size(13, 14)
        Me.labHDL1.TabIndex = 396
        Me.labHDL1.Text = "0"
        '
        'labFT1
        '
        Me.labFT1.AutoSize = True
        Me.labFT1.BackColor = System.Drawing.Color.Transparent
        Me.labFT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFT1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labFT1.Location = New System.Drawing.Point(592, 223)
        Me.labFT1.Name = "labFT1"
        Me.labFT1.Size = New System.Drawing.Size(13, 14)
        Me.labFT1.TabIndex = 395
        Me.labFT1.Text = "0"
        '
        'labFGJ1
        '
        Me.labFGJ1.AutoSize = True
        Me.labFGJ1.BackColor = System.Drawing.Color.Transparent
        Me.labFGJ1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFGJ1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labFGJ1.Location = New System.Drawing.Point(559, 223)
        Me.labFGJ1.Name = "labFGJ1"
        Me.labFGJ1.Size = New System.Drawing.Size(13, 14)
        Me.labFGJ1.TabIndex = 394
        Me.labFGJ1.Text = "0"
        '
        'labTOPG1
        '
        Me.labTOPG1.AutoSize = True
        Me.labTOPG1.BackColor = System.Drawing.Color.Transparent
        Me.labTOPG1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTOPG1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labTOPG1.Location = New System.Drawing.Point(608, 195)
        Me.labTOPG1.Name = "labTOPG1"
        Me.labTOPG1.Size = New System.Drawing.Size(22, 14)
        Me.labTOPG1.TabIndex = 393
        Me.labTOPG1.Text = "0.0"
        '
        'labPosition1
        '
        Me.labPosition1.AutoSize = True
        Me.labPosition1.BackColor = System.Drawing.Color.Transparent
        Me.labPosition1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPosition1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPosition1.Location = New System.Drawing.Point(639, 143)
        Me.labPosition1.Name = "labPosition1"
        Me.labPosition1.Size = New System.Drawing.Size(28, 14)
        Me.labPosition1.TabIndex = 392
        Me.labPosition1.Text = "Pos"
        '
        'labPlayer1
        '
        Me.labPlayer1.AutoSize = True
        Me.labPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPlayer1.Location = New System.Drawing.Point(560, 110)
        Me.labPlayer1.Name = "labPlayer1"
        Me.labPlayer1.Size = New System.Drawing.Size(41, 14)
        Me.labPlayer1.TabIndex = 391
        Me.labPlayer1.Text = "Player"
        '
        'labBPG1
        '
        Me.labBPG1.AutoSize = True
        Me.labBPG1.BackColor = System.Drawing.Color.Transparent
        Me.labBPG1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labBPG1.Location = New System.Drawing.Point(578, 195)
        Me.labBPG1.Name = "labBPG1"
        Me.labBPG1.Size = New System.Drawing.Size(22, 14)
        Me.labBPG1.TabIndex = 390
        Me.labBPG1.Text = "0.0"
        '
        'labWeight1
        '
        Me.labWeight1.AutoSize = True
        Me.labWeight1.BackColor = System.Drawing.Color.Transparent
        Me.labWeight1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWeight1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labWeight1.Location = New System.Drawing.Point(560, 143)
        Me.labWeight1.Name = "labWeight1"
        Me.labWeight1.Size = New System.Drawing.Size(13, 14)
        Me.labWeight1.TabIndex = 389
        Me.labWeight1.Text = "0"
        '
        'labHeight1
        '
        Me.labHeight1.AutoSize = True
        Me.labHeight1.BackColor = System.Drawing.Color.Transparent
        Me.labHeight1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHeight1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHeight1.Location = New System.Drawing.Point(560, 127)
        Me.labHeight1.Name = "labHeight1"
        Me.labHeight1.Size = New System.Drawing.Size(13, 14)
        Me.labHeight1.TabIndex = 388
        Me.labHeight1.Text = "0"
        '
        'labDRFL1
        '
        Me.labDRFL1.AutoSize = True
        Me.labDRFL1.BackColor = System.Drawing.Color.Transparent
        Me.labDRFL1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDRFL1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labDRFL1.Location = New System.Drawing.Point(698, 245)
        Me.labDRFL1.Name = "labDRFL1"
        Me.labDRFL1.Size = New System.Drawing.Size(13, 14)
        Me.labDRFL1.TabIndex = 387
        Me.labDRFL1.Text = "0"
        '
        'labDRB1
        '
        Me.labDRB1.AutoSize = True
        Me.labDRB1.BackColor = System.Drawing.Color.Transparent
        Me.labDRB1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDRB1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labDRB1.Location = New System.Drawing.Point(560, 245)
        Me.labDRB1.Name = "labDRB1"
        Me.labDRB1.Size = New System.Drawing.Size(13, 14)
        Me.labDRB1.TabIndex = 386
        Me.labDRB1.Text = "0"
        '
        'labFGI1
        '
        Me.labFGI1.AutoSize = True
        Me.labFGI1.BackColor = System.Drawing.Color.Transparent
        Me.labFGI1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFGI1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labFGI1.Location = New System.Drawing.Point(524, 223)
        Me.labFGI1.Name = "labFGI1"
        Me.labFGI1.Size = New System.Drawing.Size(13, 14)
        Me.labFGI1.TabIndex = 385
        Me.labFGI1.Text = "0"
        '
        'labSPG1
        '
        Me.labSPG1.AutoSize = True
        Me.labSPG1.BackColor = System.Drawing.Color.Transparent
        Me.labSPG1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labSPG1.Location = New System.Drawing.Point(550, 195)
        Me.labSPG1.Name = "labSPG1"
        Me.labSPG1.Size = New System.Drawing.Size(22, 14)
        Me.labSPG1.TabIndex = 384
        Me.labSPG1.Text = "0.0"
        '
        'labDRPG1
        '
        Me.labDRPG1.AutoSize = True
        Me.labDRPG1.BackColor = System.Drawing.Color.Transparent
        Me.labDRPG1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDRPG1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labDRPG1.Location = New System.Drawing.Point(639, 172)
        Me.labDRPG1.Name = "labDRPG1"
        Me.labDRPG1.Size = New System.Drawing.Size(22, 14)
        Me.labDRPG1.TabIndex = 383
        Me.labDRPG1.Text = "0.0"
        '
        'labORPG1
        '
        Me.labORPG1.AutoSize = True
        Me.labORPG1.BackColor = System.Drawing.Color.Transparent
        Me.labORPG1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labORPG1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labORPG1.Location = New System.Drawing.Point(608, 172)
        Me.labORPG1.Name = "labORPG1"
        Me.labORPG1.Size = New System.Drawing.Size(22, 14)
        Me.labORPG1.TabIndex = 382
        Me.labORPG1.Text = "0.0"
        '
        'labDEF1
        '
        Me.labDEF1.AutoSize = True
        Me.labDEF1.BackColor = System.Drawing.Color.Transparent
        Me.labDEF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDEF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labDEF1.Location = New System.Drawing.Point(592, 245)
        Me.labDEF1.Name = "labDEF1"
        Me.labDEF1.Size = New System.Drawing.Size(13, 14)
        Me.labDEF1.TabIndex = 381
        Me.labDEF1.Text = "0"
        '
        'labAPG1
        '
        Me.labAPG1.AutoSize = True
        Me.labAPG1.BackColor = System.Drawing.Color.Transparent
        Me.labAPG1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labAPG1.Location = New System.Drawing.Point(578, 172)
        Me.labAPG1.Name = "labAPG1"
        Me.labAPG1.Size = New System.Drawing.Size(22, 14)
        Me.labAPG1.TabIndex = 380
        Me.labAPG1.Text = "0.0"
        '
        'labBLK1
        '
        Me.labBLK1.AutoSize = True
        Me.labBLK1.BackColor = System.Drawing.Color.Transparent
        Me.labBLK1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBLK1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labBLK1.Location = New System.Drawing.Point(628, 245)
        Me.labBLK1.Name = "labBLK1"
        Me.labBLK1.Size = New System.Drawing.Size(13, 14)
        Me.labBLK1.TabIndex = 379
        Me.labBLK1.Text = "0"
        '
        'labPPG1
        '
        Me.labPPG1.AutoSize = True
        Me.labPPG1.BackColor = System.Drawing.Color.Transparent
        Me.labPPG1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labPPG1.Location = New System.Drawing.Point(550, 172)
        Me.labPPG1.Name = "labPPG1"
        Me.labPPG1.Size = New System.Drawing.Size(22, 14)
        Me.labPPG1.TabIndex = 378
        Me.labPPG1.Text = "0.0"
        '
        'labAge1
        '
        Me.labAge1.AutoSize = True
        Me.labAge1.BackColor = System.Drawing.Color.Transparent
        Me.labAge1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAge1.Location = New System.Drawing.Point(639, 127)
        Me.labAge1.Name = "labAge1"
        Me.labAge1.Size = New System.Drawing.Size(13, 14)
        Me.labAge1.TabIndex = 377
        Me.labAge1.Text = "0"
        '
        'labSalaryCheck
        '
        Me.labSalaryCheck.AutoSize = True
        Me.labSalaryCheck.BackColor = System.Drawing.Color.Transparent
        Me.labSalaryCheck.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSalaryCheck.ForeColor = System.Drawing.Color.White
        Me.labSalaryCheck.Location = New System.Drawing.Point(553, 452)
        Me.labSalaryCheck.Name = "labSalaryCheck"
        Me.labSalaryCheck.Size = New System.Drawing.Size(49, 22)
        Me.labSalaryCheck.TabIndex = 403
        Me.labSalaryCheck.Text = "YES"
        '
        'labTeam1Cap
        '
        Me.labTeam1Cap.AutoSize = True
        Me.labTeam1Cap.BackColor = System.Drawing.Color.Transparent
        Me.labTeam1Cap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam1Cap.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam1Cap.Location = New System.Drawing.Point(355, 402)
        Me.labTeam1Cap.Name = "labTeam1Cap"
        Me.labTeam1Cap.Size = New System.Drawing.Size(13, 14)
        Me.labTeam1Cap.TabIndex = 404
        Me.labTeam1Cap.Text = "0"
        '
        'labTeam1Salary
        '
        Me.labTeam1Salary.AutoSize = True
        Me.labTeam1Salary.BackColor = System.Drawing.Color.Transparent
        Me.labTeam1Salary.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam1Salary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam1Salary.Location = New System.Drawing.Point(355, 387)
        Me.labTeam1Salary.Name = "labTeam1Salary"
        Me.labTeam1Salary.Size = New System.Drawing.Size(13, 14)
        Me.labTeam1Salary.TabIndex = 405
        Me.labTeam1Salary.Text = "0"
        '
        'labTeam2Salary
        '
        Me.labTeam2Salary.AutoSize = True
        Me.labTeam2Salary.BackColor = System.Drawing.Color.Transparent
        Me.labTeam2Salary.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam2Salary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam2Salary.Location = New System.Drawing.Point(592, 387)
        Me.labTeam2Salary.Name = "labTeam2Salary"
        Me.labTeam2Salary.Size = New System.Drawing.Size(13, 14)
        Me.labTeam2Salary.TabIndex = 407
        Me.labTeam2Salary.Text = "0"
        '
        'labTeam2Cap
        '
        Me.labTeam2Cap.AutoSize = True
        Me.labTeam2Cap.BackColor = System.Drawing.Color.Transparent
        Me.labTeam2Cap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam2Cap.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam2Cap.Location = New System.Drawing.Point(592, 402)
        Me.labTeam2Cap.Name = "labTeam2Cap"
        Me.labTeam2Cap.Size = New System.Drawing.Size(13, 14)
        Me.labTeam2Cap.TabIndex = 406
        Me.labTeam2Cap.Text = "0"
        '
        'Team1TradeBlock
        '
        Me.Team1TradeBlock.AllowDrop = True
        Me.Team1TradeBlock.AllowUserToAddRows = False
        Me.Team1TradeBlock.AllowUserToDeleteRows = False
        Me.Team1TradeBlock.AllowUserToResizeColumns = False
        Me.Team1TradeBlock.AllowUserToResizeRows = False
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Team1TradeBlock.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
        Me.Team1TradeBlock.BackgroundColor = System.Drawing.Color.Black
        Me.Team1TradeBlock.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Team1TradeBlock.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Team1TradeBlock.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.Team1TradeBlock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Team1TradeBlock.ColumnHeadersVisible = False
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Team1TradeBlock.DefaultCellStyle = DataGridViewCellStyle22
        Me.Team1TradeBlock.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Team1TradeBlock.GridColor = System.Drawing.Color.Black
        Me.Team1TradeBlock.Location = New System.Drawing.Point(29, 507)
        Me.Team1TradeBlock.MultiSelect = False
        Me.Team1TradeBlock.Name = "Team1TradeBlock"
        Me.Team1TradeBlock.ReadOnly = True
        Me.Team1TradeBlock.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Team1TradeBlock.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.Team1TradeBlock.RowHeadersVisible = False
        Me.Team1TradeBlock.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Team1TradeBlock.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Team1TradeBlock.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Team1TradeBlock.Size = New System.Drawing.Size(235, 91)
        Me.Team1TradeBlock.TabIndex = 408
        '
        'Team1Grid
        '
        Me.Team1Grid.AllowDrop = True
        Me.Team1Grid.AllowUserToAddRows = False
        Me.Team1Grid.AllowUserToDeleteRows = False
        Me.Team1Grid.AllowUserToResizeColumns = False
        Me.Team1Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Team1Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.Team1Grid.BackgroundColor = System.Drawing.Color.Black
        Me.Team1Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Team1Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Team1Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Team1Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Team1Grid.ColumnHeadersVisible = False
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Team1Grid.DefaultCellStyle = DataGridViewCellStyle14
        Me.Team1Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Team1Grid.GridColor = System.Drawing.Color.Black
        Me.Team1Grid.Location = New System.Drawing.Point(29, 254)
        Me.Team1Grid.MultiSelect = False
        Me.Team1Grid.Name = "Team1Grid"
        Me.Team1Grid.ReadOnly = True
        Me.Team1Grid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Team1Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.Team1Grid.RowHeadersVisible = False
        Me.Team1Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Team1Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Team1Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Team1Grid.Size = New System.Drawing.Size(236, 228)
        Me.Team1Grid.TabIndex = 409
        '
        'Team2Grid
        '
        Me.Team2Grid.AllowDrop = True
        Me.Team2Grid.AllowUserToAddRows = False
        Me.Team2Grid.AllowUserToDeleteRows = False
        Me.Team2Grid.AllowUserToResizeColumns = False
        Me.Team2Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Team2Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.Team2Grid.BackgroundColor = System.Drawing.Color.Black
        Me.Team2Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Team2Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Team2Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.Team2Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Team2Grid.ColumnHeadersVisible = False
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Team2Grid.DefaultCellStyle = DataGridViewCellStyle18
        Me.Team2Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Team2Grid.GridColor = System.Drawing.Color.Black
        Me.Team2Grid.Location = New System.Drawing.Point(749, 254)
        Me.Team2Grid.MultiSelect = False
        Me.Team2Grid.Name = "Team2Grid"
        Me.Team2Grid.ReadOnly = True
        Me.Team2Grid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Team2Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.Team2Grid.RowHeadersVisible = False
        Me.Team2Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Team2Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Team2Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Team2Grid.Size = New System.Drawing.Size(236, 228)
        Me.Team2Grid.TabIndex = 411
        '
        'Team2TradeBlock
        '
        Me.Team2TradeBlock.AllowDrop = True
        Me.Team2TradeBlock.AllowUserToAddRows = False
        Me.Team2TradeBlock.AllowUserToDeleteRows = False
        Me.Team2TradeBlock.AllowUserToResizeColumns = False
        Me.Team2TradeBlock.AllowUserToResizeRows = False
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Team2TradeBlock.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle20
        Me.Team2TradeBlock.BackgroundColor = System.Drawing.Color.Black
        Me.Team2TradeBlock.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Team2TradeBlock.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Team2TradeBlock.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.Team2TradeBlock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Team2TradeBlock.ColumnHeadersVisible = False
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Team2TradeBlock.DefaultCellStyle = DataGridViewCellStyle11
        Me.Team2TradeBlock.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Team2TradeBlock.GridColor = System.Drawing.Color.Black
        Me.Team2TradeBlock.Location = New System.Drawing.Point(749, 507)
        Me.Team2TradeBlock.MultiSelect = False
        Me.Team2TradeBlock.Name = "Team2TradeBlock"
        Me.Team2TradeBlock.ReadOnly = True
        Me.Team2TradeBlock.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Team2TradeBlock.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.Team2TradeBlock.RowHeadersVisible = False
        Me.Team2TradeBlock.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Team2TradeBlock.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Team2TradeBlock.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Team2TradeBlock.Size = New System.Drawing.Size(235, 91)
        Me.Team2TradeBlock.TabIndex = 410
        '
        'txtCPUOffer
        '
        Me.txtCPUOffer.Location = New System.Drawing.Point(12, 38)
        Me.txtCPUOffer.Name = "txtCPUOffer"
        Me.txtCPUOffer.Size = New System.Drawing.Size(26, 20)
        Me.txtCPUOffer.TabIndex = 412
        Me.txtCPUOffer.Visible = False
        '
        'txtTeam1NumTrade
        '
        Me.txtTeam1NumTrade.Location = New System.Drawing.Point(88, 10)
        Me.txtTeam1NumTrade.Name = "txtTeam1NumTrade"
        Me.txtTeam1NumTrade.Size = New System.Drawing.Size(26, 20)
        Me.txtTeam1NumTrade.TabIndex = 413
        Me.txtTeam1NumTrade.Visible = False
        '
        'txtTeam1Value
        '
        Me.txtTeam1Value.Location = New System.Drawing.Point(335, 31)
        Me.txtTeam1Value.Name = "txtTeam1Value"
        Me.txtTeam1Value.Size = New System.Drawing.Size(26, 20)
        Me.txtTeam1Value.TabIndex = 414
        Me.txtTeam1Value.Visible = False
        '
        'txtSelectedPlayer
        '
        Me.txtSelectedPlayer.Location = New System.Drawing.Point(88, 53)
        Me.txtSelectedPlayer.Name = "txtSelectedPlayer"
        Me.txtSelectedPlayer.Size = New System.Drawing.Size(26, 20)
        Me.txtSelectedPlayer.TabIndex = 415
        Me.txtSelectedPlayer.Visible = False
        '
        'txtTeam2NumTrade
        '
        Me.txtTeam2NumTrade.Location = New System.Drawing.Point(44, 12)
        Me.txtTeam2NumTrade.Name = "txtTeam2NumTrade"
        Me.txtTeam2NumTrade.Size = New System.Drawing.Size(26, 20)
        Me.txtTeam2NumTrade.TabIndex = 416
        Me.txtTeam2NumTrade.Visible = False
        '
        'txtTeam2Value
        '
        Me.txtTeam2Value.Location = New System.Drawing.Point(652, 31)
        Me.txtTeam2Value.Name = "txtTeam2Value"
        Me.txtTeam2Value.Size = New System.Drawing.Size(26, 20)
        Me.txtTeam2Value.TabIndex = 417
        Me.txtTeam2Value.Visible = False
        '
        'butTeam1AddTrade
        '
        Me.butTeam1AddTrade.Enabled = False
        Me.butTeam1AddTrade.FlatAppearance.BorderSize = 0
        Me.butTeam1AddTrade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butTeam1AddTrade.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTeam1AddTrade.Location = New System.Drawing.Point(18, 624)
        Me.butTeam1AddTrade.Name = "butTeam1AddTrade"
        Me.butTeam1AddTrade.Size = New System.Drawing.Size(124, 21)
        Me.butTeam1AddTrade.TabIndex = 418
        Me.butTeam1AddTrade.Text = "Add To Trade"
        Me.butTeam1AddTrade.UseVisualStyleBackColor = True
        Me.butTeam1AddTrade.Visible = False
        '
        'butTeam1RemoveTrade
        '
        Me.butTeam1RemoveTrade.Enabled = False
        Me.butTeam1RemoveTrade.FlatAppearance.BorderSize = 0
        Me.butTeam1RemoveTrade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butTeam1RemoveTrade.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTeam1RemoveTrade.Location = New System.Drawing.Point(148, 624)
        Me.butTeam1RemoveTrade.Name = "butTeam1RemoveTrade"
        Me.butTeam1RemoveTrade.Size = New System.Drawing.Size(124, 21)
        Me.butTeam1RemoveTrade.TabIndex = 419
        Me.butTeam1RemoveTrade.Text = "Remove From Trade"
        Me.butTeam1RemoveTrade.UseVisualStyleBackColor = True
        Me.butTeam1RemoveTrade.Visible = False
        '
        'butTeam1AddBlock
        '
        Me.butTeam1AddBlock.Enabled = False
        Me.butTeam1AddBlock.FlatAppearance.BorderSize = 0
        Me.butTeam1AddBlock.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butTeam1AddBlock.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTeam1AddBlock.Location = New System.Drawing.Point(18, 651)
        Me.butTeam1AddBlock.Name = "butTeam1AddBlock"
        Me.butTeam1AddBlock.Size = New System.Drawing.Size(124, 21)
        Me.butTeam1AddBlock.TabIndex = 420
        Me.butTeam1AddBlock.Text = "Add To Block"
        Me.butTeam1AddBlock.UseVisualStyleBackColor = True
        Me.butTeam1AddBlock.Visible = False
        '
        'butTeam1RemoveBlock
        '
        Me.butTeam1RemoveBlock.Enabled = False
        Me.butTeam1RemoveBlock.FlatAppearance.BorderSize = 0
        Me.butTeam1RemoveBlock.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butTeam1RemoveBlock.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTeam1RemoveBlock.Location = New System.Drawing.Point(148, 651)
        Me.butTeam1RemoveBlock.Name = "butTeam1RemoveBlock"
        Me.butTeam1RemoveBlock.Size = New System.Drawing.Size(124, 21)
        Me.butTeam1RemoveBlock.TabIndex = 421
        Me.butTeam1RemoveBlock.Text = "Remove From Block"
        Me.butTeam1RemoveBlock.UseVisualStyleBackColor = True
        Me.butTeam1RemoveBlock.Visible = False
        '
        'butTeam2AddTrade
        '
        Me.butTeam2AddTrade.Enabled = False
        Me.butTeam2AddTrade.FlatAppearance.BorderSize = 0
        Me.butTeam2AddTrade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butTeam2AddTrade.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTeam2AddTrade.Location = New System.Drawing.Point(742, 624)
        Me.butTeam2AddTrade.Name = "butTeam2AddTrade"
        Me.butTeam2AddTrade.Size = New System.Drawing.Size(124, 21)
        Me.butTeam2AddTrade.TabIndex = 422
        Me.butTeam2AddTrade.Text = "Add To Trade"
        Me.butTeam2AddTrade.UseVisualStyleBackColor = True
        Me.butTeam2AddTrade.Visible = False
        '
        'butTeam2RemoveTrade
        '
        Me.butTeam2RemoveTrade.Enabled = False
        Me.butTeam2RemoveTrade.FlatAppearance.BorderSize = 0
        Me.butTeam2RemoveTrade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butTeam2RemoveTrade.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTeam2RemoveTrade.Location = New System.Drawing.Point(872, 624)
        Me.butTeam2RemoveTrade.Name = "butTeam2RemoveTrade"
        Me.butTeam2RemoveTrade.Size = New System.Drawing.Size(124, 21)
        Me.butTeam2RemoveTrade.TabIndex = 423
        Me.butTeam2RemoveTrade.Text = "Remove From Trade"
        Me.butTeam2RemoveTrade.UseVisualStyleBackColor = True
        Me.butTeam2RemoveTrade.Visible = False
        '
        'butTeam2AddBlock
        '
        Me.butTeam2AddBlock.Enabled = False
        Me.butTeam2AddBlock.FlatAppearance.BorderSize = 0
        Me.butTeam2AddBlock.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butTeam2AddBlock.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTeam2AddBlock.Location = New System.Drawing.Point(742, 651)
        Me.butTeam2AddBlock.Name = "butTeam2AddBlock"
        Me.butTeam2AddBlock.Size = New System.Drawing.Size(124, 21)
        Me.butTeam2AddBlock.TabIndex = 424
        Me.butTeam2AddBlock.Text = "Add To Block"
        Me.butTeam2AddBlock.UseVisualStyleBackColor = True
        Me.butTeam2AddBlock.Visible = False
        '
        'butTeam2RemoveBlock
        '
        Me.butTeam2RemoveBlock.Enabled = False
        Me.butTeam2RemoveBlock.FlatAppearance.BorderSize = 0
        Me.butTeam2RemoveBlock.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butTeam2RemoveBlock.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTeam2RemoveBlock.Location = New System.Drawing.Point(872, 651)
        Me.butTeam2RemoveBlock.Name = "butTeam2RemoveBlock"
        Me.butTeam2RemoveBlock.Size = New System.Drawing.Size(124, 21)
        Me.butTeam2RemoveBlock.TabIndex = 425
        Me.butTeam2RemoveBlock.Text = "Remove From Block"
        Me.butTeam2RemoveBlock.UseVisualStyleBackColor = True
        Me.butTeam2RemoveBlock.Visible = False
        '
        'frmTrades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1014, 698)
        Me.Controls.Add(Me.butTeam2RemoveBlock)
        Me.Controls.Add(Me.butTeam2AddBlock)
        Me.Controls.Add(Me.butTeam2RemoveTrade)
        Me.Controls.Add(Me.butTeam2AddTrade)
        Me.Controls.Add(Me.butTeam1RemoveBlock)
        Me.Controls.Add(Me.butTeam1AddBlock)
        Me.Controls.Add(Me.butTeam1RemoveTrade)
        Me.Controls.Add(Me.butTeam1AddTrade)
        Me.Controls.Add(Me.txtTeam2Value)
        Me.Controls.Add(Me.txtTeam2NumTrade)
        Me.Controls.Add(Me.txtSelectedPlayer)
        Me.Controls.Add(Me.txtTeam1Value)
        Me.Controls.Add(Me.txtTeam1NumTrade)
        Me.Controls.Add(Me.txtCPUOffer)
        Me.Controls.Add(Me.Team2Grid)
        Me.Controls.Add(Me.Team2TradeBlock)
        Me.Controls.Add(Me.Team1Grid)
        Me.Controls.Add(Me.Team1TradeBlock)
        Me.Controls.Add(Me.labTeam2Salary)
        Me.Controls.Add(Me.labTeam2Cap)
        Me.Controls.Add(Me.labTeam1Salary)
        Me.Controls.Add(Me.labTeam1Cap)
        Me.Controls.Add(Me.labSalaryCheck)
        Me.Controls.Add(Me.labRPG1)
        Me.Controls.Add(Me.labMPG1)
        Me.Controls.Add(Me.labSTL1)
        Me.Controls.Add(Me.labPAS1)
        Me.Controls.Add(Me.labORB1)
        Me.Controls.Add(Me.labSCR1)
        Me.Controls.Add(Me.labHDL1)
        Me.Controls.Add(Me.labFT1)
        Me.Controls.Add(Me.labFGJ1)
        Me.Controls.Add(Me.labTOPG1)
        Me.Controls.Add(Me.labPosition1)
        Me.Controls.Add(Me.labPlayer1)
        Me.Controls.Add(Me.labBPG1)
        Me.Controls.Add(Me.labWeight1)
        Me.Controls.Add(Me.labHeight1)
        Me.Controls.Add(Me.labDRFL1)
        Me.Controls.Add(Me.labDRB1)
        Me.Controls.Add(Me.labFGI1)
        Me.Controls.Add(Me.labSPG1)
        Me.Controls.Add(Me.labDRPG1)
        Me.Controls.Add(Me.labORPG1)
        Me.Controls.Add(Me.labDEF1)
        Me.Controls.Add(Me.labAPG1)
        Me.Controls.Add(Me.labBLK1)
        Me.Controls.Add(Me.labPPG1)
        Me.Controls.Add(Me.labAge1)
        Me.Controls.Add(Me.labRPG0)
        Me.Controls.Add(Me.labTOPG0)
        Me.Controls.Add(Me.labSTL0)
        Me.Controls.Add(Me.labPAS0)
        Me.Controls.Add(Me.labORB0)
        Me.Controls.Add(Me.labSCR0)
        Me.Controls.Add(Me.labHDL0)
        Me.Controls.Add(Me.labFT0)
        Me.Controls.Add(Me.labFGJ0)
        Me.Controls.Add(Me.labMPG0)
        Me.Controls.Add(Me.labPosition0)
        Me.Controls.Add(Me.labPlayer0)
        Me.Controls.Add(Me.labBPG0)
        Me.Controls.Add(Me.labWeight0)
        Me.Controls.Add(Me.labHeight0)
        Me.Controls.Add(Me.labDRFL0)
        Me.Controls.Add(Me.labDRB0)
        Me.Controls.Add(Me.labFGI0)
        Me.Controls.Add(Me.labSPG0)
        Me.Controls.Add(Me.labDRPG0)
        Me.Controls.Add(Me.labORPG0)
        Me.Controls.Add(Me.labDEF0)
        Me.Controls.Add(Me.labAPG0)
        Me.Controls.Add(Me.labBLK0)
        Me.Controls.Add(Me.labPPG0)
        Me.Controls.Add(Me.labAge0)
        Me.Controls.Add(Me.imgTeamLogo1)
        Me.Controls.Add(Me.imgTeamLogo0)
        Me.Controls.Add(Me.imgPlayer1)
        Me.Controls.Add(Me.imgLeftArrow2)
        Me.Controls.Add(Me.imgLeftArrow1)
        Me.Controls.Add(Me.imgRightArrow2)
        Me.Controls.Add(Me.imgRightArrow1)
        Me.Controls.Add(Me.imgGreenDiamond)
        Me.Controls.Add(Me.imgPlayer0)
        Me.Controls.Add(Me.cmbTeam2)
        Me.Controls.Add(Me.cmbTeam1)
        Me.Controls.Add(Me.butMakeTrade)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.txtWord)
        Me.Controls.Add(Me.Team2TradeGrid)
        Me.Controls.Add(Me.Team1TradeGrid)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTrades"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.Team1TradeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team2TradeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgGreenDiamond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRightArrow1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRightArrow2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLeftArrow1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLeftArrow2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team1TradeBlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team1Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team2Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team2TradeBlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team1GridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team1TradeBlockSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team1TradeGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team2GridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team2TradeBlockSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team2TradeGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
