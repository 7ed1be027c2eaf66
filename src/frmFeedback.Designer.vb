<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFeedback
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFeedback))
        Me.imgFlag = New System.Windows.Forms.PictureBox
        Me.imgLogo0 = New System.Windows.Forms.PictureBox
        Me.imgPlayer = New System.Windows.Forms.PictureBox
        Me.labPlayerName = New System.Windows.Forms.Label
        Me.labFeedback = New System.Windows.Forms.Label
        Me.butClose = New System.Windows.Forms.Button
        CType(Me.imgFlag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogo0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgFlag
        '
        Me.imgFlag.BackColor = System.Drawing.Color.Transparent
        Me.imgFlag.Location = New System.Drawing.Point(103, 165)
        Me.imgFlag.Name = "imgFlag"
        Me.imgFlag.Size = New System.Drawing.Size(24, 16)
        Me.imgFlag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgFlag.TabIndex = 408
        Me.imgFlag.TabStop = False
        '
        'imgLogo0
        '
        Me.imgLogo0.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo0.Location = New System.Drawing.Point(36, 165)
        Me.imgLogo0.Name = "imgLogo0"
        Me.imgLogo0.Size = New System.Drawing.Size(31, 31)
        Me.imgLogo0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo0.TabIndex = 407
        Me.imgLogo0.TabStop = False
        '
        'imgPlayer
        '
        Me.imgPlayer.BackColor = System.Drawing.Color.Transparent
        Me.imgPlayer.Location = New System.Drawing.Point(52, 86)
        Me.imgPlayer.Name = "imgPlayer"
        Me.imgPlayer.Size = New System.Drawing.Size(65, 90)
        Me.imgPlayer.TabIndex = 406
        Me.imgPlayer.TabStop = False
        '
        'labPlayerName
        '
        Me.labPlayerName.AutoSize = True
        Me.labPlayerName.BackColor = System.Drawing.Color.Transparent
        Me.labPlayerName.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayerName.ForeColor = System.Drawing.Color.White
        Me.labPlayerName.Location = New System.Drawing.Point(154, 86)
        Me.labPlayerName.Name = "labPlayerName"
        Me.labPlayerName.Size = New System.Drawing.Size(199, 22)
        Me.labPlayerName.TabIndex = 409
        Me.labPlayerName.Text = "Firstname Lastname"
        '
        'labFeedback
        '
        Me.labFeedback.BackColor = System.Drawing.Color.Transparent
        Me.labFeedback.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFeedback.ForeColor = System.Drawing.Color.White
        Me.labFeedback.Location = New System.Drawing.Point(166, 136)
        Me.labFeedback.Name = "labFeedback"
        Me.labFeedback.Size = New System.Drawing.Size(346, 124)
        Me.labFeedback.TabIndex = 410
        Me.labFeedback.Text = "Feedback"
        '
        'butClose
        '
        Me.butClose.FlatAppearance.BorderSize = 0
        Me.butClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butClose.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butClose.Location = New System.Drawing.Point(416, 291)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(101, 21)
        Me.butClose.TabIndex = 411
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'frmFeedback
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(553, 341)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.labFeedback)
        Me.Controls.Add(Me.labPlayerName)
        Me.Controls.Add(Me.imgFlag)
        Me.Controls.Add(Me.imgLogo0)
        Me.Controls.Add(Me.imgPlayer)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmFeedback"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.imgFlag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogo0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgFlag As System.Windows.Forms.PictureBox
    Friend WithEvents imgLogo0 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents labPlayerName As System.Windows.Forms.Label
    Friend WithEvents labFeedback As System.Windows.Forms.Label
    Friend WithEvents butClose As System.Windows.Forms.Button
End Class
