<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLeagueGame
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Friend WithEvents butNext As System.Windows.Forms.Button
    Friend WithEvents butBack As System.Windows.Forms.Button
    Friend WithEvents imgHomeLogo As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayLogo As System.Windows.Forms.PictureBox
    Friend WithEvents labHomeJerseyNum As System.Windows.Forms.Label
    Friend WithEvents labAwayJerseyNum As System.Windows.Forms.Label
    Friend WithEvents imgHomeJersey As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayJersey As System.Windows.Forms.PictureBox
    Friend WithEvents cmbHomeJersey As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAwayJersey As System.Windows.Forms.ComboBox
    Friend WithEvents labArena As System.Windows.Forms.Label
	Friend WithEvents imgAway As System.Windows.Forms.PictureBox
	Friend WithEvents imgHome As System.Windows.Forms.PictureBox
	Friend WithEvents chkHumanAway As System.Windows.Forms.CheckBox
	Friend WithEvents chkHumanHome As System.Windows.Forms.CheckBox
    Friend WithEvents labHomeTeam0 As System.Windows.Forms.Label
    Friend WithEvents labAwayTeam0 As System.Windows.Forms.Label
    Friend WithEvents labHomeTeam1 As System.Windows.Forms.Label
    Friend WithEvents labAwayTeam1 As System.Windows.Forms.Label
    Friend WithEvents labHomeRecord As System.Windows.Forms.Label
    Friend WithEvents labAwayRecord As System.Windows.Forms.Label
	Friend WithEvents imgAwayD As System.Windows.Forms.PictureBox
	Friend WithEvents imgHomeD As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLeagueGame))
        Me.butNext = New System.Windows.Forms.Button()
        Me.butBack = New System.Windows.Forms.Button()
        Me.imgHomeLogo = New System.Windows.Forms.PictureBox()
        Me.imgAwayLogo = New System.Windows.Forms.PictureBox()
        Me.labHomeJerseyNum = New System.Windows.Forms.Label()
        Me.labAwayJerseyNum = New System.Windows.Forms.Label()
        Me.imgHomeJersey = New System.Windows.Forms.PictureBox()
        Me.imgAwayJersey = New System.Windows.Forms.PictureBox()
        Me.cmbHomeJersey = New System.Windows.Forms.ComboBox()
        Me.cmbAwayJersey = New System.Windows.Forms.ComboBox()
        Me.labArena = New System.Windows.Forms.Label()
        Me.imgAway = New System.Windows.Forms.PictureBox()
        Me.imgHome = New System.Windows.Forms.PictureBox()
        Me.chkHumanAway = New System.Windows.Forms.CheckBox()
        Me.chkHumanHome = New System.Windows.Forms.CheckBox()
        Me.labHomeTeam0 = New System.Windows.Forms.Label()
        Me.labAwayTeam0 = New System.Windows.Forms.Label()
        Me.labHomeTeam1 = New System.Windows.Forms.Label()
        Me.labAwayTeam1 = New System.Windows.Forms.Label()
        Me.labHomeRecord = New System.Windows.Forms.Label()
        Me.labAwayRecord = New System.Windows.Forms.Label()
        Me.imgAwayD = New System.Windows.Forms.PictureBox()
        Me.imgHomeD = New System.Windows.Forms.PictureBox()
        CType(Me.imgHomeLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomeJersey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayJersey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAway, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomeD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butNext
        '
        Me.butNext.FlatAppearance.BorderSize = 0
        Me.butNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNext.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNext.Location = New System.Drawing.Point(782, 76)
        Me.butNext.Name = "butNext"
        Me.butNext.Size = New System.Drawing.Size(101, 21)
        Me.butNext.TabIndex = 113
        Me.butNext.Text = "Advance"
        Me.butNext.UseVisualStyleBackColor = True
        '
        'butBack
        '
        Me.butBack.FlatAppearance.BorderSize = 0
        Me.butBack.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butBack.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBack.Location = New System.Drawing.Point(889, 76)
        Me.butBack.Name = "butBack"
        Me.butBack.Size = New System.Drawing.Size(101, 21)
        Me.butBack.TabIndex = 114
        Me.butBack.Text = "Back"
        Me.butBack.UseVisualStyleBackColor = True
        '
        'imgHomeLogo
        '
        Me.imgHomeLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgHomeLogo.Location = New System.Drawing.Point(69, 359)
        Me.imgHomeLogo.Name = "imgHomeLogo"
        Me.imgHomeLogo.Size = New System.Drawing.Size(125, 125)
        Me.imgHomeLogo.TabIndex = 116
        Me.imgHomeLogo.TabStop = False
        '
        'imgAwayLogo
        '
        Me.imgAwayLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayLogo.Location = New System.Drawing.Point(69, 157)
        Me.imgAwayLogo.Name = "imgAwayLogo"
        Me.imgAwayLogo.Size = New System.Drawing.Size(125, 125)
        Me.imgAwayLogo.TabIndex = 115
        Me.imgAwayLogo.TabStop = False
        '
        'labHomeJerseyNum
        '
        Me.labHomeJerseyNum.AutoSize = True
        Me.labHomeJerseyNum.BackColor = System.Drawing.Color.Transparent
        Me.labHomeJerseyNum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeJerseyNum.ForeColor = System.Drawing.Color.White
        Me.labHomeJerseyNum.Location = New System.Drawing.Point(781, 433)
        Me.labHomeJerseyNum.Name = "labHomeJerseyNum"
        Me.labHomeJerseyNum.Size = New System.Drawing.Size(13, 14)
        Me.labHomeJerseyNum.TabIndex = 122
        Me.labHomeJerseyNum.Text = "1"
        Me.labHomeJerseyNum.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAwayJerseyNum
        '
        Me.labAwayJerseyNum.AutoSize = True
        Me.labAwayJerseyNum.BackColor = System.Drawing.Color.Transparent
        Me.labAwayJerseyNum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayJerseyNum.ForeColor = System.Drawing.Color.White
        Me.labAwayJerseyNum.Location = New System.Drawing.Point(781, 224)
        Me.labAwayJerseyNum.Name = "labAwayJerseyNum"
        Me.labAwayJerseyNum.Size = New System.Drawing.Size(13, 14)
        Me.labAwayJerseyNum.TabIndex = 121
        Me.labAwayJerseyNum.Text = "1"
        Me.labAwayJerseyNum.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgHomeJersey
        '
        Me.imgHomeJersey.BackColor = System.Drawing.Color.Transparent
        Me.imgHomeJersey.Location = New System.Drawing.Point(767, 420)
        Me.imgHomeJersey.Name = "imgHomeJersey"
        Me.imgHomeJersey.Size = New System.Drawing.Size(40, 40)
        Me.imgHomeJersey.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomeJersey.TabIndex = 120
        Me.imgHomeJersey.TabStop = False
        '
        'imgAwayJersey
        '
        Me.imgAwayJersey.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayJersey.Location = New System.Drawing.Point(767, 212)
        Me.imgAwayJersey.Name = "imgAwayJersey"
        Me.imgAwayJersey.Size = New System.Drawing.Size(40, 40)
        Me.imgAwayJersey.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayJersey.TabIndex = 119
        Me.imgAwayJersey.TabStop = False
        '
        'cmbHomeJersey
        '
        Me.cmbHomeJersey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHomeJersey.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbHomeJersey.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHomeJersey.FormattingEnabled = True
        Me.cmbHomeJersey.Location = New System.Drawing.Point(754, 383)
        Me.cmbHomeJersey.Name = "cmbHomeJersey"
        Me.cmbHomeJersey.Size = New System.Drawing.Size(69, 22)
        Me.cmbHomeJersey.TabIndex = 118
        '
        'cmbAwayJersey
        '
        Me.cmbAwayJersey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAwayJersey.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbAwayJersey.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAwayJersey.FormattingEnabled = True
        Me.cmbAwayJersey.Location = New System.Drawing.Point(754, 184)
        Me.cmbAwayJersey.Name = "cmbAwayJersey"
        Me.cmbAwayJersey.Size = New System.Drawing.Size(69, 22)
        Me.cmbAwayJersey.TabIndex = 117
        '
        'labArena
        '
        Me.labArena.AutoSize = True
        Me.labArena.BackColor = System.Drawing.Color.Transparent
        Me.labArena.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labArena.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labArena.Location = New System.Drawing.Point(89, 541)
        Me.labArena.Name = "labArena"
        Me.labArena.Size = New System.Drawing.Size(74, 14)
        Me.labArena.TabIndex = 123
        Me.labArena.Text = "Arena Name"
        '
        'imgAway
        '
        Me.imgAway.BackColor = System.Drawing.Color.Transparent
        Me.imgAway.Image = CType(resources.GetObject("imgAway.Image"), System.Drawing.Image)
        Me.imgAway.Location = New System.Drawing.Point(918, 247)
        Me.imgAway.Name = "imgAway"
        Me.imgAway.Size = New System.Drawing.Size(35, 35)
        Me.imgAway.TabIndex = 126
        Me.imgAway.TabStop = False
        Me.imgAway.Visible = False
        '
        'imgHome
        '
        Me.imgHome.BackColor = System.Drawing.Color.Transparent
        Me.imgHome.Image = CType(resources.GetObject("imgHome.Image"), System.Drawing.Image)
        Me.imgHome.Location = New System.Drawing.Point(918, 449)
        Me.imgHome.Name = "imgHome"
        Me.imgHome.Size = New System.Drawing.Size(35, 35)
        Me.imgHome.TabIndex = 127
        Me.imgHome.TabStop = False
        Me.imgHome.Visible = False
        '
        'chkHumanAway
        '
        Me.chkHumanAway.AutoSize = True
        Me.chkHumanAway.Location = New System.Drawing.Point(722, 278)
        Me.chkHumanAway.Name = "chkHumanAway"
        Me.chkHumanAway.Size = New System.Drawing.Size(15, 14)
        Me.chkHumanAway.TabIndex = 125
        Me.chkHumanAway.UseVisualStyleBackColor = True
        Me.chkHumanAway.Visible = False
        '
        'chkHumanHome
        '
        Me.chkHumanHome.AutoSize = True
        Me.chkHumanHome.Location = New System.Drawing.Point(726, 524)
        Me.chkHumanHome.Name = "chkHumanHome"
        Me.chkHumanHome.Size = New System.Drawing.Size(15, 14)
        Me.chkHumanHome.TabIndex = 124
        Me.chkHumanHome.UseVisualStyleBackColor = True
        Me.chkHumanHome.Visible = False
        '
        'labHomeTeam0
        '
        Me.labHomeTeam0.AutoSize = True
        Me.labHomeTeam0.BackColor = System.Drawing.Color.Transparent
        Me.labHomeTeam0.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeTeam0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHomeTeam0.Location = New System.Drawing.Point(253, 359)
        Me.labHomeTeam0.Name = "labHomeTeam0"
        Me.labHomeTeam0.Size = New System.Drawing.Size(175, 32)
        Me.labHomeTeam0.TabIndex = 131
        Me.labHomeTeam0.Text = "Home Team"
        Me.labHomeTeam0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAwayTeam0
        '
        Me.labAwayTeam0.AutoSize = True
        Me.labAwayTeam0.BackColor = System.Drawing.Color.Transparent
        Me.labAwayTeam0.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayTeam0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAwayTeam0.Location = New System.Drawing.Point(253, 157)
        Me.labAwayTeam0.Name = "labAwayTeam0"
        Me.labAwayTeam0.Size = New System.Drawing.Size(167, 32)
        Me.labAwayTeam0.TabIndex = 130
        Me.labAwayTeam0.Text = "Away Team"
        Me.labAwayTeam0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labHomeTeam1
        '
        Me.labHomeTeam1.AutoSize = True
        Me.labHomeTeam1.BackColor = System.Drawing.Color.Transparent
        Me.labHomeTeam1.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeTeam1.ForeColor = System.Drawing.Color.White
        Me.labHomeTeam1.Location = New System.Drawing.Point(253, 400)
        Me.labHomeTeam1.Name = "labHomeTeam1"
        Me.labHomeTeam1.Size = New System.Drawing.Size(397, 75)
        Me.labHomeTeam1.TabIndex = 133
        Me.labHomeTeam1.Text = "Home Team"
        Me.labHomeTeam1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAwayTeam1
        '
        Me.labAwayTeam1.AutoSize = True
        Me.labAwayTeam1.BackColor = System.Drawing.Color.Transparent
        Me.labAwayTeam1.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayTeam1.ForeColor = System.Drawing.Color.White
        Me.labAwayTeam1.Location = New System.Drawing.Point(253, 198)
        Me.labAwayTeam1.Name = "labAwayTeam1"
        Me.labAwayTeam1.Size = New System.Drawing.Size(385, 75)
        Me.labAwayTeam1.TabIndex = 132
        Me.labAwayTeam1.Text = "Away Team"
        Me.labAwayTeam1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labHomeRecord
        '
        Me.labHomeRecord.AutoSize = True
        Me.labHomeRecord.BackColor = System.Drawing.Color.Transparent
        Me.labHomeRecord.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeRecord.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labHomeRecord.Location = New System.Drawing.Point(253, 475)
        Me.labHomeRecord.Name = "labHomeRecord"
        Me.labHomeRecord.Size = New System.Drawing.Size(72, 32)
        Me.labHomeRecord.TabIndex = 135
        Me.labHomeRecord.Text = "(0-0)"
        Me.labHomeRecord.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAwayRecord
        '
        Me.labAwayRecord.AutoSize = True
        Me.labAwayRecord.BackColor = System.Drawing.Color.Transparent
        Me.labAwayRecord.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayRecord.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labAwayRecord.Location = New System.Drawing.Point(253, 273)
        Me.labAwayRecord.Name = "labAwayRecord"
        Me.labAwayRecord.Size = New System.Drawing.Size(72, 32)
        Me.labAwayRecord.TabIndex = 134
        Me.labAwayRecord.Text = "(0-0)"
        Me.labAwayRecord.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgAwayD
        '
        Me.imgAwayD.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayD.Image = CType(resources.GetObject("imgAwayD.Image"), System.Drawing.Image)
        Me.imgAwayD.Location = New System.Drawing.Point(918, 247)
        Me.imgAwayD.Name = "imgAwayD"
        Me.imgAwayD.Size = New System.Drawing.Size(35, 35)
        Me.imgAwayD.TabIndex = 136
        Me.imgAwayD.TabStop = False
        '
        'imgHomeD
        '
        Me.imgHomeD.BackColor = System.Drawing.Color.Transparent
        Me.imgHomeD.Image = CType(resources.GetObject("imgHomeD.Image"), System.Drawing.Image)
        Me.imgHomeD.Location = New System.Drawing.Point(918, 449)
        Me.imgHomeD.Name = "imgHomeD"
        Me.imgHomeD.Size = New System.Drawing.Size(35, 35)
        Me.imgHomeD.TabIndex = 137
        Me.imgHomeD.TabStop = False
        '
        'frmLeagueGame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 629)
        Me.ControlBox = False
        Me.Controls.Add(Me.labHomeRecord)
        Me.Controls.Add(Me.labAwayRecord)
        Me.Controls.Add(Me.labHomeTeam1)
        Me.Controls.Add(Me.labAwayTeam1)
        Me.Controls.Add(Me.labHomeTeam0)
        Me.Controls.Add(Me.labAwayTeam0)
        Me.Controls.Add(Me.chkHumanAway)
        Me.Controls.Add(Me.chkHumanHome)
        Me.Controls.Add(Me.labArena)
        Me.Controls.Add(Me.labHomeJerseyNum)
        Me.Controls.Add(Me.labAwayJerseyNum)
        Me.Controls.Add(Me.imgHomeJersey)
        Me.Controls.Add(Me.imgAwayJersey)
        Me.Controls.Add(Me.cmbHomeJersey)
        Me.Controls.Add(Me.cmbAwayJersey)
        Me.Controls.Add(Me.imgHomeLogo)
        Me.Controls.Add(Me.imgAwayLogo)
        Me.Controls.Add(Me.butBack)
        Me.Controls.Add(Me.butNext)
        Me.Controls.Add(Me.imgAway)
        Me.Controls.Add(Me.imgHome)
        Me.Controls.Add(Me.imgHomeD)
        Me.Controls.Add(Me.imgAwayD)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLeagueGame"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgHomeLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomeJersey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayJersey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAway, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomeD, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
