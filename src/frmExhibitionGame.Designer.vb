<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExhibitionGame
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExhibitionGame))
        Me.labArena = New System.Windows.Forms.Label
        Me.cmbAwayTeam = New System.Windows.Forms.ComboBox
        Me.cmbHomeTeam = New System.Windows.Forms.ComboBox
        Me.cmbHomeJersey = New System.Windows.Forms.ComboBox
        Me.cmbAwayJersey = New System.Windows.Forms.ComboBox
        Me.imgAwayLogo = New System.Windows.Forms.PictureBox
        Me.imgHomeLogo = New System.Windows.Forms.PictureBox
        Me.imgAwayJersey = New System.Windows.Forms.PictureBox
        Me.imgHomeJersey = New System.Windows.Forms.PictureBox
        Me.labAwayJerseyNum = New System.Windows.Forms.Label
        Me.labHomeJerseyNum = New System.Windows.Forms.Label
        Me.labAwayTeam = New System.Windows.Forms.Label
        Me.labHomeTeam = New System.Windows.Forms.Label
        Me.chkHumanAway = New System.Windows.Forms.CheckBox
        Me.chkHumanHome = New System.Windows.Forms.CheckBox
        Me.butCancel = New System.Windows.Forms.PictureBox
        Me.butNext = New System.Windows.Forms.PictureBox
        Me.butBack = New System.Windows.Forms.PictureBox
        Me.NextImages = New System.Windows.Forms.ImageList(Me.components)
        Me.CancelImages = New System.Windows.Forms.ImageList(Me.components)
        Me.imgAway = New System.Windows.Forms.PictureBox
        Me.imgHome = New System.Windows.Forms.PictureBox
        Me.imgHomeD = New System.Windows.Forms.PictureBox
        Me.imgAwayD = New System.Windows.Forms.PictureBox
        CType(Me.imgAwayLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomeLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayJersey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomeJersey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAway, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomeD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labArena
        '
        Me.labArena.AutoSize = True
        Me.labArena.BackColor = System.Drawing.Color.Transparent
        Me.labArena.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labArena.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labArena.Location = New System.Drawing.Point(411, 60)
        Me.labArena.Name = "labArena"
        Me.labArena.Size = New System.Drawing.Size(74, 14)
        Me.labArena.TabIndex = 0
        Me.labArena.Text = "Arena Name"
        '
        'cmbAwayTeam
        '
        Me.cmbAwayTeam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAwayTeam.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbAwayTeam.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAwayTeam.FormattingEnabled = True
        Me.cmbAwayTeam.Location = New System.Drawing.Point(67, 136)
        Me.cmbAwayTeam.Name = "cmbAwayTeam"
        Me.cmbAwayTeam.Size = New System.Drawing.Size(174, 22)
        Me.cmbAwayTeam.TabIndex = 3
        '
        'cmbHomeTeam
        '
        Me.cmbHomeTeam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHomeTeam.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbHomeTeam.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHomeTeam.FormattingEnabled = True
        Me.cmbHomeTeam.Location = New System.Drawing.Point(777, 136)
        Me.cmbHomeTeam.Name = "cmbHomeTeam"
        Me.cmbHomeTeam.Size = New System.Drawing.Size(174, 22)
        Me.cmbHomeTeam.TabIndex = 4
        '
        'cmbHomeJersey
        '
        Me.cmbHomeJersey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHomeJersey.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbHomeJersey.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHomeJersey.FormattingEnabled = True
        Me.cmbHomeJersey.Location = New System.Drawing.Point(670, 182)
        Me.cmbHomeJersey.Name = "cmbHomeJersey"
        Me.cmbHomeJersey.Size = New System.Drawing.Size(64, 22)
        Me.cmbHomeJersey.TabIndex = 8
        '
        'cmbAwayJersey
        '
        Me.cmbAwayJersey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAwayJersey.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbAwayJersey.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAwayJersey.FormattingEnabled = True
        Me.cmbAwayJersey.Location = New System.Drawing.Point(287, 182)
        Me.cmbAwayJersey.Name = "cmbAwayJersey"
        Me.cmbAwayJersey.Size = New System.Drawing.Size(64, 22)
        Me.cmbAwayJersey.TabIndex = 7
        '
        'imgAwayLogo
        '
        Me.imgAwayLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayLogo.Location = New System.Drawing.Point(92, 209)
        Me.imgAwayLogo.Name = "imgAwayLogo"
        Me.imgAwayLogo.Size = New System.Drawing.Size(125, 125)
        Me.imgAwayLogo.TabIndex = 9
        Me.imgAwayLogo.TabStop = False
        '
        'imgHomeLogo
        '
        Me.imgHomeLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgHomeLogo.Location = New System.Drawing.Point(804, 209)
        Me.imgHomeLogo.Name = "imgHomeLogo"
        Me.imgHomeLogo.Size = New System.Drawing.Size(125, 125)
        Me.imgHomeLogo.TabIndex = 10
        Me.imgHomeLogo.TabStop = False
        '
        'imgAwayJersey
        '
        Me.imgAwayJersey.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayJersey.Location = New System.Drawing.Point(300, 244)
        Me.imgAwayJersey.Name = "imgAwayJersey"
        Me.imgAwayJersey.Size = New System.Drawing.Size(40, 40)
        Me.imgAwayJersey.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayJersey.TabIndex = 11
        Me.imgAwayJersey.TabStop = False
        '
        'imgHomeJersey
        '
        Me.imgHomeJersey.BackColor = System.Drawing.Color.Transparent
        Me.imgHomeJersey.Location = New System.Drawing.Point(681, 244)
        Me.imgHomeJersey.Name = "imgHomeJersey"
        Me.imgHomeJersey.Size = New System.Drawing.Size(40, 40)
        Me.imgHomeJersey.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomeJersey.TabIndex = 12
        Me.imgHomeJersey.TabStop = False
        '
        'labAwayJerseyNum
        '
        Me.labAwayJerseyNum.AutoSize = True
        Me.labAwayJerseyNum.BackColor = System.Drawing.Color.Transparent
        Me.labAwayJerseyNum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayJerseyNum.ForeColor = System.Drawing.Color.White
        Me.labAwayJerseyNum.Location = New System.Drawing.Point(313, 257)
        Me.labAwayJerseyNum.Name = "labAwayJerseyNum"
        Me.labAwayJerseyNum.Size = New System.Drawing.Size(13, 14)
        Me.labAwayJerseyNum.TabIndex = 13
        Me.labAwayJerseyNum.Text = "1"
        Me.labAwayJerseyNum.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labHomeJerseyNum
        '
        Me.labHomeJerseyNum.AutoSize = True
        Me.labHomeJerseyNum.BackColor = System.Drawing.Color.Transparent
        Me.labHomeJerseyNum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeJerseyNum.ForeColor = System.Drawing.Color.White
        Me.labHomeJerseyNum.Location = New System.Drawing.Point(694, 257)
        Me.labHomeJerseyNum.Name = "labHomeJerseyNum"
        Me.labHomeJerseyNum.Size = New System.Drawing.Size(13, 14)
        Me.labHomeJerseyNum.TabIndex = 14
        Me.labHomeJerseyNum.Text = "1"
        Me.labHomeJerseyNum.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labAwayTeam
        '
        Me.labAwayTeam.BackColor = System.Drawing.Color.Transparent
        Me.labAwayTeam.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayTeam.ForeColor = System.Drawing.Color.White
        Me.labAwayTeam.Location = New System.Drawing.Point(55, 384)
        Me.labAwayTeam.Name = "labAwayTeam"
        Me.labAwayTeam.Size = New System.Drawing.Size(205, 24)
        Me.labAwayTeam.TabIndex = 15
        Me.labAwayTeam.Text = "Away Team"
        Me.labAwayTeam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labHomeTeam
        '
        Me.labHomeTeam.BackColor = System.Drawing.Color.Transparent
        Me.labHomeTeam.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeTeam.ForeColor = System.Drawing.Color.White
        Me.labHomeTeam.Location = New System.Drawing.Point(764, 384)
        Me.labHomeTeam.Name = "labHomeTeam"
        Me.labHomeTeam.Size = New System.Drawing.Size(205, 24)
        Me.labHomeTeam.TabIndex = 16
        Me.labHomeTeam.Text = "Home Team"
        Me.labHomeTeam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkHumanAway
        '
        Me.chkHumanAway.AutoSize = True
        Me.chkHumanAway.Location = New System.Drawing.Point(44, 481)
        Me.chkHumanAway.Name = "chkHumanAway"
        Me.chkHumanAway.Size = New System.Drawing.Size(15, 14)
        Me.chkHumanAway.TabIndex = 30
        Me.chkHumanAway.UseVisualStyleBackColor = True
        Me.chkHumanAway.Visible = False
        '
        'chkHumanHome
        '
        Me.chkHumanHome.AutoSize = True
        Me.chkHumanHome.Location = New System.Drawing.Point(756, 481)
        Me.chkHumanHome.Name = "chkHumanHome"
        Me.chkHumanHome.Size = New System.Drawing.Size(15, 14)
        Me.chkHumanHome.TabIndex = 29
        Me.chkHumanHome.UseVisualStyleBackColor = True
        Me.chkHumanHome.Visible = False
        '
        'butCancel
        '
        Me.butCancel.BackColor = System.Drawing.Color.Transparent
        Me.butCancel.Image = CType(resources.GetObject("butCancel.Image"), System.Drawing.Image)
        Me.butCancel.Location = New System.Drawing.Point(557, 490)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(24, 26)
        Me.butCancel.TabIndex = 144
        Me.butCancel.TabStop = False
        '
        'butNext
        '
        Me.butNext.BackColor = System.Drawing.Color.Transparent
        Me.butNext.Image = CType(resources.GetObject("butNext.Image"), System.Drawing.Image)
        Me.butNext.Location = New System.Drawing.Point(499, 490)
        Me.butNext.Name = "butNext"
        Me.butNext.Size = New System.Drawing.Size(26, 26)
        Me.butNext.TabIndex = 143
        Me.butNext.TabStop = False
        '
        'butBack
        '
        Me.butBack.BackColor = System.Drawing.Color.Transparent
        Me.butBack.Enabled = False
        Me.butBack.Image = CType(resources.GetObject("butBack.Image"), System.Drawing.Image)
        Me.butBack.Location = New System.Drawing.Point(442, 490)
        Me.butBack.Name = "butBack"
        Me.butBack.Size = New System.Drawing.Size(26, 26)
        Me.butBack.TabIndex = 142
        Me.butBack.TabStop = False
        '
        'NextImages
        '
        Me.NextImages.ImageStream = CType(resources.GetObject("NextImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.NextImages.TransparentColor = System.Drawing.Color.Transparent
        Me.NextImages.Images.SetKeyName(0, "button-next-normal.jpg")
        Me.NextImages.Images.SetKeyName(1, "button-next-over.jpg")
        Me.NextImages.Images.SetKeyName(2, "button-next-greyed.jpg")
        '
        'CancelImages
        '
        Me.CancelImages.ImageStream = CType(resources.GetObject("CancelImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CancelImages.TransparentColor = System.Drawing.Color.Transparent
        Me.CancelImages.Images.SetKeyName(0, "button-cancel-normal.jpg")
        Me.CancelImages.Images.SetKeyName(1, "button-cancel-over_07.jpg")
        Me.CancelImages.Images.SetKeyName(2, "button-cancel-greyed.jpg")
        '
        'imgAway
        '
        Me.imgAway.BackColor = System.Drawing.Color.Transparent
        Me.imgAway.Image = CType(resources.GetObject("imgAway.Image"), System.Drawing.Image)
        Me.imgAway.Location = New System.Drawing.Point(134, 430)
        Me.imgAway.Name = "imgAway"
        Me.imgAway.Size = New System.Drawing.Size(35, 35)
        Me.imgAway.TabIndex = 145
        Me.imgAway.TabStop = False
        Me.imgAway.Visible = False
        '
        'imgHome
        '
        Me.imgHome.BackColor = System.Drawing.Color.Transparent
        Me.imgHome.Image = CType(resources.GetObject("imgHome.Image"), System.Drawing.Image)
        Me.imgHome.Location = New System.Drawing.Point(850, 430)
        Me.imgHome.Name = "imgHome"
        Me.imgHome.Size = New System.Drawing.Size(35, 35)
        Me.imgHome.TabIndex = 146
        Me.imgHome.TabStop = False
        Me.imgHome.Visible = False
        '
        'imgHomeD
        '
        Me.imgHomeD.BackColor = System.Drawing.Color.Transparent
        Me.imgHomeD.Image = CType(resources.GetObject("imgHomeD.Image"), System.Drawing.Image)
        Me.imgHomeD.Location = New System.Drawing.Point(850, 430)
        Me.imgHomeD.Name = "imgHomeD"
        Me.imgHomeD.Size = New System.Drawing.Size(35, 35)
        Me.imgHomeD.TabIndex = 148
        Me.imgHomeD.TabStop = False
        '
        'imgAwayD
        '
        Me.imgAwayD.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayD.Image = CType(resources.GetObject("imgAwayD.Image"), System.Drawing.Image)
        Me.imgAwayD.Location = New System.Drawing.Point(134, 430)
        Me.imgAwayD.Name = "imgAwayD"
        Me.imgAwayD.Size = New System.Drawing.Size(35, 35)
        Me.imgAwayD.TabIndex = 147
        Me.imgAwayD.TabStop = False
        '
        'frmExhibitionGame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 629)
        Me.ControlBox = False
        Me.Controls.Add(Me.imgAway)
        Me.Controls.Add(Me.imgHome)
        Me.Controls.Add(Me.imgHomeD)
        Me.Controls.Add(Me.imgAwayD)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butNext)
        Me.Controls.Add(Me.butBack)
        Me.Controls.Add(Me.chkHumanAway)
        Me.Controls.Add(Me.chkHumanHome)
        Me.Controls.Add(Me.labHomeTeam)
        Me.Controls.Add(Me.labAwayTeam)
        Me.Controls.Add(Me.labHomeJerseyNum)
        Me.Controls.Add(Me.labAwayJerseyNum)
        Me.Controls.Add(Me.imgHomeJersey)
        Me.Controls.Add(Me.imgAwayJersey)
        Me.Controls.Add(Me.imgHomeLogo)
        Me.Controls.Add(Me.imgAwayLogo)
        Me.Controls.Add(Me.cmbHomeJersey)
        Me.Controls.Add(Me.cmbAwayJersey)
        Me.Controls.Add(Me.cmbHomeTeam)
        Me.Controls.Add(Me.cmbAwayTeam)
        Me.Controls.Add(Me.labArena)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExhibitionGame"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgAwayLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomeLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayJersey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomeJersey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAway, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomeD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayD, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labArena As System.Windows.Forms.Label
    Friend WithEvents cmbAwayTeam As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHomeTeam As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHomeJersey As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAwayJersey As System.Windows.Forms.ComboBox
    Friend WithEvents imgAwayLogo As System.Windows.Forms.PictureBox
    Friend WithEvents imgHomeLogo As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayJersey As System.Windows.Forms.PictureBox
    Friend WithEvents imgHomeJersey As System.Windows.Forms.PictureBox
    Friend WithEvents labAwayJerseyNum As System.Windows.Forms.Label
    Friend WithEvents labHomeJerseyNum As System.Windows.Forms.Label
    Friend WithEvents labAwayTeam As System.Windows.Forms.Label
    Friend WithEvents labHomeTeam As System.Windows.Forms.Label
    Friend WithEvents chkHumanAway As System.Windows.Forms.CheckBox
    Friend WithEvents chkHumanHome As System.Windows.Forms.CheckBox
    Friend WithEvents butCancel As System.Windows.Forms.PictureBox
    Friend WithEvents butNext As System.Windows.Forms.PictureBox
    Friend WithEvents butBack As System.Windows.Forms.PictureBox
    Friend WithEvents NextImages As System.Windows.Forms.ImageList
    Friend WithEvents CancelImages As System.Windows.Forms.ImageList
    Friend WithEvents imgAway As System.Windows.Forms.PictureBox
    Friend WithEvents imgHome As System.Windows.Forms.PictureBox
    Friend WithEvents imgHomeD As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayD As System.Windows.Forms.PictureBox
End Class
