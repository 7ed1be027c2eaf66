<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreate
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreate))
        Me.txtStartYear = New System.Windows.Forms.TextBox
        Me.txtSaveName0 = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.chkMP = New System.Windows.Forms.CheckBox
        Me.chkSolo = New System.Windows.Forms.CheckBox
        Me.txtRosterSource = New System.Windows.Forms.TextBox
        Me.chkImport = New System.Windows.Forms.CheckBox
        Me.chkNewRoster = New System.Windows.Forms.CheckBox
        Me.chkDefault = New System.Windows.Forms.CheckBox
        Me.chkHistorical = New System.Windows.Forms.CheckBox
        Me.cmbNumTeams = New System.Windows.Forms.ComboBox
        Me.txtSalCap = New System.Windows.Forms.TextBox
        Me.txtLuxuryCap = New System.Windows.Forms.TextBox
        Me.CancelImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ResetImages = New System.Windows.Forms.ImageList(Me.components)
        Me.butReset = New System.Windows.Forms.PictureBox
        Me.NextImages = New System.Windows.Forms.ImageList(Me.components)
        Me.butCancel = New System.Windows.Forms.PictureBox
        Me.butNext = New System.Windows.Forms.PictureBox
        Me.butBack = New System.Windows.Forms.PictureBox
        Me.txtSaveName1 = New System.Windows.Forms.TextBox
        Me.txtLeagueName1 = New System.Windows.Forms.TextBox
        Me.txtLeagueName2 = New System.Windows.Forms.TextBox
        Me.txtSaveName2 = New System.Windows.Forms.TextBox
        Me.txtLeagueName3 = New System.Windows.Forms.TextBox
        Me.txtSaveName3 = New System.Windows.Forms.TextBox
        Me.imgLeagueLogo1 = New System.Windows.Forms.PictureBox
        Me.imgLeagueLogo2 = New System.Windows.Forms.PictureBox
        Me.imgLeagueLogo3 = New System.Windows.Forms.PictureBox
        Me.txtLeagueLogo1 = New System.Windows.Forms.TextBox
        Me.txtLeagueLogo2 = New System.Windows.Forms.TextBox
        Me.txtLeagueLogo3 = New System.Windows.Forms.TextBox
        Me.butBrowse1 = New System.Windows.Forms.Button
        Me.butBrowse2 = New System.Windows.Forms.Button
        Me.butBrowse3 = New System.Windows.Forms.Button
        Me.chkLimitedFinance = New System.Windows.Forms.CheckBox
        Me.chkFullFinance = New System.Windows.Forms.CheckBox
        Me.chkIgnoreForeign = New System.Windows.Forms.CheckBox
        Me.chkPreDraft = New System.Windows.Forms.CheckBox
        Me.chkPostDraft = New System.Windows.Forms.CheckBox
        CType(Me.butReset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLeagueLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLeagueLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLeagueLogo3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtStartYear
        '
        Me.txtStartYear.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtStartYear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStartYear.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartYear.Location = New System.Drawing.Point(128, 141)
        Me.txtStartYear.Name = "txtStartYear"
        Me.txtStartYear.Size = New System.Drawing.Size(179, 20)
        Me.txtStartYear.TabIndex = 10
        Me.txtStartYear.Text = "2010"
        '
        'txtSaveName0
        '
        Me.txtSaveName0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSaveName0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSaveName0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaveName0.Location = New System.Drawing.Point(128, 115)
        Me.txtSaveName0.Name = "txtSaveName0"
        Me.txtSaveName0.Size = New System.Drawing.Size(179, 20)
        Me.txtSaveName0.TabIndex = 9
        Me.txtSaveName0.Text = "MNL"
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.Enabled = False
        Me.txtPassword.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(717, 270)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(170, 20)
        Me.txtPassword.TabIndex = 8
        Me.txtPassword.Text = "password"
        '
        'chkMP
        '
        Me.chkMP.AutoSize = True
        Me.chkMP.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkMP.Location = New System.Drawing.Point(696, 239)
        Me.chkMP.Name = "chkMP"
        Me.chkMP.Size = New System.Drawing.Size(15, 14)
        Me.chkMP.TabIndex = 7
        Me.chkMP.UseVisualStyleBackColor = False
        '
        'chkSolo
        '
        Me.chkSolo.AutoSize = True
        Me.chkSolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkSolo.Checked = True
        Me.chkSolo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSolo.Location = New System.Drawing.Point(696, 155)
        Me.chkSolo.Name = "chkSolo"
        Me.chkSolo.Size = New System.Drawing.Size(15, 14)
        Me.chkSolo.TabIndex = 6
        Me.chkSolo.UseVisualStyleBackColor = False
        '
        'txtRosterSource
        '
        Me.txtRosterSource.BackColor = System.Drawing.Color.Gray
        Me.txtRosterSource.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRosterSource.Location = New System.Drawing.Point(163, 259)
        Me.txtRosterSource.Name = "txtRosterSource"
        Me.txtRosterSource.Size = New System.Drawing.Size(88, 20)
        Me.txtRosterSource.TabIndex = 43
        Me.txtRosterSource.Text = "\setup\default.dat"
        Me.txtRosterSource.Visible = False
        '
        'chkImport
        '
        Me.chkImport.AutoSize = True
        Me.chkImport.BackColor = System.Drawing.Color.Black
        Me.chkImport.Location = New System.Drawing.Point(37, 212)
        Me.chkImport.Name = "chkImport"
        Me.chkImport.Size = New System.Drawing.Size(15, 14)
        Me.chkImport.TabIndex = 42
        Me.chkImport.UseVisualStyleBackColor = False
        '
        'chkNewRoster
        '
        Me.chkNewRoster.AutoSize = True
        Me.chkNewRoster.BackColor = System.Drawing.Color.Black
        Me.chkNewRoster.Location = New System.Drawing.Point(37, 234)
        Me.chkNewRoster.Name = "chkNewRoster"
        Me.chkNewRoster.Size = New System.Drawing.Size(15, 14)
        Me.chkNewRoster.TabIndex = 41
        Me.chkNewRoster.UseVisualStyleBackColor = False
        '
        'chkDefault
        '
        Me.chkDefault.AutoSize = True
        Me.chkDefault.BackColor = System.Drawing.Color.Black
        Me.chkDefault.Checked = True
        Me.chkDefault.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDefault.Location = New System.Drawing.Point(37, 191)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Size = New System.Drawing.Size(15, 14)
        Me.chkDefault.TabIndex = 40
        Me.chkDefault.UseVisualStyleBackColor = False
        '
        'chkHistorical
        '
        Me.chkHistorical.AutoSize = True
        Me.chkHistorical.BackColor = System.Drawing.Color.Black
        Me.chkHistorical.Location = New System.Drawing.Point(37, 255)
        Me.chkHistorical.Name = "chkHistorical"
        Me.chkHistorical.Size = New System.Drawing.Size(15, 14)
        Me.chkHistorical.TabIndex = 44
        Me.chkHistorical.UseVisualStyleBackColor = False
        Me.chkHistorical.Visible = False
        '
        'cmbNumTeams
        '
        Me.cmbNumTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNumTeams.FormattingEnabled = True
        Me.cmbNumTeams.Location = New System.Drawing.Point(120, 533)
        Me.cmbNumTeams.Name = "cmbNumTeams"
        Me.cmbNumTeams.Size = New System.Drawing.Size(139, 22)
        Me.cmbNumTeams.TabIndex = 47
        '
        'txtSalCap
        '
        Me.txtSalCap.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSalCap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSalCap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalCap.Location = New System.Drawing.Point(120, 422)
        Me.txtSalCap.Name = "txtSalCap"
        Me.txtSalCap.Size = New System.Drawing.Size(139, 20)
        Me.txtSalCap.TabIndex = 46
        Me.txtSalCap.Text = "5868000"
        '
        'txtLuxuryCap
        '
        Me.txtLuxuryCap.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLuxuryCap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLuxuryCap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLuxuryCap.Location = New System.Drawing.Point(120, 469)
        Me.txtLuxuryCap.Name = "txtLuxuryCap"
        Me.txtLuxuryCap.Size = New System.Drawing.Size(139, 20)
        Me.txtLuxuryCap.TabIndex = 48
        Me.txtLuxuryCap.Text = "71150000"
        '
        'CancelImages
        '
        Me.CancelImages.ImageStream = CType(resources.GetObject("CancelImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CancelImages.TransparentColor = System.Drawing.Color.Transparent
        Me.CancelImages.Images.SetKeyName(0, "button-cancel-normal.jpg")
        Me.CancelImages.Images.SetKeyName(1, "button-cancel-over_07.jpg")
        Me.CancelImages.Images.SetKeyName(2, "button-cancel-greyed.jpg")
        '
        'ResetImages
        '
        Me.ResetImages.ImageStream = CType(resources.GetObject("ResetImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ResetImages.TransparentColor = System.Drawing.Color.Transparent
        Me.ResetImages.Images.SetKeyName(0, "button-reset-normal.jpg")
        Me.ResetImages.Images.SetKeyName(1, "button-reset-over.jpg")
        Me.ResetImages.Images.SetKeyName(2, "button-reset-greyed.jpg")
        '
        'butReset
        '
        Me.butReset.BackColor = System.Drawing.Color.Transparent
        Me.butReset.Image = CType(resources.GetObject("butReset.Image"), System.Drawing.Image)
        Me.butReset.Location = New System.Drawing.Point(429, 6)
        Me.butReset.Name = "butReset"
        Me.butReset.Size = New System.Drawing.Size(26, 26)
        Me.butReset.TabIndex = 52
        Me.butReset.TabStop = False
        '
        'NextImages
        '
        Me.NextImages.ImageStream = CType(resources.GetObject("NextImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.NextImages.TransparentColor = System.Drawing.Color.Transparent
        Me.NextImages.Images.SetKeyName(0, "button-next-normal.jpg")
        Me.NextImages.Images.SetKeyName(1, "button-next-over.jpg")
        Me.NextImages.Images.SetKeyName(2, "button-next-greyed.jpg")
        '
        'butCancel
        '
        Me.butCancel.BackColor = System.Drawing.Color.Transparent
        Me.butCancel.Image = CType(resources.GetObject("butCancel.Image"), System.Drawing.Image)
        Me.butCancel.Location = New System.Drawing.Point(575, 6)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(24, 26)
        Me.butCancel.TabIndex = 51
        Me.butCancel.TabStop = False
        '
        'butNext
        '
        Me.butNext.BackColor = System.Drawing.Color.Transparent
        Me.butNext.Image = CType(resources.GetObject("butNext.Image"), System.Drawing.Image)
        Me.butNext.Location = New System.Drawing.Point(525, 6)
        Me.butNext.Name = "butNext"
        Me.butNext.Size = New System.Drawing.Size(26, 26)
        Me.butNext.TabIndex = 50
        Me.butNext.TabStop = False
        '
        'butBack
        '
        Me.butBack.BackColor = System.Drawing.Color.Transparent
        Me.butBack.Enabled = False
        Me.butBack.Image = CType(resources.GetObject("butBack.Image"), System.Drawing.Image)
        Me.butBack.Location = New System.Drawing.Point(475, 6)
        Me.butBack.Name = "butBack"
        Me.butBack.Size = New System.Drawing.Size(26, 26)
        Me.butBack.TabIndex = 49
        Me.butBack.TabStop = False
        '
        'txtSaveName1
        '
        Me.txtSaveName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSaveName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSaveName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaveName1.Location = New System.Drawing.Point(163, 398)
        Me.txtSaveName1.Name = "txtSaveName1"
        Me.txtSaveName1.Size = New System.Drawing.Size(96, 20)
        Me.txtSaveName1.TabIndex = 53
        Me.txtSaveName1.Text = "NBA"
        '
        'txtLeagueName1
        '
        Me.txtLeagueName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLeagueName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLeagueName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeagueName1.Location = New System.Drawing.Point(120, 375)
        Me.txtLeagueName1.Name = "txtLeagueName1"
        Me.txtLeagueName1.Size = New System.Drawing.Size(187, 20)
        Me.txtLeagueName1.TabIndex = 54
        Me.txtLeagueName1.Text = "National Basketball Association"
        '
        'txtLeagueName2
        '
        Me.txtLeagueName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLeagueName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLeagueName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeagueName2.Location = New System.Drawing.Point(538, 375)
        Me.txtLeagueName2.Name = "txtLeagueName2"
        Me.txtLeagueName2.Size = New System.Drawing.Size(160, 20)
        Me.txtLeagueName2.TabIndex = 56
        Me.txtLeagueName2.Text = "National Basketball Development League"
        '
        'txtSaveName2
        '
        Me.txtSaveName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSaveName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSaveName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaveName2.Location = New System.Drawing.Point(576, 401)
        Me.txtSaveName2.Name = "txtSaveName2"
        Me.txtSaveName2.Size = New System.Drawing.Size(105, 20)
        Me.txtSaveName2.TabIndex = 55
        Me.txtSaveName2.Text = "NBDL"
        '
        'txtLeagueName3
        '
        Me.txtLeagueName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLeagueName3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLeagueName3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeagueName3.Location = New System.Drawing.Point(834, 375)
        Me.txtLeagueName3.Name = "txtLeagueName3"
        Me.txtLeagueName3.Size = New System.Drawing.Size(160, 20)
        Me.txtLeagueName3.TabIndex = 58
        Me.txtLeagueName3.Text = "European Basketball League"
        '
        'txtSaveName3
        '
        Me.txtSaveName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSaveName3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSaveName3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaveName3.Location = New System.Drawing.Point(878, 401)
        Me.txtSaveName3.Name = "txtSaveName3"
        Me.txtSaveName3.Size = New System.Drawing.Size(98, 20)
        Me.txtSaveName3.TabIndex = 57
        Me.txtSaveName3.Text = "EBL"
        '
        'imgLeagueLogo1
        '
        Me.imgLeagueLogo1.BackColor = System.Drawing.Color.Transparent
        Me.imgLeagueLogo1.Location = New System.Drawing.Point(268, 427)
        Me.imgLeagueLogo1.Name = "imgLeagueLogo1"
        Me.imgLeagueLogo1.Size = New System.Drawing.Size(125, 125)
        Me.imgLeagueLogo1.TabIndex = 59
        Me.imgLeagueLogo1.TabStop = False
        '
        'imgLeagueLogo2
        '
        Me.imgLeagueLogo2.BackColor = System.Drawing.Color.Transparent
        Me.imgLeagueLogo2.Location = New System.Drawing.Point(567, 427)
        Me.imgLeagueLogo2.Name = "imgLeagueLogo2"
        Me.imgLeagueLogo2.Size = New System.Drawing.Size(125, 125)
        Me.imgLeagueLogo2.TabIndex = 60
        Me.imgLeagueLogo2.TabStop = False
        '
        'imgLeagueLogo3
        '
        Me.imgLeagueLogo3.BackColor = System.Drawing.Color.Transparent
        Me.imgLeagueLogo3.Location = New System.Drawing.Point(869, 427)
        Me.imgLeagueLogo3.Name = "imgLeagueLogo3"
        Me.imgLeagueLogo3.Size = New System.Drawing.Size(125, 125)
        Me.imgLeagueLogo3.TabIndex = 61
        Me.imgLeagueLogo3.TabStop = False
        '
        'txtLeagueLogo1
        '
        Me.txtLeagueLogo1.BackColor = System.Drawing.Color.Gray
        Me.txtLeagueLogo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeagueLogo1.Location = New System.Drawing.Point(170, 561)
        Me.txtLeagueLogo1.Name = "txtLeagueLogo1"
        Me.txtLeagueLogo1.Size = New System.Drawing.Size(88, 20)
        Me.txtLeagueLogo1.TabIndex = 62
        Me.txtLeagueLogo1.Text = "default.jpg"
        Me.txtLeagueLogo1.Visible = False
        '
        'txtLeagueLogo2
        '
        Me.txtLeagueLogo2.BackColor = System.Drawing.Color.Gray
        Me.txtLeagueLogo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeagueLogo2.Location = New System.Drawing.Point(471, 558)
        Me.txtLeagueLogo2.Name = "txtLeagueLogo2"
        Me.txtLeagueLogo2.Size = New System.Drawing.Size(88, 20)
        Me.txtLeagueLogo2.TabIndex = 63
        Me.txtLeagueLogo2.Text = "default.jpg"
        Me.txtLeagueLogo2.Visible = False
        '
        'txtLeagueLogo3
        '
        Me.txtLeagueLogo3.BackColor = System.Drawing.Color.Gray
        Me.txtLeagueLogo3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeagueLogo3.Location = New System.Drawing.Point(778, 561)
        Me.txtLeagueLogo3.Name = "txtLeagueLogo3"
        Me.txtLeagueLogo3.Size = New System.Drawing.Size(88, 20)
        Me.txtLeagueLogo3.TabIndex = 64
        Me.txtLeagueLogo3.Text = "default.jpg"
        Me.txtLeagueLogo3.Visible = False
        '
        'butBrowse1
        '
        Me.butBrowse1.FlatAppearance.BorderSize = 0
        Me.butBrowse1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butBrowse1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butBrowse1.Location = New System.Drawing.Point(278, 555)
        Me.butBrowse1.Name = "butBrowse1"
        Me.butBrowse1.Size = New System.Drawing.Size(105, 21)
        Me.butBrowse1.TabIndex = 68
        Me.butBrowse1.Text = "Change Logo"
        Me.butBrowse1.UseVisualStyleBackColor = True
        '
        'butBrowse2
        '
        Me.butBrowse2.FlatAppearance.BorderSize = 0
        Me.butBrowse2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butBrowse2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butBrowse2.Location = New System.Drawing.Point(577, 555)
        Me.butBrowse2.Name = "butBrowse2"
        Me.butBrowse2.Size = New System.Drawing.Size(105, 21)
        Me.butBrowse2.TabIndex = 69
        Me.butBrowse2.Text = "Change Logo"
        Me.butBrowse2.UseVisualStyleBackColor = True
        '
        'butBrowse3
        '
        Me.butBrowse3.FlatAppearance.BorderSize = 0
        Me.butBrowse3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butBrowse3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butBrowse3.Location = New System.Drawing.Point(879, 556)
        Me.butBrowse3.Name = "butBrowse3"
        Me.butBrowse3.Size = New System.Drawing.Size(105, 21)
        Me.butBrowse3.TabIndex = 70
        Me.butBrowse3.Text = "Change Logo"
        Me.butBrowse3.UseVisualStyleBackColor = True
        '
        'chkLimitedFinance
        '
        Me.chkLimitedFinance.AutoSize = True
        Me.chkLimitedFinance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkLimitedFinance.Location = New System.Drawing.Point(377, 211)
        Me.chkLimitedFinance.Name = "chkLimitedFinance"
        Me.chkLimitedFinance.Size = New System.Drawing.Size(15, 14)
        Me.chkLimitedFinance.TabIndex = 72
        Me.chkLimitedFinance.UseVisualStyleBackColor = False
        '
        'chkFullFinance
        '
        Me.chkFullFinance.AutoSize = True
        Me.chkFullFinance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkFullFinance.Checked = True
        Me.chkFullFinance.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFullFinance.Location = New System.Drawing.Point(377, 129)
        Me.chkFullFinance.Name = "chkFullFinance"
        Me.chkFullFinance.Size = New System.Drawing.Size(15, 14)
        Me.chkFullFinance.TabIndex = 71
        Me.chkFullFinance.UseVisualStyleBackColor = False
        '
        'chkIgnoreForeign
        '
        Me.chkIgnoreForeign.AutoSize = True
        Me.chkIgnoreForeign.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkIgnoreForeign.Checked = True
        Me.chkIgnoreForeign.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIgnoreForeign.Location = New System.Drawing.Point(37, 296)
        Me.chkIgnoreForeign.Name = "chkIgnoreForeign"
        Me.chkIgnoreForeign.Size = New System.Drawing.Size(15, 14)
        Me.chkIgnoreForeign.TabIndex = 96
        Me.chkIgnoreForeign.UseVisualStyleBackColor = False
        '
        'chkPreDraft
        '
        Me.chkPreDraft.AutoSize = True
        Me.chkPreDraft.BackColor = System.Drawing.Color.Black
        Me.chkPreDraft.Checked = True
        Me.chkPreDraft.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPreDraft.Location = New System.Drawing.Point(215, 193)
        Me.chkPreDraft.Name = "chkPreDraft"
        Me.chkPreDraft.Size = New System.Drawing.Size(15, 14)
        Me.chkPreDraft.TabIndex = 97
        Me.chkPreDraft.UseVisualStyleBackColor = False
        '
        'chkPostDraft
        '
        Me.chkPostDraft.AutoSize = True
        Me.chkPostDraft.BackColor = System.Drawing.Color.Black
        Me.chkPostDraft.Location = New System.Drawing.Point(215, 214)
        Me.chkPostDraft.Name = "chkPostDraft"
        Me.chkPostDraft.Size = New System.Drawing.Size(15, 14)
        Me.chkPostDraft.TabIndex = 98
        Me.chkPostDraft.UseVisualStyleBackColor = False
        '
        'frmCreate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 625)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkPostDraft)
        Me.Controls.Add(Me.chkPreDraft)
        Me.Controls.Add(Me.chkIgnoreForeign)
        Me.Controls.Add(Me.chkLimitedFinance)
        Me.Controls.Add(Me.chkFullFinance)
        Me.Controls.Add(Me.butBrowse3)
        Me.Controls.Add(Me.butBrowse2)
        Me.Controls.Add(Me.butBrowse1)
        Me.Controls.Add(Me.txtLeagueLogo3)
        Me.Controls.Add(Me.txtLeagueLogo2)
        Me.Controls.Add(Me.txtLeagueLogo1)
        Me.Controls.Add(Me.imgLeagueLogo3)
        Me.Controls.Add(Me.imgLeagueLogo2)
        Me.Controls.Add(Me.imgLeagueLogo1)
        Me.Controls.Add(Me.txtLeagueName3)
        Me.Controls.Add(Me.txtSaveName3)
        Me.Controls.Add(Me.txtLeagueName2)
        Me.Controls.Add(Me.txtSaveName2)
        Me.Controls.Add(Me.txtLeagueName1)
        Me.Controls.Add(Me.txtSaveName1)
        Me.Controls.Add(Me.butReset)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butNext)
        Me.Controls.Add(Me.butBack)
        Me.Controls.Add(Me.txtLuxuryCap)
        Me.Controls.Add(Me.cmbNumTeams)
        Me.Controls.Add(Me.txtSalCap)
        Me.Controls.Add(Me.chkHistorical)
        Me.Controls.Add(Me.txtRosterSource)
        Me.Controls.Add(Me.chkImport)
        Me.Controls.Add(Me.chkNewRoster)
        Me.Controls.Add(Me.chkDefault)
        Me.Controls.Add(Me.txtStartYear)
        Me.Controls.Add(Me.txtSaveName0)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.chkMP)
        Me.Controls.Add(Me.chkSolo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCreate"
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.butReset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLeagueLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLeagueLogo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLeagueLogo3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtStartYear As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveName0 As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents chkMP As System.Windows.Forms.CheckBox
    Friend WithEvents chkSolo As System.Windows.Forms.CheckBox
    Friend WithEvents txtRosterSource As System.Windows.Forms.TextBox
    Friend WithEvents chkImport As System.Windows.Forms.CheckBox
    Friend WithEvents chkNewRoster As System.Windows.Forms.CheckBox
    Friend WithEvents chkDefault As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistorical As System.Windows.Forms.CheckBox
    Friend WithEvents cmbNumTeams As System.Windows.Forms.ComboBox
    Friend WithEvents txtSalCap As System.Windows.Forms.TextBox
    Friend WithEvents txtLuxuryCap As System.Windows.Forms.TextBox
    Friend WithEvents CancelImages As System.Windows.Forms.ImageList
    Friend WithEvents ResetImages As System.Windows.Forms.ImageList
    Friend WithEvents butReset As System.Windows.Forms.PictureBox
    Friend WithEvents NextImages As System.Windows.Forms.ImageList
    Friend WithEvents butCancel As System.Windows.Forms.PictureBox
    Friend WithEvents butNext As System.Windows.Forms.PictureBox
    Friend WithEvents butBack As System.Windows.Forms.PictureBox
    Friend WithEvents txtSaveName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLeagueName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLeagueName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLeagueName3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveName3 As System.Windows.Forms.TextBox
    Friend WithEvents imgLeagueLogo1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLeagueLogo2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLeagueLogo3 As System.Windows.Forms.PictureBox
    Friend WithEvents txtLeagueLogo1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLeagueLogo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLeagueLogo3 As System.Windows.Forms.TextBox
    Friend WithEvents butBrowse1 As System.Windows.Forms.Button
    Friend WithEvents butBrowse2 As System.Windows.Forms.Button
    Friend WithEvents butBrowse3 As System.Windows.Forms.Button
    Friend WithEvents chkLimitedFinance As System.Windows.Forms.CheckBox
    Friend WithEvents chkFullFinance As System.Windows.Forms.CheckBox
    Friend WithEvents chkIgnoreForeign As System.Windows.Forms.CheckBox
    Friend WithEvents chkPreDraft As System.Windows.Forms.CheckBox
    Friend WithEvents chkPostDraft As System.Windows.Forms.CheckBox
#End Region
End Class
