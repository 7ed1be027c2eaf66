<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainMenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMenu))
        Me.imgP3 = New System.Windows.Forms.PictureBox
        Me.imgP2 = New System.Windows.Forms.PictureBox
        Me.imgP1 = New System.Windows.Forms.PictureBox
        Me.imgL3 = New System.Windows.Forms.PictureBox
        Me.imgL2 = New System.Windows.Forms.PictureBox
        Me.imgL1 = New System.Windows.Forms.PictureBox
        Me.imgC3 = New System.Windows.Forms.PictureBox
        Me.imgC2 = New System.Windows.Forms.PictureBox
        Me.imgC1 = New System.Windows.Forms.PictureBox
        Me.butExhibition = New System.Windows.Forms.Button
        Me.butLoad = New System.Windows.Forms.Button
        Me.butCreateNew = New System.Windows.Forms.Button
        Me.labVersion = New System.Windows.Forms.Label
        Me.labLicense = New System.Windows.Forms.Label
        Me.fraLicense = New System.Windows.Forms.Panel
        Me.labGameLicense = New System.Windows.Forms.Label
        Me.butCancel = New System.Windows.Forms.Button
        Me.butDeactivateDisk = New System.Windows.Forms.Button
        Me.butDeactivateGame = New System.Windows.Forms.Button
        CType(Me.imgP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgL3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraLicense.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgP3
        '
        Me.imgP3.Image = CType(resources.GetObject("imgP3.Image"), System.Drawing.Image)
        Me.imgP3.Location = New System.Drawing.Point(607, 458)
        Me.imgP3.Name = "imgP3"
        Me.imgP3.Size = New System.Drawing.Size(28, 18)
        Me.imgP3.TabIndex = 36
        Me.imgP3.TabStop = False
        Me.imgP3.Visible = False
        '
        'imgP2
        '
        Me.imgP2.Image = CType(resources.GetObject("imgP2.Image"), System.Drawing.Image)
        Me.imgP2.Location = New System.Drawing.Point(562, 458)
        Me.imgP2.Name = "imgP2"
        Me.imgP2.Size = New System.Drawing.Size(28, 18)
        Me.imgP2.TabIndex = 35
        Me.imgP2.TabStop = False
        Me.imgP2.Visible = False
        '
        'imgP1
        '
        Me.imgP1.Image = CType(resources.GetObject("imgP1.Image"), System.Drawing.Image)
        Me.imgP1.Location = New System.Drawing.Point(513, 458)
        Me.imgP1.Name = "imgP1"
        Me.imgP1.Size = New System.Drawing.Size(28, 18)
        Me.imgP1.TabIndex = 34
        Me.imgP1.TabStop = False
        Me.imgP1.Visible = False
        '
        'imgL3
        '
        Me.imgL3.Image = CType(resources.GetObject("imgL3.Image"), System.Drawing.Image)
        Me.imgL3.Location = New System.Drawing.Point(607, 411)
        Me.imgL3.Name = "imgL3"
        Me.imgL3.Size = New System.Drawing.Size(28, 18)
        Me.imgL3.TabIndex = 33
        Me.imgL3.TabStop = False
        Me.imgL3.Visible = False
        '
        'imgL2
        '
        Me.imgL2.Image = CType(resources.GetObject("imgL2.Image"), System.Drawing.Image)
        Me.imgL2.Location = New System.Drawing.Point(562, 411)
        Me.imgL2.Name = "imgL2"
        Me.imgL2.Size = New System.Drawing.Size(28, 18)
        Me.imgL2.TabIndex = 32
        Me.imgL2.TabStop = False
        Me.imgL2.Visible = False
        '
        'imgL1
        '
        Me.imgL1.Image = CType(resources.GetObject("imgL1.Image"), System.Drawing.Image)
        Me.imgL1.Location = New System.Drawing.Point(513, 411)
        Me.imgL1.Name = "imgL1"
        Me.imgL1.Size = New System.Drawing.Size(28, 18)
        Me.imgL1.TabIndex = 31
        Me.imgL1.TabStop = False
        Me.imgL1.Visible = False
        '
        'imgC3
        '
        Me.imgC3.Image = CType(resources.GetObject("imgC3.Image"), System.Drawing.Image)
        Me.imgC3.Location = New System.Drawing.Point(607, 373)
        Me.imgC3.Name = "imgC3"
        Me.imgC3.Size = New System.Drawing.Size(28, 18)
        Me.imgC3.TabIndex = 30
        Me.imgC3.TabStop = False
        Me.imgC3.Visible = False
        '
        'imgC2
        '
        Me.imgC2.Image = CType(resources.GetObject("imgC2.Image"), System.Drawing.Image)
        Me.imgC2.Location = New System.Drawing.Point(562, 373)
        Me.imgC2.Name = "imgC2"
        Me.imgC2.Size = New System.Drawing.Size(28, 18)
        Me.imgC2.TabIndex = 29
        Me.imgC2.TabStop = False
        Me.imgC2.Visible = False
        '
        'imgC1
        '
        Me.imgC1.Image = CType(resources.GetObject("imgC1.Image"), System.Drawing.Image)
        Me.imgC1.Location = New System.Drawing.Point(513, 373)
        Me.imgC1.Name = "imgC1"
        Me.imgC1.Size = New System.Drawing.Size(28, 18)
        Me.imgC1.TabIndex = 28
        Me.imgC1.TabStop = False
        Me.imgC1.Visible = False
        '
        'butExhibition
        '
        Me.butExhibition.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.butExhibition.FlatAppearance.BorderSize = 0
        Me.butExhibition.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butExhibition.Image = CType(resources.GetObject("butExhibition.Image"), System.Drawing.Image)
        Me.butExhibition.Location = New System.Drawing.Point(665, 238)
        Me.butExhibition.Name = "butExhibition"
        Me.butExhibition.Size = New System.Drawing.Size(272, 68)
        Me.butExhibition.TabIndex = 27
        Me.butExhibition.UseVisualStyleBackColor = True
        '
        'butLoad
        '
        Me.butLoad.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.butLoad.FlatAppearance.BorderSize = 0
        Me.butLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butLoad.Image = CType(resources.GetObject("butLoad.Image"), System.Drawing.Image)
        Me.butLoad.Location = New System.Drawing.Point(665, 155)
        Me.butLoad.Name = "butLoad"
        Me.butLoad.Size = New System.Drawing.Size(272, 68)
        Me.butLoad.TabIndex = 26
        Me.butLoad.UseVisualStyleBackColor = True
        '
        'butCreateNew
        '
        Me.butCreateNew.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.butCreateNew.FlatAppearance.BorderSize = 0
        Me.butCreateNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCreateNew.Image = CType(resources.GetObject("butCreateNew.Image"), System.Drawing.Image)
        Me.butCreateNew.Location = New System.Drawing.Point(665, 70)
        Me.butCreateNew.Name = "butCreateNew"
        Me.butCreateNew.Size = New System.Drawing.Size(272, 68)
        Me.butCreateNew.TabIndex = 25
        Me.butCreateNew.UseVisualStyleBackColor = True
        '
        'labVersion
        '
        Me.labVersion.AutoSize = True
        Me.labVersion.BackColor = System.Drawing.Color.Transparent
        Me.labVersion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labVersion.Location = New System.Drawing.Point(708, 325)
        Me.labVersion.Name = "labVersion"
        Me.labVersion.Size = New System.Drawing.Size(34, 15)
        Me.labVersion.TabIndex = 24
        Me.labVersion.Text = "1.4.2"
        '
        'labLicense
        '
        Me.labLicense.AutoSize = True
        Me.labLicense.BackColor = System.Drawing.Color.Transparent
        Me.labLicense.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLicense.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labLicense.Location = New System.Drawing.Point(708, 346)
        Me.labLicense.Name = "labLicense"
        Me.labLicense.Size = New System.Drawing.Size(95, 15)
        Me.labLicense.TabIndex = 37
        Me.labLicense.Text = "DEMO VERSION"
        '
        'fraLicense
        '
        Me.fraLicense.BackColor = System.Drawing.Color.Silver
        Me.fraLicense.BackgroundImage = CType(resources.GetObject("fraLicense.BackgroundImage"), System.Drawing.Image)
        Me.fraLicense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fraLicense.Controls.Add(Me.labGameLicense)
        Me.fraLicense.Controls.Add(Me.butCancel)
        Me.fraLicense.Controls.Add(Me.butDeactivateDisk)
        Me.fraLicense.Controls.Add(Me.butDeactivateGame)
        Me.fraLicense.Location = New System.Drawing.Point(82, 199)
        Me.fraLicense.Name = "fraLicense"
        Me.fraLicense.Size = New System.Drawing.Size(553, 331)
        Me.fraLicense.TabIndex = 96
        Me.fraLicense.Visible = False
        '
        'labGameLicense
        '
        Me.labGameLicense.AutoSize = True
        Me.labGameLicense.BackColor = System.Drawing.Color.Transparent
        Me.labGameLicense.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGameLicense.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labGameLicense.Location = New System.Drawing.Point(48, 119)
        Me.labGameLicense.Name = "labGameLicense"
        Me.labGameLicense.Size = New System.Drawing.Size(159, 22)
        Me.labGameLicense.TabIndex = 112
        Me.labGameLicense.Text = "DEMO VERSION"
        '
        'butCancel
        '
        Me.butCancel.FlatAppearance.BorderSize = 0
        Me.butCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCancel.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCancel.Location = New System.Drawing.Point(369, 292)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(101, 21)
        Me.butCancel.TabIndex = 111
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'butDeactivateDisk
        '
        Me.butDeactivateDisk.Enabled = False
        Me.butDeactivateDisk.FlatAppearance.BorderSize = 0
        Me.butDeactivateDisk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butDeactivateDisk.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butDeactivateDisk.Location = New System.Drawing.Point(369, 225)
        Me.butDeactivateDisk.Name = "butDeactivateDisk"
        Me.butDeactivateDisk.Size = New System.Drawing.Size(101, 21)
        Me.butDeactivateDisk.TabIndex = 109
        Me.butDeactivateDisk.Text = "Deactivate Disk"
        Me.butDeactivateDisk.UseVisualStyleBackColor = True
        '
        'butDeactivateGame
        '
        Me.butDeactivateGame.FlatAppearance.BorderSize = 0
        Me.butDeactivateGame.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butDeactivateGame.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butDeactivateGame.Location = New System.Drawing.Point(369, 120)
        Me.butDeactivateGame.Name = "butDeactivateGame"
        Me.butDeactivateGame.Size = New System.Drawing.Size(101, 21)
        Me.butDeactivateGame.TabIndex = 108
        Me.butDeactivateGame.Text = "Deactivate Game"
        Me.butDeactivateGame.UseVisualStyleBackColor = True
        '
        'frmMainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 629)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraLicense)
        Me.Controls.Add(Me.labLicense)
        Me.Controls.Add(Me.imgP3)
        Me.Controls.Add(Me.imgP2)
        Me.Controls.Add(Me.imgP1)
        Me.Controls.Add(Me.imgL3)
        Me.Controls.Add(Me.imgL2)
        Me.Controls.Add(Me.imgL1)
        Me.Controls.Add(Me.imgC3)
        Me.Controls.Add(Me.imgC2)
        Me.Controls.Add(Me.imgC1)
        Me.Controls.Add(Me.butExhibition)
        Me.Controls.Add(Me.butLoad)
        Me.Controls.Add(Me.butCreateNew)
        Me.Controls.Add(Me.labVersion)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.Name = "frmMainMenu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgL3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraLicense.ResumeLayout(False)
        Me.fraLicense.PerformLayout()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgP3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgP2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgP1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgL3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgL2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgL1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgC3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgC2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgC1 As System.Windows.Forms.PictureBox
    Friend WithEvents butExhibition As System.Windows.Forms.Button
    Friend WithEvents butLoad As System.Windows.Forms.Button
    Friend WithEvents butCreateNew As System.Windows.Forms.Button
    Friend WithEvents labVersion As System.Windows.Forms.Label
    Friend WithEvents labLicense As System.Windows.Forms.Label
    Friend WithEvents fraLicense As System.Windows.Forms.Panel
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents butDeactivateDisk As System.Windows.Forms.Button
    Friend WithEvents butDeactivateGame As System.Windows.Forms.Button
    Friend WithEvents labGameLicense As System.Windows.Forms.Label
End Class
