<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNonPlayerCard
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNonPlayerCard))
        Me.txtNPID = New System.Windows.Forms.TextBox
        Me.labDiscipline = New System.Windows.Forms.Label
        Me.labAmbition = New System.Windows.Forms.Label
        Me.labGreed = New System.Windows.Forms.Label
        Me.labPersonality = New System.Windows.Forms.Label
        Me.labContractYears = New System.Windows.Forms.Label
        Me.labContract = New System.Windows.Forms.Label
        Me.labExp = New System.Windows.Forms.Label
        Me.labAge = New System.Windows.Forms.Label
        Me.labTeamName = New System.Windows.Forms.Label
        Me.labName = New System.Windows.Forms.Label
        Me.labPosition = New System.Windows.Forms.Label
        Me.imgLogo = New System.Windows.Forms.PictureBox
        Me.imgPhoto = New System.Windows.Forms.PictureBox
        Me.labIntegrity = New System.Windows.Forms.Label
        Me.HistoryGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.HistoryGrid = New System.Windows.Forms.DataGridView
        Me.imgRating5 = New System.Windows.Forms.PictureBox
        Me.imgRating4 = New System.Windows.Forms.PictureBox
        Me.imgRating3 = New System.Windows.Forms.PictureBox
        Me.imgRating2 = New System.Windows.Forms.PictureBox
        Me.imgRating1 = New System.Windows.Forms.PictureBox
        Me.imgRating13 = New System.Windows.Forms.PictureBox
        Me.imgRating12 = New System.Windows.Forms.PictureBox
        Me.imgRating11 = New System.Windows.Forms.PictureBox
        Me.imgRating10 = New System.Windows.Forms.PictureBox
        Me.imgRating9 = New System.Windows.Forms.PictureBox
        Me.imgRating8 = New System.Windows.Forms.PictureBox
        Me.imgRating7 = New System.Windows.Forms.PictureBox
        Me.imgRating6 = New System.Windows.Forms.PictureBox
        Me.labRating4 = New System.Windows.Forms.Label
        Me.labRating3 = New System.Windows.Forms.Label
        Me.labRating2 = New System.Windows.Forms.Label
        Me.labRating1 = New System.Windows.Forms.Label
        Me.labRating5 = New System.Windows.Forms.Label
        Me.labGMTitles = New System.Windows.Forms.Label
        Me.labGMPlayoffs = New System.Windows.Forms.Label
        Me.labGMWinSeasons = New System.Windows.Forms.Label
        Me.labCoachPlayoffs1 = New System.Windows.Forms.Label
        Me.labCoachRecord1 = New System.Windows.Forms.Label
        Me.labCoachExp1 = New System.Windows.Forms.Label
        Me.labCoachTitles1 = New System.Windows.Forms.Label
        Me.labLeague1 = New System.Windows.Forms.Label
        Me.labLeague2 = New System.Windows.Forms.Label
        Me.labCoachTitles2 = New System.Windows.Forms.Label
        Me.labCoachPlayoffs2 = New System.Windows.Forms.Label
        Me.labCoachRecord2 = New System.Windows.Forms.Label
        Me.labCoachExp2 = New System.Windows.Forms.Label
        Me.labLeague3 = New System.Windows.Forms.Label
        Me.labCoachTitles3 = New System.Windows.Forms.Label
        Me.labCoachPlayoffs3 = New System.Windows.Forms.Label
        Me.labCoachRecord3 = New System.Windows.Forms.Label
        Me.labCoachExp3 = New System.Windows.Forms.Label
        Me.NextImages = New System.Windows.Forms.ImageList(Me.components)
        Me.BackImages = New System.Windows.Forms.ImageList(Me.components)
        Me.butClose = New System.Windows.Forms.Button
        Me.butNextPlayer = New System.Windows.Forms.PictureBox
        Me.butPrevPlayer = New System.Windows.Forms.PictureBox
        Me.labTitles = New System.Windows.Forms.Label
        Me.labPlayoffs = New System.Windows.Forms.Label
        Me.labLosses = New System.Windows.Forms.Label
        Me.labWins = New System.Windows.Forms.Label
        Me.imgFlag = New System.Windows.Forms.PictureBox
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRating6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butNextPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butPrevPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFlag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNPID
        '
        Me.txtNPID.Location = New System.Drawing.Point(12, 12)
        Me.txtNPID.Name = "txtNPID"
        Me.txtNPID.Size = New System.Drawing.Size(18, 20)
        Me.txtNPID.TabIndex = 1
        Me.txtNPID.Visible = False
        '
        'labDiscipline
        '
        Me.labDiscipline.AutoSize = True
        Me.labDiscipline.BackColor = System.Drawing.Color.Transparent
        Me.labDiscipline.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDiscipline.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labDiscipline.Location = New System.Drawing.Point(377, 116)
        Me.labDiscipline.Name = "labDiscipline"
        Me.labDiscipline.Size = New System.Drawing.Size(53, 14)
        Me.labDiscipline.TabIndex = 395
        Me.labDiscipline.Text = "Average"
        '
        'labAmbition
        '
        Me.labAmbition.AutoSize = True
        Me.labAmbition.BackColor = System.Drawing.Color.Transparent
        Me.labAmbition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAmbition.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAmbition.Location = New System.Drawing.Point(373, 78)
        Me.labAmbition.Name = "labAmbition"
        Me.labAmbition.Size = New System.Drawing.Size(53, 14)
        Me.labAmbition.TabIndex = 394
        Me.labAmbition.Text = "Average"
        '
        'labGreed
        '
        Me.labGreed.AutoSize = True
        Me.labGreed.BackColor = System.Drawing.Color.Transparent
        Me.labGreed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGreed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labGreed.Location = New System.Drawing.Point(356, 97)
        Me.labGreed.Name = "labGreed"
        Me.labGreed.Size = New System.Drawing.Size(53, 14)
        Me.labGreed.TabIndex = 393
        Me.labGreed.Text = "Average"
        '
        'labPersonality
        '
        Me.labPersonality.AutoSize = True
        Me.labPersonality.BackColor = System.Drawing.Color.Transparent
        Me.labPersonality.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPersonality.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPersonality.Location = New System.Drawing.Point(390, 135)
        Me.labPersonality.Name = "labPersonality"
        Me.labPersonality.Size = New System.Drawing.Size(53, 14)
        Me.labPersonality.TabIndex = 392
        Me.labPersonality.Text = "Average"
        '
        'labContractYears
        '
        Me.labContractYears.AutoSize = True
        Me.labContractYears.BackColor = System.Drawing.Color.Transparent
        Me.labContractYears.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContractYears.ForeColor = System.Drawing.Color.White
        Me.labContractYears.Location = New System.Drawing.Point(196, 142)
        Me.labContractYears.Name = "labContractYears"
        Me.labContractYears.Size = New System.Drawing.Size(13, 14)
        Me.labContractYears.TabIndex = 391
        Me.labContractYears.Text = "2"
        '
        'labContract
        '
        Me.labContract.AutoSize = True
        Me.labContract.BackColor = System.Drawing.Color.Transparent
        Me.labContract.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContract.ForeColor = System.Drawing.Color.White
        Me.labContract.Location = New System.Drawing.Point(158, 122)
        Me.labContract.Name = "labContract"
        Me.labContract.Size = New System.Drawing.Size(67, 14)
        Me.labContract.TabIndex = 390
        Me.labContract.Text = "$10,000,000"
        '
        'labExp
        '
        Me.labExp.AutoSize = True
        Me.labExp.BackColor = System.Drawing.Color.Transparent
        Me.labExp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labExp.ForeColor = System.Drawing.Color.White
        Me.labExp.Location = New System.Drawing.Point(169, 103)
        Me.labExp.Name = "labExp"
        Me.labExp.Size = New System.Drawing.Size(13, 14)
        Me.labExp.TabIndex = 389
        Me.labExp.Text = "5"
        '
        'labAge
        '
        Me.labAge.AutoSize = True
        Me.labAge.BackColor = System.Drawing.Color.Transparent
        Me.labAge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge.ForeColor = System.Drawing.Color.White
        Me.labAge.Location = New System.Drawing.Point(129, 83)
        Me.labAge.Name = "labAge"
        Me.labAge.Size = New System.Drawing.Size(19, 14)
        Me.labAge.TabIndex = 388
        Me.labAge.Text = "35"
        '
        'labTeamName
        '
        Me.labTeamName.AutoSize = True
        Me.labTeamName.BackColor = System.Drawing.Color.Transparent
        Me.labTeamName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamName.ForeColor = System.Drawing.Color.DarkGray
        Me.labTeamName.Location = New System.Drawing.Point(311, 51)
        Me.labTeamName.Name = "labTeamName"
        Me.labTeamName.Size = New System.Drawing.Size(124, 14)
        Me.labTeamName.TabIndex = 385
        Me.labTeamName.Text = "Cityname Teamname"
        '
        'labName
        '
        Me.labName.AutoSize = True
        Me.labName.BackColor = System.Drawing.Color.Transparent
        Me.labName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labName.ForeColor = System.Drawing.Color.White
        Me.labName.Location = New System.Drawing.Point(105, 51)
        Me.labName.Name = "labName"
        Me.labName.Size = New System.Drawing.Size(121, 14)
        Me.labName.TabIndex = 384
        Me.labName.Text = "Firstname Lastname"
        '
        'labPosition
        '
        Me.labPosition.AutoSize = True
        Me.labPosition.BackColor = System.Drawing.Color.Transparent
        Me.labPosition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPosition.ForeColor = System.Drawing.Color.DarkGray
        Me.labPosition.Location = New System.Drawing.Point(16, 51)
        Me.labPosition.Name = "labPosition"
        Me.labPosition.Size = New System.Drawing.Size(57, 14)
        Me.labPosition.TabIndex = 383
        Me.labPosition.Text = "3rd Asst."
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Location = New System.Drawing.Point(4, 157)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(31, 31)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo.TabIndex = 397
        Me.imgLogo.TabStop = False
        '
        'imgPhoto
        '
        Me.imgPhoto.BackColor = System.Drawing.Color.Transparent
        Me.imgPhoto.Location = New System.Drawing.Point(20, 78)
        Me.imgPhoto.Name = "imgPhoto"
        Me.imgPhoto.Size = New System.Drawing.Size(65, 90)
        Me.imgPhoto.TabIndex = 396
        Me.imgPhoto.TabStop = False
        '
        'labIntegrity
        '
        Me.labIntegrity.AutoSize = True
        Me.labIntegrity.BackColor = System.Drawing.Color.Transparent
        Me.labIntegrity.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labIntegrity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labIntegrity.Location = New System.Drawing.Point(373, 155)
        Me.labIntegrity.Name = "labIntegrity"
        Me.labIntegrity.Size = New System.Drawing.Size(53, 14)
        Me.labIntegrity.TabIndex = 398
        Me.labIntegrity.Text = "Average"
        '
        'HistoryGrid
        '
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.AllowUserToDeleteRows = False
        Me.HistoryGrid.AllowUserToResizeColumns = False
        Me.HistoryGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.HistoryGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.HistoryGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.HistoryGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HistoryGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.HistoryGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.HistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HistoryGrid.DefaultCellStyle = DataGridViewCellStyle4
        Me.HistoryGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.HistoryGrid.EnableHeadersVisualStyles = False
        Me.HistoryGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.HistoryGrid.Location = New System.Drawing.Point(31, 395)
        Me.HistoryGrid.MultiSelect = False
        Me.HistoryGrid.Name = "HistoryGrid"
        Me.HistoryGrid.ReadOnly = True
        Me.HistoryGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.HistoryGrid.RowHeadersVisible = False
        Me.HistoryGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.HistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HistoryGrid.Size = New System.Drawing.Size(636, 186)
        Me.HistoryGrid.TabIndex = 399
        '
        'imgRating5
        '
        Me.imgRating5.BackColor = System.Drawing.Color.Transparent
        Me.imgRating5.BackgroundImage = CType(resources.GetObject("imgRating5.BackgroundImage"), System.Drawing.Image)
        Me.imgRating5.Location = New System.Drawing.Point(188, 318)
        Me.imgRating5.Name = "imgRating5"
        Me.imgRating5.Size = New System.Drawing.Size(55, 6)
        Me.imgRating5.TabIndex = 404
        Me.imgRating5.TabStop = False
        '
        'imgRating4
        '
        Me.imgRating4.BackColor = System.Drawing.Color.Transparent
        Me.imgRating4.BackgroundImage = CType(resources.GetObject("imgRating4.BackgroundImage"), System.Drawing.Image)
        Me.imgRating4.Location = New System.Drawing.Point(188, 299)
        Me.imgRating4.Name = "imgRating4"
        Me.imgRating4.Size = New System.Drawing.Size(55, 6)
        Me.imgRating4.TabIndex = 403
        Me.imgRating4.TabStop = False
        '
        'imgRating3
        '
        Me.imgRating3.BackColor = System.Drawing.Color.Transparent
        Me.imgRating3.BackgroundImage = CType(resources.GetObject("imgRating3.BackgroundImage"), System.Drawing.Image)
        Me.imgRating3.Location = New System.Drawing.Point(188, 278)
        Me.imgRating3.Name = "imgRating3"
        Me.imgRating3.Size = New System.Drawing.Size(55, 6)
        Me.imgRating3.TabIndex = 402
        Me.imgRating3.TabStop = False
        '
        'imgRating2
        '
        Me.imgRating2.BackColor = System.Drawing.Color.Transparent
        Me.imgRating2.BackgroundImage = CType(resources.GetObject("imgRating2.BackgroundImage"), System.Drawing.Image)
        Me.imgRating2.Location = New System.Drawing.Point(188, 257)
        Me.imgRating2.Name = "imgRating2"
        Me.imgRating2.Size = New System.Drawing.Size(55, 6)
        Me.imgRating2.TabIndex = 401
        Me.imgRating2.TabStop = False
        '
        'imgRating1
        '
        Me.imgRating1.BackColor = System.Drawing.Color.Transparent
        Me.imgRating1.BackgroundImage = CType(resources.GetObject("imgRating1.BackgroundImage"), System.Drawing.Image)
        Me.imgRating1.Location = New System.Drawing.Point(188, 236)
        Me.imgRating1.Name = "imgRating1"
        Me.imgRating1.Size = New System.Drawing.Size(55, 6)
        Me.imgRating1.TabIndex = 400
        Me.imgRating1.TabStop = False
        '
        'imgRating13
        '
        Me.imgRating13.BackColor = System.Drawing.Color.Transparent
        Me.imgRating13.BackgroundImage = CType(resources.GetObject("imgRating13.BackgroundImage"), System.Drawing.Image)
        Me.imgRating13.Location = New System.Drawing.Point(510, 350)
        Me.imgRating13.Name = "imgRating13"
        Me.imgRating13.Size = New System.Drawing.Size(55, 6)
        Me.imgRating13.TabIndex = 412
        Me.imgRating13.TabStop = False
        '
        'imgRating12
        '
        Me.imgRating12.BackColor = System.Drawing.Color.Transparent
        Me.imgRating12.BackgroundImage = CType(resources.GetObject("imgRating12.BackgroundImage"), System.Drawing.Image)
        Me.imgRating12.Location = New System.Drawing.Point(510, 332)
        Me.imgRating12.Name = "imgRating12"
        Me.imgRating12.Size = New System.Drawing.Size(55, 6)
        Me.imgRating12.TabIndex = 411
        Me.imgRating12.TabStop = False
        '
        'imgRating11
        '
        Me.imgRating11.BackColor = System.Drawing.Color.Transparent
        Me.imgRating11.BackgroundImage = CType(resources.GetObject("imgRating11.BackgroundImage"), System.Drawing.Image)
        Me.imgRating11.Location = New System.Drawing.Point(510, 313)
        Me.imgRating11.Name = "imgRating11"
        Me.imgRating11.Size = New System.Drawing.Size(55, 6)
        Me.imgRating11.TabIndex = 410
        Me.imgRating11.TabStop = False
        '
        'imgRating10
        '
        Me.imgRating10.BackColor = System.Drawing.Color.Transparent
        Me.imgRating10.BackgroundImage = CType(resources.GetObject("imgRating10.BackgroundImage"), System.Drawing.Image)
        Me.imgRating10.Location = New System.Drawing.Point(510, 294)
        Me.imgRating10.Name = "imgRating10"
        Me.imgRating10.Size = New System.Drawing.Size(55, 6)
        Me.imgRating10.TabIndex = 409
        Me.imgRating10.TabStop = False
        '
        'imgRating9
        '
        Me.imgRating9.BackColor = System.Drawing.Color.Transparent
        Me.imgRating9.BackgroundImage = CType(resources.GetObject("imgRating9.BackgroundImage"), System.Drawing.Image)
        Me.imgRating9.Location = New System.Drawing.Point(510, 275)
        Me.imgRating9.Name = "imgRating9"
        Me.imgRating9.Size = New System.Drawing.Size(55, 6)
        Me.imgRating9.TabIndex = 408
        Me.imgRating9.TabStop = False
        '
        'imgRating8
        '
        Me.imgRating8.BackColor = System.Drawing.Color.Transparent
        Me.imgRating8.BackgroundImage = CType(resources.GetObject("imgRating8.BackgroundImage"), System.Drawing.Image)
        Me.imgRating8.Location = New System.Drawing.Point(510, 257)
        Me.imgRating8.Name = "imgRating8"
        Me.imgRating8.Size = New System.Drawing.Size(55, 6)
        Me.imgRating8.TabIndex = 407
        Me.imgRating8.TabStop = False
        '
        'imgRating7
        '
        Me.imgRating7.BackColor = System.Drawing.Color.Transparent
        Me.imgRating7.BackgroundImage = CType(resources.GetObject("imgRating7.BackgroundImage"), System.Drawing.Image)
        Me.imgRating7.Location = New System.Drawing.Point(510, 238)
        Me.imgRating7.Name = "imgRating7"
        Me.imgRating7.Size = New System.Drawing.Size(55, 6)
        Me.imgRating7.TabIndex = 406
        Me.imgRating7.TabStop = False
        '
        'imgRating6
        '
        Me.imgRating6.BackColor = System.Drawing.Color.Transparent
        Me.imgRating6.BackgroundImage = CType(resources.GetObject("imgRating6.BackgroundImage"), System.Drawing.Image)
        Me.imgRating6.Location = New System.Drawing.Point(510, 219)
        Me.imgRating6.Name = "imgRating6"
        Me.imgRating6.Size = New System.Drawing.Size(55, 6)
        Me.imgRating6.TabIndex = 405
        Me.imgRating6.TabStop = False
        '
        'labRating4
        '
        Me.labRating4.AutoSize = True
        Me.labRating4.BackColor = System.Drawing.Color.Transparent
        Me.labRating4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRating4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRating4.Location = New System.Drawing.Point(5, 288)
        Me.labRating4.Name = "labRating4"
        Me.labRating4.Size = New System.Drawing.Size(25, 14)
        Me.labRating4.TabIndex = 424
        Me.labRating4.Text = "100"
        Me.labRating4.Visible = False
        '
        'labRating3
        '
        Me.labRating3.AutoSize = True
        Me.labRating3.BackColor = System.Drawing.Color.Transparent
        Me.labRating3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRating3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRating3.Location = New System.Drawing.Point(5, 274)
        Me.labRating3.Name = "labRating3"
        Me.labRating3.Size = New System.Drawing.Size(25, 14)
        Me.labRating3.TabIndex = 423
        Me.labRating3.Text = "100"
        Me.labRating3.Visible = False
        '
        'labRating2
        '
        Me.labRating2.AutoSize = True
        Me.labRating2.BackColor = System.Drawing.Color.Transparent
        Me.labRating2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRating2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRating2.Location = New System.Drawing.Point(5, 259)
        Me.labRating2.Name = "labRating2"
        Me.labRating2.Size = New System.Drawing.Size(25, 14)
        Me.labRating2.TabIndex = 422
        Me.labRating2.Text = "100"
        Me.labRating2.Visible = False
        '
        'labRating1
        '
        Me.labRating1.AutoSize = True
        Me.labRating1.BackColor = System.Drawing.Color.Transparent
        Me.labRating1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRating1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRating1.Location = New System.Drawing.Point(5, 245)
        Me.labRating1.Name = "labRating1"
        Me.labRating1.Size = New System.Drawing.Size(25, 14)
        Me.labRating1.TabIndex = 421
        Me.labRating1.Text = "100"
        Me.labRating1.Visible = False
        '
        'labRating5
        '
        Me.labRating5.AutoSize = True
        Me.labRating5.BackColor = System.Drawing.Color.Transparent
        Me.labRating5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRating5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labRating5.Location = New System.Drawing.Point(5, 303)
        Me.labRating5.Name = "labRating5"
        Me.labRating5.Size = New System.Drawing.Size(25, 14)
        Me.labRating5.TabIndex = 425
        Me.labRating5.Text = "100"
        Me.labRating5.Visible = False
        '
        'labGMTitles
        '
        Me.labGMTitles.AutoSize = True
        Me.labGMTitles.BackColor = System.Drawing.Color.Transparent
        Me.labGMTitles.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGMTitles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labGMTitles.Location = New System.Drawing.Point(893, 270)
        Me.labGMTitles.Name = "labGMTitles"
        Me.labGMTitles.Size = New System.Drawing.Size(13, 14)
        Me.labGMTitles.TabIndex = 428
        Me.labGMTitles.Text = "0"
        '
        'labGMPlayoffs
        '
        Me.labGMPlayoffs.AutoSize = True
        Me.labGMPlayoffs.BackColor = System.Drawing.Color.Transparent
        Me.labGMPlayoffs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGMPlayoffs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labGMPlayoffs.Location = New System.Drawing.Point(893, 250)
        Me.labGMPlayoffs.Name = "labGMPlayoffs"
        Me.labGMPlayoffs.Size = New System.Drawing.Size(13, 14)
        Me.labGMPlayoffs.TabIndex = 427
        Me.labGMPlayoffs.Text = "0"
        '
        'labGMWinSeasons
        '
        Me.labGMWinSeasons.AutoSize = True
        Me.labGMWinSeasons.BackColor = System.Drawing.Color.Transparent
        Me.labGMWinSeasons.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGMWinSeasons.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labGMWinSeasons.Location = New System.Drawing.Point(893, 232)
        Me.labGMWinSeasons.Name = "labGMWinSeasons"
        Me.labGMWinSeasons.Size = New System.Drawing.Size(13, 14)
        Me.labGMWinSeasons.TabIndex = 426
        Me.labGMWinSeasons.Text = "0"
        '
        'labCoachPlayoffs1
        '
        Me.labCoachPlayoffs1.AutoSize = True
        Me.labCoachPlayoffs1.BackColor = System.Drawing.Color.Transparent
        Me.labCoachPlayoffs1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachPlayoffs1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachPlayoffs1.Location = New System.Drawing.Point(893, 350)
        Me.labCoachPlayoffs1.Name = "labCoachPlayoffs1"
        Me.labCoachPlayoffs1.Size = New System.Drawing.Size(13, 14)
        Me.labCoachPlayoffs1.TabIndex = 431
        Me.labCoachPlayoffs1.Text = "0"
        '
        'labCoachRecord1
        '
        Me.labCoachRecord1.AutoSize = True
        Me.labCoachRecord1.BackColor = System.Drawing.Color.Transparent
        Me.labCoachRecord1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachRecord1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachRecord1.Location = New System.Drawing.Point(893, 331)
        Me.labCoachRecord1.Name = "labCoachRecord1"
        Me.labCoachRecord1.Size = New System.Drawing.Size(23, 14)
        Me.labCoachRecord1.TabIndex = 430
        Me.labCoachRecord1.Text = "0-0"
        '
        'labCoachExp1
        '
        Me.labCoachExp1.AutoSize = True
        Me.labCoachExp1.BackColor = System.Drawing.Color.Transparent
        Me.labCoachExp1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachExp1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachExp1.Location = New System.Drawing.Point(893, 313)
        Me.labCoachExp1.Name = "labCoachExp1"
        Me.labCoachExp1.Size = New System.Drawing.Size(13, 14)
        Me.labCoachExp1.TabIndex = 429
        Me.labCoachExp1.Text = "0"
        '
        'labCoachTitles1
        '
        Me.labCoachTitles1.AutoSize = True
        Me.labCoachTitles1.BackColor = System.Drawing.Color.Transparent
        Me.labCoachTitles1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachTitles1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachTitles1.Location = New System.Drawing.Point(893, 369)
        Me.labCoachTitles1.Name = "labCoachTitles1"
        Me.labCoachTitles1.Size = New System.Drawing.Size(13, 14)
        Me.labCoachTitles1.TabIndex = 432
        Me.labCoachTitles1.Text = "0"
        '
        'labLeague1
        '
        Me.labLeague1.AutoSize = True
        Me.labLeague1.BackColor = System.Drawing.Color.Transparent
        Me.labLeague1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLeague1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLeague1.Location = New System.Drawing.Point(686, 293)
        Me.labLeague1.Name = "labLeague1"
        Me.labLeague1.Size = New System.Drawing.Size(43, 15)
        Me.labLeague1.TabIndex = 433
        Me.labLeague1.Text = "WSBA"
        '
        'labLeague2
        '
        Me.labLeague2.AutoSize = True
        Me.labLeague2.BackColor = System.Drawing.Color.Transparent
        Me.labLeague2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLeague2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLeague2.Location = New System.Drawing.Point(686, 393)
        Me.labLeague2.Name = "labLeague2"
        Me.labLeague2.Size = New System.Drawing.Size(43, 15)
        Me.labLeague2.TabIndex = 438
        Me.labLeague2.Text = "WSBA"
        '
        'labCoachTitles2
        '
        Me.labCoachTitles2.AutoSize = True
        Me.labCoachTitles2.BackColor = System.Drawing.Color.Transparent
        Me.labCoachTitles2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachTitles2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachTitles2.Location = New System.Drawing.Point(893, 469)
        Me.labCoachTitles2.Name = "labCoachTitles2"
        Me.labCoachTitles2.Size = New System.Drawing.Size(13, 14)
        Me.labCoachTitles2.TabIndex = 437
        Me.labCoachTitles2.Text = "0"
        '
        'labCoachPlayoffs2
        '
        Me.labCoachPlayoffs2.AutoSize = True
        Me.labCoachPlayoffs2.BackColor = System.Drawing.Color.Transparent
        Me.labCoachPlayoffs2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachPlayoffs2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachPlayoffs2.Location = New System.Drawing.Point(893, 450)
        Me.labCoachPlayoffs2.Name = "labCoachPlayoffs2"
        Me.labCoachPlayoffs2.Size = New System.Drawing.Size(13, 14)
        Me.labCoachPlayoffs2.TabIndex = 436
        Me.labCoachPlayoffs2.Text = "0"
        '
        'labCoachRecord2
        '
        Me.labCoachRecord2.AutoSize = True
        Me.labCoachRecord2.BackColor = System.Drawing.Color.Transparent
        Me.labCoachRecord2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachRecord2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachRecord2.Location = New System.Drawing.Point(893, 431)
        Me.labCoachRecord2.Name = "labCoachRecord2"
        Me.labCoachRecord2.Size = New System.Drawing.Size(23, 14)
        Me.labCoachRecord2.TabIndex = 435
        Me.labCoachRecord2.Text = "0-0"
        '
        'labCoachExp2
        '
        Me.labCoachExp2.AutoSize = True
        Me.labCoachExp2.BackColor = System.Drawing.Color.Transparent
        Me.labCoachExp2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachExp2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachExp2.Location = New System.Drawing.Point(893, 413)
        Me.labCoachExp2.Name = "labCoachExp2"
        Me.labCoachExp2.Size = New System.Drawing.Size(13, 14)
        Me.labCoachExp2.TabIndex = 434
        Me.labCoachExp2.Text = "0"
        '
        'labLeague3
        '
        Me.labLeague3.AutoSize = True
        Me.labLeague3.BackColor = System.Drawing.Color.Transparent
        Me.labLeague3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLeague3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLeague3.Location = New System.Drawing.Point(686, 493)
        Me.labLeague3.Name = "labLeague3"
        Me.labLeague3.Size = New System.Drawing.Size(43, 15)
        Me.labLeague3.TabIndex = 443
        Me.labLeague3.Text = "WSBA"
        '
        'labCoachTitles3
        '
        Me.labCoachTitles3.AutoSize = True
        Me.labCoachTitles3.BackColor = System.Drawing.Color.Transparent
        Me.labCoachTitles3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachTitles3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachTitles3.Location = New System.Drawing.Point(893, 569)
        Me.labCoachTitles3.Name = "labCoachTitles3"
        Me.labCoachTitles3.Size = New System.Drawing.Size(13, 14)
        Me.labCoachTitles3.TabIndex = 442
        Me.labCoachTitles3.Text = "0"
        '
        'labCoachPlayoffs3
        '
        Me.labCoachPlayoffs3.AutoSize = True
        Me.labCoachPlayoffs3.BackColor = System.Drawing.Color.Transparent
        Me.labCoachPlayoffs3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachPlayoffs3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachPlayoffs3.Location = New System.Drawing.Point(893, 550)
        Me.labCoachPlayoffs3.Name = "labCoachPlayoffs3"
        Me.labCoachPlayoffs3.Size = New System.Drawing.Size(13, 14)
        Me.labCoachPlayoffs3.TabIndex = 441
        Me.labCoachPlayoffs3.Text = "0"
        '
        'labCoachRecord3
        '
        Me.labCoachRecord3.AutoSize = True
        Me.labCoachRecord3.BackColor = System.Drawing.Color.Transparent
        Me.labCoachRecord3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachRecord3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachRecord3.Location = New System.Drawing.Point(893, 531)
        Me.labCoachRecord3.Name = "labCoachRecord3"
        Me.labCoachRecord3.Size = New System.Drawing.Size(23, 14)
        Me.labCoachRecord3.TabIndex = 440
        Me.labCoachRecord3.Text = "0-0"
        '
        'labCoachExp3
        '
        Me.labCoachExp3.AutoSize = True
        Me.labCoachExp3.BackColor = System.Drawing.Color.Transparent
        Me.labCoachExp3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachExp3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labCoachExp3.Location = New System.Drawing.Point(893, 513)
        Me.labCoachExp3.Name = "labCoachExp3"
        Me.labCoachExp3.Size = New System.Drawing.Size(13, 14)
        Me.labCoachExp3.TabIndex = 439
        Me.labCoachExp3.Text = "0"
        '
        'NextImages
        '
        Me.NextImages.ImageStream = CType(resources.GetObject("NextImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.NextImages.TransparentColor = System.Drawing.Color.Transparent
        Me.NextImages.Images.SetKeyName(0, "card-player-button2.jpg")
        Me.NextImages.Images.SetKeyName(1, "card-player-button2-active.jpg")
        '
        'BackImages
        '
        Me.BackImages.ImageStream = CType(resources.GetObject("BackImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BackImages.TransparentColor = System.Drawing.Color.Transparent
        Me.BackImages.Images.SetKeyName(0, "card-player-button1.jpg")
        Me.BackImages.Images.SetKeyName(1, "card-player-button1-active.jpg")
        '
        'butClose
        '
        Me.butClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClose.BackgroundImage = CType(resources.GetObject("butClose.BackgroundImage"), System.Drawing.Image)
        Me.butClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClose.FlatAppearance.BorderSize = 0
        Me.butClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butClose.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClose.ForeColor = System.Drawing.Color.White
        Me.butClose.Location = New System.Drawing.Point(976, 14)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(24, 24)
        Me.butClose.TabIndex = 444
        Me.butClose.UseVisualStyleBackColor = False
        '
        'butNextPlayer
        '
        Me.butNextPlayer.BackColor = System.Drawing.Color.Transparent
        Me.butNextPlayer.Image = CType(resources.GetObject("butNextPlayer.Image"), System.Drawing.Image)
        Me.butNextPlayer.Location = New System.Drawing.Point(263, 18)
        Me.butNextPlayer.Name = "butNextPlayer"
        Me.butNextPlayer.Size = New System.Drawing.Size(18, 15)
        Me.butNextPlayer.TabIndex = 446
        Me.butNextPlayer.TabStop = False
        '
        'butPrevPlayer
        '
        Me.butPrevPlayer.BackColor = System.Drawing.Color.Transparent
        Me.butPrevPlayer.Image = CType(resources.GetObject("butPrevPlayer.Image"), System.Drawing.Image)
        Me.butPrevPlayer.Location = New System.Drawing.Point(236, 18)
        Me.butPrevPlayer.Name = "butPrevPlayer"
        Me.butPrevPlayer.Size = New System.Drawing.Size(19, 15)
        Me.butPrevPlayer.TabIndex = 445
        Me.butPrevPlayer.TabStop = False
        '
        'labTitles
        '
        Me.labTitles.BackColor = System.Drawing.Color.Transparent
        Me.labTitles.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTitles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTitles.Location = New System.Drawing.Point(875, 116)
        Me.labTitles.Name = "labTitles"
        Me.labTitles.Size = New System.Drawing.Size(59, 24)
        Me.labTitles.TabIndex = 450
        Me.labTitles.Text = "25.0"
        Me.labTitles.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labPlayoffs
        '
        Me.labPlayoffs.BackColor = System.Drawing.Color.Transparent
        Me.labPlayoffs.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayoffs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPlayoffs.Location = New System.Drawing.Point(800, 116)
        Me.labPlayoffs.Name = "labPlayoffs"
        Me.labPlayoffs.Size = New System.Drawing.Size(59, 24)
        Me.labPlayoffs.TabIndex = 449
        Me.labPlayoffs.Text = "25.0"
        Me.labPlayoffs.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labLosses
        '
        Me.labLosses.BackColor = System.Drawing.Color.Transparent
        Me.labLosses.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLosses.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLosses.Location = New System.Drawing.Point(727, 116)
        Me.labLosses.Name = "labLosses"
        Me.labLosses.Size = New System.Drawing.Size(59, 24)
        Me.labLosses.TabIndex = 448
        Me.labLosses.Text = "25.0"
        Me.labLosses.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labWins
        '
        Me.labWins.BackColor = System.Drawing.Color.Transparent
        Me.labWins.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWins.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labWins.Location = New System.Drawing.Point(652, 116)
        Me.labWins.Name = "labWins"
        Me.labWins.Size = New System.Drawing.Size(59, 24)
        Me.labWins.TabIndex = 447
        Me.labWins.Text = "1000"
        Me.labWins.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgFlag
        '
        Me.imgFlag.BackColor = System.Drawing.Color.Transparent
        Me.imgFlag.Location = New System.Drawing.Point(71, 157)
        Me.imgFlag.Name = "imgFlag"
        Me.imgFlag.Size = New System.Drawing.Size(24, 16)
        Me.imgFlag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgFlag.TabIndex = 451
        Me.imgFlag.TabStop = False
        '
        'frmNonPlayerCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.imgFlag)
        Me.Controls.Add(Me.labTitles)
        Me.Controls.Add(Me.labPlayoffs)
        Me.Controls.Add(Me.labLosses)
        Me.Controls.Add(Me.labWins)
        Me.Controls.Add(Me.butNextPlayer)
        Me.Controls.Add(Me.butPrevPlayer)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.labLeague3)
        Me.Controls.Add(Me.labCoachTitles3)
        Me.Controls.Add(Me.labCoachPlayoffs3)
        Me.Controls.Add(Me.labCoachRecord3)
        Me.Controls.Add(Me.labCoachExp3)
        Me.Controls.Add(Me.labLeague2)
        Me.Controls.Add(Me.labCoachTitles2)
        Me.Controls.Add(Me.labCoachPlayoffs2)
        Me.Controls.Add(Me.labCoachRecord2)
        Me.Controls.Add(Me.labCoachExp2)
        Me.Controls.Add(Me.labLeague1)
        Me.Controls.Add(Me.labCoachTitles1)
        Me.Controls.Add(Me.labCoachPlayoffs1)
        Me.Controls.Add(Me.labCoachRecord1)
        Me.Controls.Add(Me.labCoachExp1)
        Me.Controls.Add(Me.labGMTitles)
        Me.Controls.Add(Me.labGMPlayoffs)
        Me.Controls.Add(Me.labGMWinSeasons)
        Me.Controls.Add(Me.labRating5)
        Me.Controls.Add(Me.labRating4)
        Me.Controls.Add(Me.labRating3)
        Me.Controls.Add(Me.labRating2)
        Me.Controls.Add(Me.labRating1)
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
        Me.Controls.Add(Me.HistoryGrid)
        Me.Controls.Add(Me.labIntegrity)
        Me.Controls.Add(Me.imgLogo)
        Me.Controls.Add(Me.imgPhoto)
        Me.Controls.Add(Me.labDiscipline)
        Me.Controls.Add(Me.labAmbition)
        Me.Controls.Add(Me.labGreed)
        Me.Controls.Add(Me.labPersonality)
        Me.Controls.Add(Me.labContractYears)
        Me.Controls.Add(Me.labContract)
        Me.Controls.Add(Me.labExp)
        Me.Controls.Add(Me.labAge)
        Me.Controls.Add(Me.labTeamName)
        Me.Controls.Add(Me.labName)
        Me.Controls.Add(Me.labPosition)
        Me.Controls.Add(Me.txtNPID)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNonPlayerCard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRating6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butNextPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butPrevPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFlag, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNPID As System.Windows.Forms.TextBox
    Friend WithEvents labDiscipline As System.Windows.Forms.Label
    Friend WithEvents labAmbition As System.Windows.Forms.Label
    Friend WithEvents labGreed As System.Windows.Forms.Label
    Friend WithEvents labPersonality As System.Windows.Forms.Label
    Friend WithEvents labContractYears As System.Windows.Forms.Label
    Friend WithEvents labContract As System.Windows.Forms.Label
    Friend WithEvents labExp As System.Windows.Forms.Label
    Friend WithEvents labAge As System.Windows.Forms.Label
    Friend WithEvents labTeamName As System.Windows.Forms.Label
    Friend WithEvents labName As System.Windows.Forms.Label
    Friend WithEvents labPosition As System.Windows.Forms.Label
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents imgPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents labIntegrity As System.Windows.Forms.Label
    Friend WithEvents HistoryGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents HistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents imgRating5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating6 As System.Windows.Forms.PictureBox
    Friend WithEvents labRating4 As System.Windows.Forms.Label
    Friend WithEvents labRating3 As System.Windows.Forms.Label
    Friend WithEvents labRating2 As System.Windows.Forms.Label
    Friend WithEvents labRating1 As System.Windows.Forms.Label
    Friend WithEvents labRating5 As System.Windows.Forms.Label
    Friend WithEvents labGMTitles As System.Windows.Forms.Label
    Friend WithEvents labGMPlayoffs As System.Windows.Forms.Label
    Friend WithEvents labGMWinSeasons As System.Windows.Forms.Label
    Friend WithEvents labCoachPlayoffs1 As System.Windows.Forms.Label
    Friend WithEvents labCoachRecord1 As System.Windows.Forms.Label
    Friend WithEvents labCoachExp1 As System.Windows.Forms.Label
    Friend WithEvents labCoachTitles1 As System.Windows.Forms.Label
    Friend WithEvents labLeague1 As System.Windows.Forms.Label
    Friend WithEvents labLeague2 As System.Windows.Forms.Label
    Friend WithEvents labCoachTitles2 As System.Windows.Forms.Label
    Friend WithEvents labCoachPlayoffs2 As System.Windows.Forms.Label
    Friend WithEvents labCoachRecord2 As System.Windows.Forms.Label
    Friend WithEvents labCoachExp2 As System.Windows.Forms.Label
    Friend WithEvents labLeague3 As System.Windows.Forms.Label
    Friend WithEvents labCoachTitles3 As System.Windows.Forms.Label
    Friend WithEvents labCoachPlayoffs3 As System.Windows.Forms.Label
    Friend WithEvents labCoachRecord3 As System.Windows.Forms.Label
    Friend WithEvents labCoachExp3 As System.Windows.Forms.Label
    Friend WithEvents NextImages As System.Windows.Forms.ImageList
    Friend WithEvents BackImages As System.Windows.Forms.ImageList
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents butNextPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents butPrevPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents labTitles As System.Windows.Forms.Label
    Friend WithEvents labPlayoffs As System.Windows.Forms.Label
    Friend WithEvents labLosses As System.Windows.Forms.Label
    Friend WithEvents labWins As System.Windows.Forms.Label
    Friend WithEvents imgFlag As System.Windows.Forms.PictureBox
End Class
