<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCoachHireFA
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoachHireFA))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.chkSimAll = New System.Windows.Forms.CheckBox
        Me.txtContract = New System.Windows.Forms.TextBox
        Me.cmbPosition = New System.Windows.Forms.ComboBox
        Me.txtYears = New System.Windows.Forms.TextBox
        Me.butOffer = New System.Windows.Forms.Button
        Me.butCancel = New System.Windows.Forms.Button
        Me.butExportCoach = New System.Windows.Forms.Button
        Me.txtLastColumn = New System.Windows.Forms.TextBox
        Me.cmbTeams = New System.Windows.Forms.ComboBox
        Me.imgLogo = New System.Windows.Forms.PictureBox
        Me.imgCoach = New System.Windows.Forms.PictureBox
        Me.labCoachToHire = New System.Windows.Forms.Label
        Me.labAge = New System.Windows.Forms.Label
        Me.labExperience = New System.Windows.Forms.Label
        Me.txtOfferingTeams = New System.Windows.Forms.TextBox
        Me.chkPosition1 = New System.Windows.Forms.CheckBox
        Me.chkPosition2 = New System.Windows.Forms.CheckBox
        Me.chkPosition3 = New System.Windows.Forms.CheckBox
        Me.chkPosition4 = New System.Windows.Forms.CheckBox
        Me.imgCoachBG = New System.Windows.Forms.PictureBox
        Me.imgCoachPhilosophy0 = New System.Windows.Forms.PictureBox
        Me.imgCoachPhilosophy1 = New System.Windows.Forms.PictureBox
        Me.imgCoachPhilosophy2 = New System.Windows.Forms.PictureBox
        Me.imgCoachPhilosophy3 = New System.Windows.Forms.PictureBox
        Me.imgCoachPhilosophy7 = New System.Windows.Forms.PictureBox
        Me.imgCoachPhilosophy6 = New System.Windows.Forms.PictureBox
        Me.imgCoachPhilosophy5 = New System.Windows.Forms.PictureBox
        Me.imgCoachPhilosophy4 = New System.Windows.Forms.PictureBox
        Me.chkFilter0 = New System.Windows.Forms.CheckBox
        Me.chkFilter1 = New System.Windows.Forms.CheckBox
        Me.chkFilter2 = New System.Windows.Forms.CheckBox
        Me.chkFilter3 = New System.Windows.Forms.CheckBox
        Me.chkFilter7 = New System.Windows.Forms.CheckBox
        Me.chkFilter6 = New System.Windows.Forms.CheckBox
        Me.chkFilter5 = New System.Windows.Forms.CheckBox
        Me.chkFilter4 = New System.Windows.Forms.CheckBox
        Me.txtPhilosophy0 = New System.Windows.Forms.TextBox
        Me.txtPhilosophy1 = New System.Windows.Forms.TextBox
        Me.txtPhilosophy2 = New System.Windows.Forms.TextBox
        Me.txtPhilosophy3 = New System.Windows.Forms.TextBox
        Me.txtPhilosophy7 = New System.Windows.Forms.TextBox
        Me.txtPhilosophy6 = New System.Windows.Forms.TextBox
        Me.txtPhilosophy5 = New System.Windows.Forms.TextBox
        Me.txtPhilosophy4 = New System.Windows.Forms.TextBox
        Me.CoachGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CoachGrid = New System.Windows.Forms.DataGridView
        Me.imgFlag = New System.Windows.Forms.PictureBox
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCoach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCoachBG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCoachPhilosophy0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCoachPhilosophy1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCoachPhilosophy2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCoachPhilosophy3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCoachPhilosophy7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCoachPhilosophy6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCoachPhilosophy5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCoachPhilosophy4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoachGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoachGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFlag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkSimAll
        '
        Me.chkSimAll.AutoSize = True
        Me.chkSimAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkSimAll.Location = New System.Drawing.Point(40, 80)
        Me.chkSimAll.Name = "chkSimAll"
        Me.chkSimAll.Size = New System.Drawing.Size(15, 14)
        Me.chkSimAll.TabIndex = 74
        Me.chkSimAll.UseVisualStyleBackColor = False
        '
        'txtContract
        '
        Me.txtContract.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtContract.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContract.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContract.Location = New System.Drawing.Point(459, 78)
        Me.txtContract.Name = "txtContract"
        Me.txtContract.Size = New System.Drawing.Size(82, 20)
        Me.txtContract.TabIndex = 73
        Me.txtContract.Text = "0"
        '
        'cmbPosition
        '
        Me.cmbPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPosition.FormattingEnabled = True
        Me.cmbPosition.Location = New System.Drawing.Point(259, 77)
        Me.cmbPosition.Name = "cmbPosition"
        Me.cmbPosition.Size = New System.Drawing.Size(87, 22)
        Me.cmbPosition.TabIndex = 72
        '
        'txtYears
        '
        Me.txtYears.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtYears.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtYears.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYears.Location = New System.Drawing.Point(638, 78)
        Me.txtYears.Name = "txtYears"
        Me.txtYears.Size = New System.Drawing.Size(27, 20)
        Me.txtYears.TabIndex = 75
        Me.txtYears.Text = "0"
        '
        'butOffer
        '
        Me.butOffer.FlatAppearance.BorderSize = 0
        Me.butOffer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butOffer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butOffer.Location = New System.Drawing.Point(721, 77)
        Me.butOffer.Name = "butOffer"
        Me.butOffer.Size = New System.Drawing.Size(101, 21)
        Me.butOffer.TabIndex = 76
        Me.butOffer.Text = "Make Offer"
        Me.butOffer.UseVisualStyleBackColor = True
        '
        'butCancel
        '
        Me.butCancel.FlatAppearance.BorderSize = 0
        Me.butCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCancel.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCancel.Location = New System.Drawing.Point(828, 77)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(101, 21)
        Me.butCancel.TabIndex = 77
        Me.butCancel.Text = "Cancel Offer"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'butExportCoach
        '
        Me.butExportCoach.FlatAppearance.BorderSize = 0
        Me.butExportCoach.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butExportCoach.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butExportCoach.Location = New System.Drawing.Point(934, 76)
        Me.butExportCoach.Name = "butExportCoach"
        Me.butExportCoach.Size = New System.Drawing.Size(39, 21)
        Me.butExportCoach.TabIndex = 78
        Me.butExportCoach.Text = "Export"
        Me.butExportCoach.UseVisualStyleBackColor = True
        '
        'txtLastColumn
        '
        Me.txtLastColumn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLastColumn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLastColumn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastColumn.Location = New System.Drawing.Point(12, 12)
        Me.txtLastColumn.Name = "txtLastColumn"
        Me.txtLastColumn.Size = New System.Drawing.Size(17, 20)
        Me.txtLastColumn.TabIndex = 79
        Me.txtLastColumn.Text = "0"
        Me.txtLastColumn.Visible = False
        '
        'cmbTeams
        '
        Me.cmbTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTeams.FormattingEnabled = True
        Me.cmbTeams.Location = New System.Drawing.Point(40, 166)
        Me.cmbTeams.Name = "cmbTeams"
        Me.cmbTeams.Size = New System.Drawing.Size(159, 22)
        Me.cmbTeams.TabIndex = 80
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Location = New System.Drawing.Point(81, 194)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(70, 74)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo.TabIndex = 81
        Me.imgLogo.TabStop = False
        '
        'imgCoach
        '
        Me.imgCoach.BackColor = System.Drawing.Color.Transparent
        Me.imgCoach.Location = New System.Drawing.Point(216, 160)
        Me.imgCoach.Name = "imgCoach"
        Me.imgCoach.Size = New System.Drawing.Size(50, 69)
        Me.imgCoach.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgCoach.TabIndex = 82
        Me.imgCoach.TabStop = False
        '
        'labCoachToHire
        '
        Me.labCoachToHire.BackColor = System.Drawing.Color.Transparent
        Me.labCoachToHire.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCoachToHire.ForeColor = System.Drawing.Color.White
        Me.labCoachToHire.Location = New System.Drawing.Point(269, 163)
        Me.labCoachToHire.Name = "labCoachToHire"
        Me.labCoachToHire.Size = New System.Drawing.Size(140, 13)
        Me.labCoachToHire.TabIndex = 228
        Me.labCoachToHire.Text = "Player Name"
        '
        'labAge
        '
        Me.labAge.BackColor = System.Drawing.Color.Transparent
        Me.labAge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAge.ForeColor = System.Drawing.Color.White
        Me.labAge.Location = New System.Drawing.Point(292, 182)
        Me.labAge.Name = "labAge"
        Me.labAge.Size = New System.Drawing.Size(42, 13)
        Me.labAge.TabIndex = 230
        Me.labAge.Text = "00"
        '
        'labExperience
        '
        Me.labExperience.BackColor = System.Drawing.Color.Transparent
        Me.labExperience.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labExperience.ForeColor = System.Drawing.Color.White
        Me.labExperience.Location = New System.Drawing.Point(327, 196)
        Me.labExperience.Name = "labExperience"
        Me.labExperience.Size = New System.Drawing.Size(42, 13)
        Me.labExperience.TabIndex = 231
        Me.labExperience.Text = "0"
        '
        'txtOfferingTeams
        '
        Me.txtOfferingTeams.BackColor = System.Drawing.Color.Black
        Me.txtOfferingTeams.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOfferingTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOfferingTeams.ForeColor = System.Drawing.Color.White
        Me.txtOfferingTeams.Location = New System.Drawing.Point(418, 148)
        Me.txtOfferingTeams.Multiline = True
        Me.txtOfferingTeams.Name = "txtOfferingTeams"
        Me.txtOfferingTeams.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOfferingTeams.Size = New System.Drawing.Size(215, 59)
        Me.txtOfferingTeams.TabIndex = 232
        '
        'chkPosition1
        '
        Me.chkPosition1.AutoSize = True
        Me.chkPosition1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition1.Checked = True
        Me.chkPosition1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition1.Location = New System.Drawing.Point(665, 290)
        Me.chkPosition1.Name = "chkPosition1"
        Me.chkPosition1.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition1.TabIndex = 233
        Me.chkPosition1.UseVisualStyleBackColor = False
        '
        'chkPosition2
        '
        Me.chkPosition2.AutoSize = True
        Me.chkPosition2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition2.Checked = True
        Me.chkPosition2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition2.Location = New System.Drawing.Point(752, 290)
        Me.chkPosition2.Name = "chkPosition2"
        Me.chkPosition2.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition2.TabIndex = 234
        Me.chkPosition2.UseVisualStyleBackColor = False
        '
        'chkPosition3
        '
        Me.chkPosition3.AutoSize = True
        Me.chkPosition3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition3.Checked = True
        Me.chkPosition3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition3.Location = New System.Drawing.Point(818, 290)
        Me.chkPosition3.Name = "chkPosition3"
        Me.chkPosition3.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition3.TabIndex = 235
        Me.chkPosition3.UseVisualStyleBackColor = False
        '
        'chkPosition4
        '
        Me.chkPosition4.AutoSize = True
        Me.chkPosition4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition4.Checked = True
        Me.chkPosition4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition4.Location = New System.Drawing.Point(890, 290)
        Me.chkPosition4.Name = "chkPosition4"
        Me.chkPosition4.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition4.TabIndex = 236
        Me.chkPosition4.UseVisualStyleBackColor = False
        '
        'imgCoachBG
        '
        Me.imgCoachBG.BackColor = System.Drawing.Color.Transparent
        Me.imgCoachBG.Location = New System.Drawing.Point(205, 122)
        Me.imgCoachBG.Name = "imgCoachBG"
        Me.imgCoachBG.Size = New System.Drawing.Size(443, 154)
        Me.imgCoachBG.TabIndex = 237
        Me.imgCoachBG.TabStop = False
        '
        'imgCoachPhilosophy0
        '
        Me.imgCoachPhilosophy0.BackColor = System.Drawing.Color.Transparent
        Me.imgCoachPhilosophy0.BackgroundImage = CType(resources.GetObject("imgCoachPhilosophy0.BackgroundImage"), System.Drawing.Image)
        Me.imgCoachPhilosophy0.Image = CType(resources.GetObject("imgCoachPhilosophy0.Image"), System.Drawing.Image)
        Me.imgCoachPhilosophy0.Location = New System.Drawing.Point(379, 218)
        Me.imgCoachPhilosophy0.Name = "imgCoachPhilosophy0"
        Me.imgCoachPhilosophy0.Size = New System.Drawing.Size(73, 7)
        Me.imgCoachPhilosophy0.TabIndex = 238
        Me.imgCoachPhilosophy0.TabStop = False
        '
        'imgCoachPhilosophy1
        '
        Me.imgCoachPhilosophy1.BackColor = System.Drawing.Color.Transparent
        Me.imgCoachPhilosophy1.BackgroundImage = CType(resources.GetObject("imgCoachPhilosophy1.BackgroundImage"), System.Drawing.Image)
        Me.imgCoachPhilosophy1.Image = CType(resources.GetObject("imgCoachPhilosophy1.Image"), System.Drawing.Image)
        Me.imgCoachPhilosophy1.Location = New System.Drawing.Point(379, 233)
        Me.imgCoachPhilosophy1.Name = "imgCoachPhilosophy1"
        Me.imgCoachPhilosophy1.Size = New System.Drawing.Size(73, 7)
        Me.imgCoachPhilosophy1.TabIndex = 239
        Me.imgCoachPhilosophy1.TabStop = False
        '
        'imgCoachPhilosophy2
        '
        Me.imgCoachPhilosophy2.BackColor = System.Drawing.Color.Transparent
        Me.imgCoachPhilosophy2.BackgroundImage = CType(resources.GetObject("imgCoachPhilosophy2.BackgroundImage"), System.Drawing.Image)
        Me.imgCoachPhilosophy2.Image = CType(resources.GetObject("imgCoachPhilosophy2.Image"), System.Drawing.Image)
        Me.imgCoachPhilosophy2.Location = New System.Drawing.Point(379, 247)
        Me.imgCoachPhilosophy2.Name = "imgCoachPhilosophy2"
        Me.imgCoachPhilosophy2.Size = New System.Drawing.Size(73, 7)
        Me.imgCoachPhilosophy2.TabIndex = 240
        Me.imgCoachPhilosophy2.TabStop = False
        '
        'imgCoachPhilosophy3
        '
        Me.imgCoachPhilosophy3.BackColor = System.Drawing.Color.Transparent
        Me.imgCoachPhilosophy3.BackgroundImage = CType(resources.GetObject("imgCoachPhilosophy3.BackgroundImage"), System.Drawing.Image)
        Me.imgCoachPhilosophy3.Image = CType(resources.GetObject("imgCoachPhilosophy3.Image"), System.Drawing.Image)
        Me.imgCoachPhilosophy3.Location = New System.Drawing.Point(379, 262)
        Me.imgCoachPhilosophy3.Name = "imgCoachPhilosophy3"
        Me.imgCoachPhilosophy3.Size = New System.Drawing.Size(73, 7)
        Me.imgCoachPhilosophy3.TabIndex = 241
        Me.imgCoachPhilosophy3.TabStop = False
        '
        'imgCoachPhilosophy7
        '
        Me.imgCoachPhilosophy7.BackColor = System.Drawing.Color.Transparent
        Me.imgCoachPhilosophy7.BackgroundImage = CType(resources.GetObject("imgCoachPhilosophy7.BackgroundImage"), System.Drawing.Image)
        Me.imgCoachPhilosophy7.Image = CType(resources.GetObject("imgCoachPhilosophy7.Image"), System.Drawing.Image)
        Me.imgCoachPhilosophy7.Location = New System.Drawing.Point(560, 262)
        Me.imgCoachPhilosophy7.Name = "imgCoachPhilosophy7"
        Me.imgCoachPhilosophy7.Size = New System.Drawing.Size(73, 7)
        Me.imgCoachPhilosophy7.TabIndex = 245
        Me.imgCoachPhilosophy7.TabStop = False
        '
        'imgCoachPhilosophy6
        '
        Me.imgCoachPhilosophy6.BackColor = System.Drawing.Color.Transparent
        Me.imgCoachPhilosophy6.BackgroundImage = CType(resources.GetObject("imgCoachPhilosophy6.BackgroundImage"), System.Drawing.Image)
        Me.imgCoachPhilosophy6.Image = CType(resources.GetObject("imgCoachPhilosophy6.Image"), System.Drawing.Image)
        Me.imgCoachPhilosophy6.Location = New System.Drawing.Point(560, 247)
        Me.imgCoachPhilosophy6.Name = "imgCoachPhilosophy6"
        Me.imgCoachPhilosophy6.Size = New System.Drawing.Size(73, 7)
        Me.imgCoachPhilosophy6.TabIndex = 244
        Me.imgCoachPhilosophy6.TabStop = False
        '
        'imgCoachPhilosophy5
        '
        Me.imgCoachPhilosophy5.BackColor = System.Drawing.Color.Transparent
        Me.imgCoachPhilosophy5.BackgroundImage = CType(resources.GetObject("imgCoachPhilosophy5.BackgroundImage"), System.Drawing.Image)
        Me.imgCoachPhilosophy5.Image = CType(resources.GetObject("imgCoachPhilosophy5.Image"), System.Drawing.Image)
        Me.imgCoachPhilosophy5.Location = New System.Drawing.Point(560, 233)
        Me.imgCoachPhilosophy5.Name = "imgCoachPhilosophy5"
        Me.imgCoachPhilosophy5.Size = New System.Drawing.Size(73, 7)
        Me.imgCoachPhilosophy5.TabIndex = 243
        Me.imgCoachPhilosophy5.TabStop = False
        '
        'imgCoachPhilosophy4
        '
        Me.imgCoachPhilosophy4.BackColor = System.Drawing.Color.Transparent
        Me.imgCoachPhilosophy4.BackgroundImage = CType(resources.GetObject("imgCoachPhilosophy4.BackgroundImage"), System.Drawing.Image)
        Me.imgCoachPhilosophy4.Image = CType(resources.GetObject("imgCoachPhilosophy4.Image"), System.Drawing.Image)
        Me.imgCoachPhilosophy4.Location = New System.Drawing.Point(560, 218)
        Me.imgCoachPhilosophy4.Name = "imgCoachPhilosophy4"
        Me.imgCoachPhilosophy4.Size = New System.Drawing.Size(73, 7)
        Me.imgCoachPhilosophy4.TabIndex = 242
        Me.imgCoachPhilosophy4.TabStop = False
        '
        'chkFilter0
        '
        Me.chkFilter0.AutoSize = True
        Me.chkFilter0.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkFilter0.Location = New System.Drawing.Point(655, 166)
        Me.chkFilter0.Name = "chkFilter0"
        Me.chkFilter0.Size = New System.Drawing.Size(15, 14)
        Me.chkFilter0.TabIndex = 246
        Me.chkFilter0.UseVisualStyleBackColor = False
        '
        'chkFilter1
        '
        Me.chkFilter1.AutoSize = True
        Me.chkFilter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkFilter1.Location = New System.Drawing.Point(655, 195)
        Me.chkFilter1.Name = "chkFilter1"
        Me.chkFilter1.Size = New System.Drawing.Size(15, 14)
        Me.chkFilter1.TabIndex = 247
        Me.chkFilter1.UseVisualStyleBackColor = False
        '
        'chkFilter2
        '
        Me.chkFilter2.AutoSize = True
        Me.chkFilter2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkFilter2.Location = New System.Drawing.Point(655, 221)
        Me.chkFilter2.Name = "chkFilter2"
        Me.chkFilter2.Size = New System.Drawing.Size(15, 14)
        Me.chkFilter2.TabIndex = 248
        Me.chkFilter2.UseVisualStyleBackColor = False
        '
        'chkFilter3
        '
        Me.chkFilter3.AutoSize = True
        Me.chkFilter3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkFilter3.Location = New System.Drawing.Point(655, 248)
        Me.chkFilter3.Name = "chkFilter3"
        Me.chkFilter3.Size = New System.Drawing.Size(15, 14)
        Me.chkFilter3.TabIndex = 249
        Me.chkFilter3.UseVisualStyleBackColor = False
        '
        'chkFilter7
        '
        Me.chkFilter7.AutoSize = True
        Me.chkFilter7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkFilter7.Location = New System.Drawing.Point(819, 248)
        Me.chkFilter7.Name = "chkFilter7"
        Me.chkFilter7.Size = New System.Drawing.Size(15, 14)
        Me.chkFilter7.TabIndex = 253
        Me.chkFilter7.UseVisualStyleBackColor = False
        '
        'chkFilter6
        '
        Me.chkFilter6.AutoSize = True
        Me.chkFilter6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkFilter6.Location = New System.Drawing.Point(819, 221)
        Me.chkFilter6.Name = "chkFilter6"
        Me.chkFilter6.Size = New System.Drawing.Size(15, 14)
        Me.chkFilter6.TabIndex = 252
        Me.chkFilter6.UseVisualStyleBackColor = False
        '
        'chkFilter5
        '
        Me.chkFilter5.AutoSize = True
        Me.chkFilter5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkFilter5.Location = New System.Drawing.Point(819, 195)
        Me.chkFilter5.Name = "chkFilter5"
        Me.chkFilter5.Size = New System.Drawing.Size(15, 14)
        Me.chkFilter5.TabIndex = 251
        Me.chkFilter5.UseVisualStyleBackColor = False
        '
        'chkFilter4
        '
        Me.chkFilter4.AutoSize = True
        Me.chkFilter4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkFilter4.Location = New System.Drawing.Point(819, 166)
        Me.chkFilter4.Name = "chkFilter4"
        Me.chkFilter4.Size = New System.Drawing.Size(15, 14)
        Me.chkFilter4.TabIndex = 250
        Me.chkFilter4.UseVisualStyleBackColor = False
        '
        'txtPhilosophy0
        '
        Me.txtPhilosophy0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPhilosophy0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhilosophy0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhilosophy0.Location = New System.Drawing.Point(778, 168)
        Me.txtPhilosophy0.Name = "txtPhilosophy0"
        Me.txtPhilosophy0.Size = New System.Drawing.Size(25, 20)
        Me.txtPhilosophy0.TabIndex = 254
        Me.txtPhilosophy0.Text = "0"
        '
        'txtPhilosophy1
        '
        Me.txtPhilosophy1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPhilosophy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhilosophy1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhilosophy1.Location = New System.Drawing.Point(778, 196)
        Me.txtPhilosophy1.Name = "txtPhilosophy1"
        Me.txtPhilosophy1.Size = New System.Drawing.Size(25, 20)
        Me.txtPhilosophy1.TabIndex = 255
        Me.txtPhilosophy1.Text = "0"
        '
        'txtPhilosophy2
        '
        Me.txtPhilosophy2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPhilosophy2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhilosophy2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhilosophy2.Location = New System.Drawing.Point(778, 225)
        Me.txtPhilosophy2.Name = "txtPhilosophy2"
        Me.txtPhilosophy2.Size = New System.Drawing.Size(25, 20)
        Me.txtPhilosophy2.TabIndex = 257
        Me.txtPhilosophy2.Text = "0"
        '
        'txtPhilosophy3
        '
        Me.txtPhilosophy3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPhilosophy3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhilosophy3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhilosophy3.Location = New System.Drawing.Point(778, 252)
        Me.txtPhilosophy3.Name = "txtPhilosophy3"
        Me.txtPhilosophy3.Size = New System.Drawing.Size(25, 20)
        Me.txtPhilosophy3.TabIndex = 258
        Me.txtPhilosophy3.Text = "0"
        '
        'txtPhilosophy7
        '
        Me.txtPhilosophy7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPhilosophy7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhilosophy7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhilosophy7.Location = New System.Drawing.Point(946, 251)
        Me.txtPhilosophy7.Name = "txtPhilosophy7"
        Me.txtPhilosophy7.Size = New System.Drawing.Size(25, 20)
        Me.txtPhilosophy7.TabIndex = 262
        Me.txtPhilosophy7.Text = "0"
        '
        'txtPhilosophy6
        '
        Me.txtPhilosophy6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPhilosophy6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhilosophy6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhilosophy6.Location = New System.Drawing.Point(946, 224)
        Me.txtPhilosophy6.Name = "txtPhilosophy6"
        Me.txtPhilosophy6.Size = New System.Drawing.Size(25, 20)
        Me.txtPhilosophy6.TabIndex = 261
        Me.txtPhilosophy6.Text = "0"
        '
        'txtPhilosophy5
        '
        Me.txtPhilosophy5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPhilosophy5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhilosophy5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhilosophy5.Location = New System.Drawing.Point(946, 196)
        Me.txtPhilosophy5.Name = "txtPhilosophy5"
        Me.txtPhilosophy5.Size = New System.Drawing.Size(25, 20)
        Me.txtPhilosophy5.TabIndex = 260
        Me.txtPhilosophy5.Text = "0"
        '
        'txtPhilosophy4
        '
        Me.txtPhilosophy4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPhilosophy4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhilosophy4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhilosophy4.Location = New System.Drawing.Point(946, 168)
        Me.txtPhilosophy4.Name = "txtPhilosophy4"
        Me.txtPhilosophy4.Size = New System.Drawing.Size(25, 20)
        Me.txtPhilosophy4.TabIndex = 259
        Me.txtPhilosophy4.Text = "0"
        '
        'CoachGrid
        '
        Me.CoachGrid.AllowUserToAddRows = False
        Me.CoachGrid.AllowUserToDeleteRows = False
        Me.CoachGrid.AllowUserToResizeColumns = False
        Me.CoachGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.CoachGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.CoachGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.CoachGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CoachGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.CoachGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CoachGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.CoachGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CoachGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.CoachGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.CoachGrid.EnableHeadersVisualStyles = False
        Me.CoachGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.CoachGrid.Location = New System.Drawing.Point(35, 308)
        Me.CoachGrid.MultiSelect = False
        Me.CoachGrid.Name = "CoachGrid"
        Me.CoachGrid.ReadOnly = True
        Me.CoachGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CoachGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.CoachGrid.RowHeadersVisible = False
        Me.CoachGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.CoachGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CoachGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CoachGrid.Size = New System.Drawing.Size(945, 248)
        Me.CoachGrid.TabIndex = 263
        Me.CoachGrid.Visible = False
        '
        'imgFlag
        '
        Me.imgFlag.BackColor = System.Drawing.Color.Transparent
        Me.imgFlag.Location = New System.Drawing.Point(246, 230)
        Me.imgFlag.Name = "imgFlag"
        Me.imgFlag.Size = New System.Drawing.Size(24, 16)
        Me.imgFlag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgFlag.TabIndex = 264
        Me.imgFlag.TabStop = False
        '
        'frmCoachHireFA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.Controls.Add(Me.imgFlag)
        Me.Controls.Add(Me.CoachGrid)
        Me.Controls.Add(Me.txtPhilosophy7)
        Me.Controls.Add(Me.txtPhilosophy6)
        Me.Controls.Add(Me.txtPhilosophy5)
        Me.Controls.Add(Me.txtPhilosophy4)
        Me.Controls.Add(Me.txtPhilosophy3)
        Me.Controls.Add(Me.txtPhilosophy2)
        Me.Controls.Add(Me.txtPhilosophy1)
        Me.Controls.Add(Me.txtPhilosophy0)
        Me.Controls.Add(Me.chkFilter7)
        Me.Controls.Add(Me.chkFilter6)
        Me.Controls.Add(Me.chkFilter5)
        Me.Controls.Add(Me.chkFilter4)
        Me.Controls.Add(Me.chkFilter3)
        Me.Controls.Add(Me.chkFilter2)
        Me.Controls.Add(Me.chkFilter1)
        Me.Controls.Add(Me.chkFilter0)
        Me.Controls.Add(Me.imgCoachPhilosophy7)
        Me.Controls.Add(Me.imgCoachPhilosophy6)
        Me.Controls.Add(Me.imgCoachPhilosophy5)
        Me.Controls.Add(Me.imgCoachPhilosophy4)
        Me.Controls.Add(Me.imgCoachPhilosophy3)
        Me.Controls.Add(Me.imgCoachPhilosophy2)
        Me.Controls.Add(Me.imgCoachPhilosophy1)
        Me.Controls.Add(Me.imgCoachPhilosophy0)
        Me.Controls.Add(Me.chkPosition4)
        Me.Controls.Add(Me.chkPosition3)
        Me.Controls.Add(Me.chkPosition2)
        Me.Controls.Add(Me.chkPosition1)
        Me.Controls.Add(Me.txtOfferingTeams)
        Me.Controls.Add(Me.labExperience)
        Me.Controls.Add(Me.labAge)
        Me.Controls.Add(Me.labCoachToHire)
        Me.Controls.Add(Me.imgCoach)
        Me.Controls.Add(Me.imgLogo)
        Me.Controls.Add(Me.cmbTeams)
        Me.Controls.Add(Me.txtLastColumn)
        Me.Controls.Add(Me.butExportCoach)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOffer)
        Me.Controls.Add(Me.txtYears)
        Me.Controls.Add(Me.chkSimAll)
        Me.Controls.Add(Me.txtContract)
        Me.Controls.Add(Me.cmbPosition)
        Me.Controls.Add(Me.imgCoachBG)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCoachHireFA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCoach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCoachBG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCoachPhilosophy0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCoachPhilosophy1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCoachPhilosophy2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCoachPhilosophy3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCoachPhilosophy7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCoachPhilosophy6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCoachPhilosophy5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCoachPhilosophy4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoachGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoachGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFlag, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkSimAll As System.Windows.Forms.CheckBox
    Friend WithEvents txtContract As System.Windows.Forms.TextBox
    Friend WithEvents cmbPosition As System.Windows.Forms.ComboBox
    Friend WithEvents txtYears As System.Windows.Forms.TextBox
    Friend WithEvents butOffer As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents butExportCoach As System.Windows.Forms.Button
    Friend WithEvents txtLastColumn As System.Windows.Forms.TextBox
    Friend WithEvents cmbTeams As System.Windows.Forms.ComboBox
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents imgCoach As System.Windows.Forms.PictureBox
    Friend WithEvents labCoachToHire As System.Windows.Forms.Label
    Friend WithEvents labAge As System.Windows.Forms.Label
    Friend WithEvents labExperience As System.Windows.Forms.Label
    Friend WithEvents txtOfferingTeams As System.Windows.Forms.TextBox
    Friend WithEvents chkPosition1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosition2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosition3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosition4 As System.Windows.Forms.CheckBox
    Friend WithEvents imgCoachBG As System.Windows.Forms.PictureBox
    Friend WithEvents imgCoachPhilosophy0 As System.Windows.Forms.PictureBox
    Friend WithEvents imgCoachPhilosophy1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgCoachPhilosophy2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgCoachPhilosophy3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgCoachPhilosophy7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgCoachPhilosophy6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgCoachPhilosophy5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgCoachPhilosophy4 As System.Windows.Forms.PictureBox
    Friend WithEvents chkFilter0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilter1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilter2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilter3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilter7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilter6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilter5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilter4 As System.Windows.Forms.CheckBox
    Friend WithEvents txtPhilosophy0 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhilosophy1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhilosophy2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhilosophy3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhilosophy7 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhilosophy6 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhilosophy5 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhilosophy4 As System.Windows.Forms.TextBox
    Friend WithEvents CoachGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents CoachGrid As System.Windows.Forms.DataGridView
    Friend WithEvents imgFlag As System.Windows.Forms.PictureBox
End Class
