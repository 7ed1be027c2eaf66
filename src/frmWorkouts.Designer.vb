<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWorkouts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWorkouts))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.labPlayerName = New System.Windows.Forms.Label
        Me.imgPlayer = New System.Windows.Forms.PictureBox
        Me.butAdd = New System.Windows.Forms.Button
        Me.labInvites = New System.Windows.Forms.Label
        Me.labInfo = New System.Windows.Forms.Label
        Me.labCollege = New System.Windows.Forms.Label
        Me.imgLogo = New System.Windows.Forms.PictureBox
        Me.labPPG = New System.Windows.Forms.Label
        Me.labAPG = New System.Windows.Forms.Label
        Me.labRPG = New System.Windows.Forms.Label
        Me.labBPG = New System.Windows.Forms.Label
        Me.labSPG = New System.Windows.Forms.Label
        Me.imgCurrent0 = New System.Windows.Forms.PictureBox
        Me.imgCurrent1 = New System.Windows.Forms.PictureBox
        Me.imgPotential1 = New System.Windows.Forms.PictureBox
        Me.imgPotential0 = New System.Windows.Forms.PictureBox
        Me.DraftGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MockSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.imgLeagueLogo = New System.Windows.Forms.PictureBox
        Me.MockGrid = New System.Windows.Forms.DataGridView
        Me.DraftGrid = New System.Windows.Forms.DataGridView
        Me.labHeader3 = New System.Windows.Forms.Label
        Me.labHeader1 = New System.Windows.Forms.Label
        Me.labHeader2 = New System.Windows.Forms.Label
        Me.labHeader4 = New System.Windows.Forms.Label
        Me.labHeader5 = New System.Windows.Forms.Label
        Me.labHeader6 = New System.Windows.Forms.Label
        Me.labHeader7 = New System.Windows.Forms.Label
        Me.labHeader8 = New System.Windows.Forms.Label
        Me.labHeader9 = New System.Windows.Forms.Label
        Me.labHeader10 = New System.Windows.Forms.Label
        Me.labHeader11 = New System.Windows.Forms.Label
        Me.labHeader12 = New System.Windows.Forms.Label
        Me.labHeader13 = New System.Windows.Forms.Label
        Me.labHeader14 = New System.Windows.Forms.Label
        Me.labHeader15 = New System.Windows.Forms.Label
        Me.labHeader16 = New System.Windows.Forms.Label
        Me.labHeader17 = New System.Windows.Forms.Label
        Me.labHeader18 = New System.Windows.Forms.Label
        Me.labHeader19 = New System.Windows.Forms.Label
        CType(Me.imgPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrent0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotential1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPotential0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DraftGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MockSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLeagueLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MockGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DraftGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labPlayerName
        '
        Me.labPlayerName.AutoSize = True
        Me.labPlayerName.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName.ForeColor = System.Drawing.Color.White
        Me.labPlayerName.Location = New System.Drawing.Point(91, 163)
        Me.labPlayerName.Name = "labPlayerName"
        Me.labPlayerName.Size = New System.Drawing.Size(105, 19)
        Me.labPlayerName.TabIndex = 231
        Me.labPlayerName.Text = "Player Name"
        '
        'imgPlayer
        '
        Me.imgPlayer.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer.Location = New System.Drawing.Point(40, 164)
        Me.imgPlayer.Name = "imgPlayer"
        Me.imgPlayer.Size = New System.Drawing.Size(50, 69)
        Me.imgPlayer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPlayer.TabIndex = 230
        Me.imgPlayer.TabStop = False
        '
        'butAdd
        '
        Me.butAdd.FlatAppearance.BorderSize = 0
        Me.butAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butAdd.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butAdd.Location = New System.Drawing.Point(404, 76)
        Me.butAdd.Name = "butAdd"
        Me.butAdd.Size = New System.Drawing.Size(101, 21)
        Me.butAdd.TabIndex = 229
        Me.butAdd.Text = "Add Player"
        Me.butAdd.UseVisualStyleBackColor = True
        '
        'labInvites
        '
        Me.labInvites.AutoSize = True
        Me.labInvites.BackColor = System.Drawing.Color.Transparent
        Me.labInvites.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInvites.ForeColor = System.Drawing.Color.White
        Me.labInvites.Location = New System.Drawing.Point(352, 76)
        Me.labInvites.Name = "labInvites"
        Me.labInvites.Size = New System.Drawing.Size(32, 22)
        Me.labInvites.TabIndex = 232
        Me.labInvites.Text = "15"
        '
        'labInfo
        '
        Me.labInfo.AutoSize = True
        Me.labInfo.BackColor = System.Drawing.Color.Transparent
        Me.labInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo.ForeColor = System.Drawing.Color.Silver
        Me.labInfo.Location = New System.Drawing.Point(92, 179)
        Me.labInfo.Name = "labInfo"
        Me.labInfo.Size = New System.Drawing.Size(106, 14)
        Me.labInfo.TabIndex = 233
        Me.labInfo.Text = "POS / HT/ WT / AGE"
        '
        'labCollege
        '
        Me.labCollege.AutoSize = True
        Me.labCollege.BackColor = System.Drawing.Color.Transparent
        Me.labCollege.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCollege.ForeColor = System.Drawing.Color.Silver
        Me.labCollege.Location = New System.Drawing.Point(92, 190)
        Me.labCollege.Name = "labCollege"
        Me.labCollege.Size = New System.Drawing.Size(83, 14)
        Me.labCollege.TabIndex = 234
        Me.labCollege.Text = "College Name"
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Location = New System.Drawing.Point(534, 169)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(60, 60)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo.TabIndex = 235
        Me.imgLogo.TabStop = False
        '
        'labPPG
        '
        Me.labPPG.BackColor = System.Drawing.Color.Transparent
        Me.labPPG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPPG.ForeColor = System.Drawing.Color.Silver
        Me.labPPG.Location = New System.Drawing.Point(95, 219)
        Me.labPPG.Name = "labPPG"
        Me.labPPG.Size = New System.Drawing.Size(28, 14)
        Me.labPPG.TabIndex = 236
        Me.labPPG.Text = "20.0"
        Me.labPPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAPG
        '
        Me.labAPG.BackColor = System.Drawing.Color.Transparent
        Me.labAPG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAPG.ForeColor = System.Drawing.Color.Silver
        Me.labAPG.Location = New System.Drawing.Point(139, 219)
        Me.labAPG.Name = "labAPG"
        Me.labAPG.Size = New System.Drawing.Size(28, 14)
        Me.labAPG.TabIndex = 237
        Me.labAPG.Text = "20.0"
        Me.labAPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labRPG
        '
        Me.labRPG.BackColor = System.Drawing.Color.Transparent
        Me.labRPG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRPG.ForeColor = System.Drawing.Color.Silver
        Me.labRPG.Location = New System.Drawing.Point(186, 219)
        Me.labRPG.Name = "labRPG"
        Me.labRPG.Size = New System.Drawing.Size(28, 14)
        Me.labRPG.TabIndex = 238
        Me.labRPG.Text = "20.0"
        Me.labRPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labBPG
        '
        Me.labBPG.BackColor = System.Drawing.Color.Transparent
        Me.labBPG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBPG.ForeColor = System.Drawing.Color.Silver
        Me.labBPG.Location = New System.Drawing.Point(231, 219)
        Me.labBPG.Name = "labBPG"
        Me.labBPG.Size = New System.Drawing.Size(28, 14)
        Me.labBPG.TabIndex = 239
        Me.labBPG.Text = "20.0"
        Me.labBPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labSPG
        '
        Me.labSPG.BackColor = System.Drawing.Color.Transparent
        Me.labSPG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPG.ForeColor = System.Drawing.Color.Silver
        Me.labSPG.Location = New System.Drawing.Point(272, 219)
        Me.labSPG.Name = "labSPG"
        Me.labSPG.Size = New System.Drawing.Size(28, 14)
        Me.labSPG.TabIndex = 240
        Me.labSPG.Text = "20.0"
        Me.labSPG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgCurrent0
        '
        Me.imgCurrent0.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrent0.Image = CType(resources.GetObject("imgCurrent0.Image"), System.Drawing.Image)
        Me.imgCurrent0.Location = New System.Drawing.Point(374, 198)
        Me.imgCurrent0.Name = "imgCurrent0"
        Me.imgCurrent0.Size = New System.Drawing.Size(52, 10)
        Me.imgCurrent0.TabIndex = 241
        Me.imgCurrent0.TabStop = False
        '
        'imgCurrent1
        '
        Me.imgCurrent1.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrent1.Image = CType(resources.GetObject("imgCurrent1.Image"), System.Drawing.Image)
        Me.imgCurrent1.Location = New System.Drawing.Point(445, 198)
        Me.imgCurrent1.Name = "imgCurrent1"
        Me.imgCurrent1.Size = New System.Drawing.Size(52, 10)
        Me.imgCurrent1.TabIndex = 242
        Me.imgCurrent1.TabStop = False
        '
        'imgPotential1
        '
        Me.imgPotential1.BackColor = System.Drawing.Color.Transparent
        Me.imgPotential1.Image = CType(resources.GetObject("imgPotential1.Image"), System.Drawing.Image)
        Me.imgPotential1.Location = New System.Drawing.Point(445, 216)
        Me.imgPotential1.Name = "imgPotential1"
        Me.imgPotential1.Size = New System.Drawing.Size(52, 10)
        Me.imgPotential1.TabIndex = 244
        Me.imgPotential1.TabStop = False
        '
        'imgPotential0
        '
        Me.imgPotential0.BackColor = System.Drawing.Color.Transparent
        Me.imgPotential0.Image = CType(resources.GetObject("imgPotential0.Image"), System.Drawing.Image)
        Me.imgPotential0.Location = New System.Drawing.Point(374, 216)
        Me.imgPotential0.Name = "imgPotential0"
        Me.imgPotential0.Size = New System.Drawing.Size(52, 10)
        Me.imgPotential0.TabIndex = 243
        Me.imgPotential0.TabStop = False
        '
        'imgLeagueLogo
        '
        Me.imgLeagueLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLeagueLogo.Location = New System.Drawing.Point(923, 51)
        Me.imgLeagueLogo.Name = "imgLeagueLogo"
        Me.imgLeagueLogo.Size = New System.Drawing.Size(60, 60)
        Me.imgLeagueLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLeagueLogo.TabIndex = 247
        Me.imgLeagueLogo.TabStop = False
        '
        'MockGrid
        '
        Me.MockGrid.AllowUserToAddRows = False
        Me.MockGrid.AllowUserToDeleteRows = False
        Me.MockGrid.AllowUserToResizeColumns = False
        Me.MockGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.MockGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.MockGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.MockGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MockGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.MockGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MockGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.MockGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MockGrid.ColumnHeadersVisible = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MockGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.MockGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.MockGrid.EnableHeadersVisualStyles = False
        Me.MockGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.MockGrid.Location = New System.Drawing.Point(714, 170)
        Me.MockGrid.MultiSelect = False
        Me.MockGrid.Name = "MockGrid"
        Me.MockGrid.ReadOnly = True
        Me.MockGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MockGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.MockGrid.RowHeadersVisible = False
        Me.MockGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.MockGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MockGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MockGrid.Size = New System.Drawing.Size(264, 339)
        Me.MockGrid.TabIndex = 274
        '
        'DraftGrid
        '
        Me.DraftGrid.AllowUserToAddRows = False
        Me.DraftGrid.AllowUserToDeleteRows = False
        Me.DraftGrid.AllowUserToResizeColumns = False
        Me.DraftGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.DraftGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DraftGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.DraftGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DraftGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DraftGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DraftGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DraftGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DraftGrid.ColumnHeadersVisible = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DraftGrid.DefaultCellStyle = DataGridViewCellStyle7
        Me.DraftGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DraftGrid.EnableHeadersVisualStyles = False
        Me.DraftGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.DraftGrid.Location = New System.Drawing.Point(35, 283)
        Me.DraftGrid.MultiSelect = False
        Me.DraftGrid.Name = "DraftGrid"
        Me.DraftGrid.ReadOnly = True
        Me.DraftGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DraftGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DraftGrid.RowHeadersVisible = False
        Me.DraftGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DraftGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DraftGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DraftGrid.Size = New System.Drawing.Size(661, 226)
        Me.DraftGrid.TabIndex = 275
        '
        'labHeader3
        '
        Me.labHeader3.BackColor = System.Drawing.Color.Transparent
        Me.labHeader3.Location = New System.Drawing.Point(174, 271)
        Me.labHeader3.Name = "labHeader3"
        Me.labHeader3.Size = New System.Drawing.Size(73, 12)
        Me.labHeader3.TabIndex = 276
        '
        'labHeader1
        '
        Me.labHeader1.BackColor = System.Drawing.Color.Transparent
        Me.labHeader1.Location = New System.Drawing.Point(37, 268)
        Me.labHeader1.Name = "labHeader1"
        Me.labHeader1.Size = New System.Drawing.Size(23, 12)
        Me.labHeader1.TabIndex = 277
        '
        'labHeader2
        '
        Me.labHeader2.BackColor = System.Drawing.Color.Transparent
        Me.labHeader2.Location = New System.Drawing.Point(64, 268)
        Me.labHeader2.Name = "labHeader2"
        Me.labHeader2.Size = New System.Drawing.Size(73, 12)
        Me.labHeader2.TabIndex = 278
        '
        'labHeader4
        '
        Me.labHeader4.BackColor = System.Drawing.Color.Transparent
        Me.labHeader4.Location = New System.Drawing.Point(256, 269)
        Me.labHeader4.Name = "labHeader4"
        Me.labHeader4.Size = New System.Drawing.Size(23, 12)
        Me.labHeader4.TabIndex = 279
        '
        'labHeader5
        '
        Me.labHeader5.BackColor = System.Drawing.Color.Transparent
        Me.labHeader5.Location = New System.Drawing.Point(284, 268)
        Me.labHeader5.Name = "labHeader5"
        Me.labHeader5.Size = New System.Drawing.Size(23, 12)
        Me.labHeader5.TabIndex = 280
        '
        'labHeader6
        '
        Me.labHeader6.BackColor = System.Drawing.Color.Transparent
        Me.labHeader6.Location = New System.Drawing.Point(310, 268)
        Me.labHeader6.Name = "labHeader6"
        Me.labHeader6.Size = New System.Drawing.Size(23, 12)
        Me.labHeader6.TabIndex = 281
        '
        'labHeader7
        '
        Me.labHeader7.BackColor = System.Drawing.Color.Transparent
        Me.labHeader7.Location = New System.Drawing.Point(338, 269)
        Me.labHeader7.Name = "labHeader7"
        Me.labHeader7.Size = New System.Drawing.Size(23, 12)
        Me.labHeader7.TabIndex = 282
        '
        'labHeader8
        '
        Me.labHeader8.BackColor = System.Drawing.Color.Transparent
        Me.labHeader8.Location = New System.Drawing.Point(371, 269)
        Me.labHeader8.Name = "labHeader8"
        Me.labHeader8.Size = New System.Drawing.Size(23, 12)
        Me.labHeader8.TabIndex = 283
        '
        'labHeader9
        '
        Me.labHeader9.BackColor = System.Drawing.Color.Transparent
        Me.labHeader9.Location = New System.Drawing.Point(400, 268)
        Me.labHeader9.Name = "labHeader9"
        Me.labHeader9.Size = New System.Drawing.Size(23, 12)
        Me.labHeader9.TabIndex = 284
        '
        'labHeader10
        '
        Me.labHeader10.BackColor = System.Drawing.Color.Transparent
        Me.labHeader10.Location = New System.Drawing.Point(429, 269)
        Me.labHeader10.Name = "labHeader10"
        Me.labHeader10.Size = New System.Drawing.Size(23, 12)
        Me.labHeader10.TabIndex = 285
        '
        'labHeader11
        '
        Me.labHeader11.BackColor = System.Drawing.Color.Transparent
        Me.labHeader11.Location = New System.Drawing.Point(456, 269)
        Me.labHeader11.Name = "labHeader11"
        Me.labHeader11.Size = New System.Drawing.Size(23, 12)
        Me.labHeader11.TabIndex = 286
        '
        'labHeader12
        '
        Me.labHeader12.BackColor = System.Drawing.Color.Transparent
        Me.labHeader12.Location = New System.Drawing.Point(483, 269)
        Me.labHeader12.Name = "labHeader12"
        Me.labHeader12.Size = New System.Drawing.Size(23, 12)
        Me.labHeader12.TabIndex = 287
        '
        'labHeader13
        '
        Me.labHeader13.BackColor = System.Drawing.Color.Transparent
        Me.labHeader13.Location = New System.Drawing.Point(515, 267)
        Me.labHeader13.Name = "labHeader13"
        Me.labHeader13.Size = New System.Drawing.Size(23, 12)
        Me.labHeader13.TabIndex = 288
        '
        'labHeader14
        '
        Me.labHeader14.BackColor = System.Drawing.Color.Transparent
        Me.labHeader14.Location = New System.Drawing.Point(548, 268)
        Me.labHeader14.Name = "labHeader14"
        Me.labHeader14.Size = New System.Drawing.Size(23, 12)
        Me.labHeader14.TabIndex = 289
        '
        'labHeader15
        '
        Me.labHeader15.BackColor = System.Drawing.Color.Transparent
        Me.labHeader15.Location = New System.Drawing.Point(578, 269)
        Me.labHeader15.Name = "labHeader15"
        Me.labHeader15.Size = New System.Drawing.Size(13, 12)
        Me.labHeader15.TabIndex = 290
        '
        'labHeader16
        '
        Me.labHeader16.BackColor = System.Drawing.Color.Transparent
        Me.labHeader16.Location = New System.Drawing.Point(597, 269)
        Me.labHeader16.Name = "labHeader16"
        Me.labHeader16.Size = New System.Drawing.Size(13, 12)
        Me.labHeader16.TabIndex = 291
        '
        'labHeader17
        '
        Me.labHeader17.BackColor = System.Drawing.Color.Transparent
        Me.labHeader17.Location = New System.Drawing.Point(616, 268)
        Me.labHeader17.Name = "labHeader17"
        Me.labHeader17.Size = New System.Drawing.Size(13, 12)
        Me.labHeader17.TabIndex = 292
        '
        'labHeader18
        '
        Me.labHeader18.BackColor = System.Drawing.Color.Transparent
        Me.labHeader18.Location = New System.Drawing.Point(636, 269)
        Me.labHeader18.Name = "labHeader18"
        Me.labHeader18.Size = New System.Drawing.Size(13, 12)
        Me.labHeader18.TabIndex = 293
        '
        'labHeader19
        '
        Me.labHeader19.BackColor = System.Drawing.Color.Transparent
        Me.labHeader19.Location = New System.Drawing.Point(655, 268)
        Me.labHeader19.Name = "labHeader19"
        Me.labHeader19.Size = New System.Drawing.Size(23, 12)
        Me.labHeader19.TabIndex = 294
        '
        'frmWorkouts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.Controls.Add(Me.labHeader19)
        Me.Controls.Add(Me.labHeader18)
        Me.Controls.Add(Me.labHeader17)
        Me.Controls.Add(Me.labHeader16)
        Me.Controls.Add(Me.labHeader15)
        Me.Controls.Add(Me.labHeader14)
        Me.Controls.Add(Me.labHeader13)
        Me.Controls.Add(Me.labHeader12)
        Me.Controls.Add(Me.labHeader11)
        Me.Controls.Add(Me.labHeader10)
        Me.Controls.Add(Me.labHeader9)
        Me.Controls.Add(Me.labHeader8)
        Me.Controls.Add(Me.labHeader7)
        Me.Controls.Add(Me.labHeader6)
        Me.Controls.Add(Me.labHeader5)
        Me.Controls.Add(Me.labHeader4)
        Me.Controls.Add(Me.labHeader2)
        Me.Controls.Add(Me.labHeader1)
        Me.Controls.Add(Me.labHeader3)
        Me.Controls.Add(Me.DraftGrid)
        Me.Controls.Add(Me.MockGrid)
        Me.Controls.Add(Me.imgLeagueLogo)
        Me.Controls.Add(Me.imgPotential1)
        Me.Controls.Add(Me.imgPotential0)
        Me.Controls.Add(Me.imgCurrent1)
        Me.Controls.Add(Me.imgCurrent0)
        Me.Controls.Add(Me.labSPG)
        Me.Controls.Add(Me.labBPG)
        Me.Controls.Add(Me.labRPG)
        Me.Controls.Add(Me.labAPG)
        Me.Controls.Add(Me.labPPG)
        Me.Controls.Add(Me.imgLogo)
        Me.Controls.Add(Me.labCollege)
        Me.Controls.Add(Me.labInfo)
        Me.Controls.Add(Me.labInvites)
        Me.Controls.Add(Me.labPlayerName)
        Me.Controls.Add(Me.imgPlayer)
        Me.Controls.Add(Me.butAdd)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWorkouts"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrent0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotential1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPotential0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DraftGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MockSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLeagueLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MockGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DraftGrid, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labPlayerName As System.Windows.Forms.Label
    Friend WithEvents imgPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents butAdd As System.Windows.Forms.Button
    Friend WithEvents labInvites As System.Windows.Forms.Label
    Friend WithEvents labInfo As System.Windows.Forms.Label
    Friend WithEvents labCollege As System.Windows.Forms.Label
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents labPPG As System.Windows.Forms.Label
    Friend WithEvents labAPG As System.Windows.Forms.Label
    Friend WithEvents labRPG As System.Windows.Forms.Label
    Friend WithEvents labBPG As System.Windows.Forms.Label
    Friend WithEvents labSPG As System.Windows.Forms.Label
    Friend WithEvents imgCurrent0 As System.Windows.Forms.PictureBox
    Friend WithEvents imgCurrent1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotential1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotential0 As System.Windows.Forms.PictureBox
    Friend WithEvents DraftGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents MockSource As System.Windows.Forms.BindingSource
    Friend WithEvents imgLeagueLogo As System.Windows.Forms.PictureBox
    Friend WithEvents MockGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DraftGrid As System.Windows.Forms.DataGridView
    Friend WithEvents labHeader3 As System.Windows.Forms.Label
    Friend WithEvents labHeader1 As System.Windows.Forms.Label
    Friend WithEvents labHeader2 As System.Windows.Forms.Label
    Friend WithEvents labHeader4 As System.Windows.Forms.Label
    Friend WithEvents labHeader5 As System.Windows.Forms.Label
    Friend WithEvents labHeader6 As System.Windows.Forms.Label
    Friend WithEvents labHeader7 As System.Windows.Forms.Label
    Friend WithEvents labHeader8 As System.Windows.Forms.Label
    Friend WithEvents labHeader9 As System.Windows.Forms.Label
    Friend WithEvents labHeader10 As System.Windows.Forms.Label
    Friend WithEvents labHeader11 As System.Windows.Forms.Label
    Friend WithEvents labHeader12 As System.Windows.Forms.Label
    Friend WithEvents labHeader13 As System.Windows.Forms.Label
    Friend WithEvents labHeader14 As System.Windows.Forms.Label
    Friend WithEvents labHeader15 As System.Windows.Forms.Label
    Friend WithEvents labHeader16 As System.Windows.Forms.Label
    Friend WithEvents labHeader17 As System.Windows.Forms.Label
    Friend WithEvents labHeader18 As System.Windows.Forms.Label
    Friend WithEvents labHeader19 As System.Windows.Forms.Label
End Class
