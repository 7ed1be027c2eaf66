<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.chkStopOnInjury = New System.Windows.Forms.CheckBox
        Me.chkStopOnAction = New System.Windows.Forms.CheckBox
        Me.chkAutoDepth = New System.Windows.Forms.CheckBox
        Me.chkAutoOffseason = New System.Windows.Forms.CheckBox
        Me.chkAutoManage = New System.Windows.Forms.CheckBox
        Me.chkUseHS = New System.Windows.Forms.CheckBox
        Me.chkUseForeign = New System.Windows.Forms.CheckBox
        Me.butClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'chkStopOnInjury
        '
        Me.chkStopOnInjury.AutoSize = True
        Me.chkStopOnInjury.BackColor = System.Drawing.Color.Transparent
        Me.chkStopOnInjury.Location = New System.Drawing.Point(59, 186)
        Me.chkStopOnInjury.Name = "chkStopOnInjury"
        Me.chkStopOnInjury.Size = New System.Drawing.Size(15, 14)
        Me.chkStopOnInjury.TabIndex = 47
        Me.chkStopOnInjury.UseVisualStyleBackColor = False
        '
        'chkStopOnAction
        '
        Me.chkStopOnAction.AutoSize = True
        Me.chkStopOnAction.BackColor = System.Drawing.Color.Transparent
        Me.chkStopOnAction.Location = New System.Drawing.Point(59, 218)
        Me.chkStopOnAction.Name = "chkStopOnAction"
        Me.chkStopOnAction.Size = New System.Drawing.Size(15, 14)
        Me.chkStopOnAction.TabIndex = 48
        Me.chkStopOnAction.UseVisualStyleBackColor = False
        '
        'chkAutoDepth
        '
        Me.chkAutoDepth.AutoSize = True
        Me.chkAutoDepth.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoDepth.Location = New System.Drawing.Point(346, 225)
        Me.chkAutoDepth.Name = "chkAutoDepth"
        Me.chkAutoDepth.Size = New System.Drawing.Size(15, 14)
        Me.chkAutoDepth.TabIndex = 49
        Me.chkAutoDepth.UseVisualStyleBackColor = False
        '
        'chkAutoOffseason
        '
        Me.chkAutoOffseason.AutoSize = True
        Me.chkAutoOffseason.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoOffseason.Location = New System.Drawing.Point(346, 364)
        Me.chkAutoOffseason.Name = "chkAutoOffseason"
        Me.chkAutoOffseason.Size = New System.Drawing.Size(15, 14)
        Me.chkAutoOffseason.TabIndex = 51
        Me.chkAutoOffseason.UseVisualStyleBackColor = False
        '
        'chkAutoManage
        '
        Me.chkAutoManage.AutoSize = True
        Me.chkAutoManage.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoManage.Location = New System.Drawing.Point(346, 298)
        Me.chkAutoManage.Name = "chkAutoManage"
        Me.chkAutoManage.Size = New System.Drawing.Size(15, 14)
        Me.chkAutoManage.TabIndex = 50
        Me.chkAutoManage.UseVisualStyleBackColor = False
        '
        'chkUseHS
        '
        Me.chkUseHS.AutoSize = True
        Me.chkUseHS.BackColor = System.Drawing.Color.Transparent
        Me.chkUseHS.Location = New System.Drawing.Point(634, 218)
        Me.chkUseHS.Name = "chkUseHS"
        Me.chkUseHS.Size = New System.Drawing.Size(15, 14)
        Me.chkUseHS.TabIndex = 53
        Me.chkUseHS.UseVisualStyleBackColor = False
        '
        'chkUseForeign
        '
        Me.chkUseForeign.AutoSize = True
        Me.chkUseForeign.BackColor = System.Drawing.Color.Transparent
        Me.chkUseForeign.Location = New System.Drawing.Point(634, 186)
        Me.chkUseForeign.Name = "chkUseForeign"
        Me.chkUseForeign.Size = New System.Drawing.Size(15, 14)
        Me.chkUseForeign.TabIndex = 52
        Me.chkUseForeign.UseVisualStyleBackColor = False
        '
        'butClose
        '
        Me.butClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.butClose.BackgroundImage = CType(resources.GetObject("butClose.BackgroundImage"), System.Drawing.Image)
        Me.butClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClose.FlatAppearance.BorderSize = 0
        Me.butClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClose.ForeColor = System.Drawing.Color.White
        Me.butClose.Location = New System.Drawing.Point(966, 40)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(28, 29)
        Me.butClose.TabIndex = 452
        Me.butClose.UseVisualStyleBackColor = False
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.chkUseHS)
        Me.Controls.Add(Me.chkUseForeign)
        Me.Controls.Add(Me.chkAutoOffseason)
        Me.Controls.Add(Me.chkAutoManage)
        Me.Controls.Add(Me.chkAutoDepth)
        Me.Controls.Add(Me.chkStopOnAction)
        Me.Controls.Add(Me.chkStopOnInjury)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkStopOnInjury As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopOnAction As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoDepth As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoOffseason As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoManage As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseHS As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseForeign As System.Windows.Forms.CheckBox
    Friend WithEvents butClose As System.Windows.Forms.Button
End Class
